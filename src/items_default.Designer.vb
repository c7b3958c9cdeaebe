<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class items_default
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fdate = New System.Windows.Forms.Label
        Me.fname = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me.ok = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.next_rec = New System.Windows.Forms.Button
        Me.previous_record = New System.Windows.Forms.Button
        Me.gp1 = New System.Windows.Forms.GroupBox
        Me.t6 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.t3 = New System.Windows.Forms.ComboBox
        Me.t5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.t4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.helpme = New System.Windows.Forms.Button
        Me.updaterec = New System.Windows.Forms.Button
        Me.addrec = New System.Windows.Forms.Button
        Me.removerec = New System.Windows.Forms.Button
        Me.gotorecord = New System.Windows.Forms.Button
        Me.lastx = New System.Windows.Forms.Button
        Me.firstx = New System.Windows.Forms.Button
        Me.clearx = New System.Windows.Forms.Button
        Me.printx = New System.Windows.Forms.Button
        Me.paster = New System.Windows.Forms.Button
        Me.copyr = New System.Windows.Forms.Button
        Me.copy_all = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.fsec = New System.Windows.Forms.Label
        Me.gp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fdate
        '
        Me.fdate.AutoSize = True
        Me.fdate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdate.ForeColor = System.Drawing.Color.Blue
        Me.fdate.Location = New System.Drawing.Point(527, 83)
        Me.fdate.Name = "fdate"
        Me.fdate.Size = New System.Drawing.Size(45, 13)
        Me.fdate.TabIndex = 25
        Me.fdate.Text = "Date :"
        '
        'fname
        '
        Me.fname.AutoSize = True
        Me.fname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Blue
        Me.fname.Location = New System.Drawing.Point(86, 83)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(80, 13)
        Me.fname.TabIndex = 24
        Me.fname.Text = "File Name :"
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.Location = New System.Drawing.Point(240, 18)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(332, 23)
        Me.lb1.TabIndex = 26
        Me.lb1.Text = "ADD / EDIT  DEFAULT ITEMS"
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ok
        '
        Me.ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.Color.Black
        Me.ok.Location = New System.Drawing.Point(583, 77)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(58, 26)
        Me.ok.TabIndex = 11
        Me.ok.Text = "O K"
        Me.ok.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.LemonChiffon
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(89, 108)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(644, 335)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Item #"
        Me.ColumnHeader1.Width = 65
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Item"
        Me.ColumnHeader2.Width = 240
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Unit"
        Me.ColumnHeader3.Width = 56
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Quantity"
        Me.ColumnHeader4.Width = 81
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Rate"
        Me.ColumnHeader5.Width = 81
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Cost"
        Me.ColumnHeader6.Width = 92
        '
        'next_rec
        '
        Me.next_rec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.next_rec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.next_rec.ForeColor = System.Drawing.Color.Black
        Me.next_rec.Location = New System.Drawing.Point(160, 109)
        Me.next_rec.Name = "next_rec"
        Me.next_rec.Size = New System.Drawing.Size(54, 26)
        Me.next_rec.TabIndex = 14
        Me.next_rec.Text = "Next"
        Me.next_rec.UseVisualStyleBackColor = False
        '
        'previous_record
        '
        Me.previous_record.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.previous_record.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previous_record.ForeColor = System.Drawing.Color.Black
        Me.previous_record.Location = New System.Drawing.Point(96, 109)
        Me.previous_record.Name = "previous_record"
        Me.previous_record.Size = New System.Drawing.Size(56, 26)
        Me.previous_record.TabIndex = 13
        Me.previous_record.Text = "Prev"
        Me.previous_record.UseVisualStyleBackColor = False
        '
        'gp1
        '
        Me.gp1.BackColor = System.Drawing.Color.Gold
        Me.gp1.Controls.Add(Me.t6)
        Me.gp1.Controls.Add(Me.Label6)
        Me.gp1.Controls.Add(Me.t3)
        Me.gp1.Controls.Add(Me.t5)
        Me.gp1.Controls.Add(Me.Label5)
        Me.gp1.Controls.Add(Me.t4)
        Me.gp1.Controls.Add(Me.Label4)
        Me.gp1.Controls.Add(Me.Label3)
        Me.gp1.Controls.Add(Me.t2)
        Me.gp1.Controls.Add(Me.Label2)
        Me.gp1.Controls.Add(Me.t1)
        Me.gp1.Controls.Add(Me.Label1)
        Me.gp1.Controls.Add(Me.helpme)
        Me.gp1.Controls.Add(Me.updaterec)
        Me.gp1.Controls.Add(Me.addrec)
        Me.gp1.Controls.Add(Me.removerec)
        Me.gp1.Controls.Add(Me.gotorecord)
        Me.gp1.Controls.Add(Me.lastx)
        Me.gp1.Controls.Add(Me.firstx)
        Me.gp1.Controls.Add(Me.clearx)
        Me.gp1.Controls.Add(Me.printx)
        Me.gp1.Controls.Add(Me.paster)
        Me.gp1.Controls.Add(Me.previous_record)
        Me.gp1.Controls.Add(Me.next_rec)
        Me.gp1.Controls.Add(Me.copyr)
        Me.gp1.Controls.Add(Me.ok)
        Me.gp1.Controls.Add(Me.copy_all)
        Me.gp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gp1.ForeColor = System.Drawing.Color.Black
        Me.gp1.Location = New System.Drawing.Point(80, 449)
        Me.gp1.Name = "gp1"
        Me.gp1.Size = New System.Drawing.Size(653, 141)
        Me.gp1.TabIndex = 33
        Me.gp1.TabStop = False
        Me.gp1.Text = "gp1"
        '
        't6
        '
        Me.t6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t6.Location = New System.Drawing.Point(541, 53)
        Me.t6.Name = "t6"
        Me.t6.ReadOnly = True
        Me.t6.Size = New System.Drawing.Size(100, 20)
        Me.t6.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(384, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(151, 14)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Total Cost of this Section :"
        '
        't3
        '
        Me.t3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.t3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.t3.FormattingEnabled = True
        Me.t3.Items.AddRange(New Object() {"Nos", "Bag", "M", "M2", "M3", "KG", "TON", "Litre", "KL"})
        Me.t3.Location = New System.Drawing.Point(541, 25)
        Me.t3.MaxLength = 7
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(100, 22)
        Me.t3.TabIndex = 4
        Me.t3.Text = "M3"
        '
        't5
        '
        Me.t5.Location = New System.Drawing.Point(192, 56)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(83, 20)
        Me.t5.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(155, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 14)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Rate"
        '
        't4
        '
        Me.t4.Location = New System.Drawing.Point(64, 56)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(82, 20)
        Me.t4.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 14)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Quantity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(507, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 14)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Unit"
        '
        't2
        '
        Me.t2.Location = New System.Drawing.Point(158, 25)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(334, 20)
        Me.t2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Item"
        '
        't1
        '
        Me.t1.Location = New System.Drawing.Point(64, 24)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(49, 20)
        Me.t1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 14)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Item No."
        '
        'helpme
        '
        Me.helpme.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.helpme.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpme.ForeColor = System.Drawing.Color.Black
        Me.helpme.Location = New System.Drawing.Point(9, 109)
        Me.helpme.Name = "helpme"
        Me.helpme.Size = New System.Drawing.Size(79, 26)
        Me.helpme.TabIndex = 12
        Me.helpme.Text = "Read Me"
        Me.helpme.UseVisualStyleBackColor = False
        '
        'updaterec
        '
        Me.updaterec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.updaterec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updaterec.ForeColor = System.Drawing.Color.Black
        Me.updaterec.Location = New System.Drawing.Point(450, 109)
        Me.updaterec.Name = "updaterec"
        Me.updaterec.Size = New System.Drawing.Size(77, 26)
        Me.updaterec.TabIndex = 18
        Me.updaterec.Text = "Update"
        Me.updaterec.UseVisualStyleBackColor = False
        '
        'addrec
        '
        Me.addrec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.addrec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addrec.ForeColor = System.Drawing.Color.Black
        Me.addrec.Location = New System.Drawing.Point(9, 77)
        Me.addrec.Name = "addrec"
        Me.addrec.Size = New System.Drawing.Size(100, 26)
        Me.addrec.TabIndex = 21
        Me.addrec.Text = "Add Record"
        Me.addrec.UseVisualStyleBackColor = False
        '
        'removerec
        '
        Me.removerec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.removerec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removerec.ForeColor = System.Drawing.Color.Black
        Me.removerec.Location = New System.Drawing.Point(115, 77)
        Me.removerec.Name = "removerec"
        Me.removerec.Size = New System.Drawing.Size(77, 26)
        Me.removerec.TabIndex = 22
        Me.removerec.Text = "Remove"
        Me.removerec.UseVisualStyleBackColor = False
        '
        'gotorecord
        '
        Me.gotorecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gotorecord.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gotorecord.ForeColor = System.Drawing.Color.Black
        Me.gotorecord.Location = New System.Drawing.Point(364, 77)
        Me.gotorecord.Name = "gotorecord"
        Me.gotorecord.Size = New System.Drawing.Size(91, 26)
        Me.gotorecord.TabIndex = 8
        Me.gotorecord.Text = "Go To Rec"
        Me.gotorecord.UseVisualStyleBackColor = False
        '
        'lastx
        '
        Me.lastx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lastx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastx.ForeColor = System.Drawing.Color.Black
        Me.lastx.Location = New System.Drawing.Point(535, 109)
        Me.lastx.Name = "lastx"
        Me.lastx.Size = New System.Drawing.Size(53, 26)
        Me.lastx.TabIndex = 19
        Me.lastx.Text = "Last"
        Me.lastx.UseVisualStyleBackColor = False
        '
        'firstx
        '
        Me.firstx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.firstx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstx.ForeColor = System.Drawing.Color.Black
        Me.firstx.Location = New System.Drawing.Point(594, 109)
        Me.firstx.Name = "firstx"
        Me.firstx.Size = New System.Drawing.Size(47, 26)
        Me.firstx.TabIndex = 20
        Me.firstx.Text = "1 st"
        Me.firstx.UseVisualStyleBackColor = False
        '
        'clearx
        '
        Me.clearx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clearx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearx.ForeColor = System.Drawing.Color.Black
        Me.clearx.Location = New System.Drawing.Point(524, 77)
        Me.clearx.Name = "clearx"
        Me.clearx.Size = New System.Drawing.Size(53, 26)
        Me.clearx.TabIndex = 10
        Me.clearx.Text = "Clear"
        Me.clearx.UseVisualStyleBackColor = False
        '
        'printx
        '
        Me.printx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.printx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printx.ForeColor = System.Drawing.Color.Black
        Me.printx.Location = New System.Drawing.Point(461, 77)
        Me.printx.Name = "printx"
        Me.printx.Size = New System.Drawing.Size(57, 26)
        Me.printx.TabIndex = 9
        Me.printx.Text = "Print"
        Me.printx.UseVisualStyleBackColor = False
        '
        'paster
        '
        Me.paster.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.paster.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paster.ForeColor = System.Drawing.Color.Black
        Me.paster.Location = New System.Drawing.Point(293, 109)
        Me.paster.Name = "paster"
        Me.paster.Size = New System.Drawing.Size(63, 26)
        Me.paster.TabIndex = 16
        Me.paster.Text = "Paste"
        Me.paster.UseVisualStyleBackColor = False
        '
        'copyr
        '
        Me.copyr.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.copyr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyr.ForeColor = System.Drawing.Color.Black
        Me.copyr.Location = New System.Drawing.Point(222, 109)
        Me.copyr.Name = "copyr"
        Me.copyr.Size = New System.Drawing.Size(63, 26)
        Me.copyr.TabIndex = 15
        Me.copyr.Text = "Copy"
        Me.copyr.UseVisualStyleBackColor = False
        '
        'copy_all
        '
        Me.copy_all.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.copy_all.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copy_all.ForeColor = System.Drawing.Color.Black
        Me.copy_all.Location = New System.Drawing.Point(364, 109)
        Me.copy_all.Name = "copy_all"
        Me.copy_all.Size = New System.Drawing.Size(78, 26)
        Me.copy_all.TabIndex = 17
        Me.copy_all.Text = "Copy All"
        Me.copy_all.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'fsec
        '
        Me.fsec.AutoSize = True
        Me.fsec.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fsec.ForeColor = System.Drawing.Color.Red
        Me.fsec.Location = New System.Drawing.Point(87, 53)
        Me.fsec.Name = "fsec"
        Me.fsec.Size = New System.Drawing.Size(71, 16)
        Me.fsec.TabIndex = 34
        Me.fsec.Text = "SECTION"
        Me.fsec.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'items_default
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(812, 612)
        Me.Controls.Add(Me.fsec)
        Me.Controls.Add(Me.gp1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.fdate)
        Me.Controls.Add(Me.fname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "items_default"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bid Analysis"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gp1.ResumeLayout(False)
        Me.gp1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fdate As System.Windows.Forms.Label
    Friend WithEvents fname As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents next_rec As System.Windows.Forms.Button
    Friend WithEvents previous_record As System.Windows.Forms.Button
    Friend WithEvents gp1 As System.Windows.Forms.GroupBox
    Friend WithEvents copyr As System.Windows.Forms.Button
    Friend WithEvents copy_all As System.Windows.Forms.Button
    Friend WithEvents clearx As System.Windows.Forms.Button
    Friend WithEvents printx As System.Windows.Forms.Button
    Friend WithEvents paster As System.Windows.Forms.Button
    Friend WithEvents lastx As System.Windows.Forms.Button
    Friend WithEvents firstx As System.Windows.Forms.Button
    Friend WithEvents gotorecord As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents updaterec As System.Windows.Forms.Button
    Friend WithEvents addrec As System.Windows.Forms.Button
    Friend WithEvents removerec As System.Windows.Forms.Button
    Friend WithEvents helpme As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents t1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t4 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents fsec As System.Windows.Forms.Label
    Friend WithEvents t3 As System.Windows.Forms.ComboBox
    Friend WithEvents t6 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
