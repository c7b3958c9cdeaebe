<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lv1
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
        Me.fdate = New System.Windows.Forms.Label()
        Me.fname = New System.Windows.Forms.Label()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.ok = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.t1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.next_rec = New System.Windows.Forms.Button()
        Me.previous_record = New System.Windows.Forms.Button()
        Me.gp1 = New System.Windows.Forms.GroupBox()
        Me.printx = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gotorecord = New System.Windows.Forms.Button()
        Me.lastx = New System.Windows.Forms.Button()
        Me.firstx = New System.Windows.Forms.Button()
        Me.clearx = New System.Windows.Forms.Button()
        Me.paster = New System.Windows.Forms.Button()
        Me.copyr = New System.Windows.Forms.Button()
        Me.copy_all = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.gp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fdate
        '
        Me.fdate.AutoSize = True
        Me.fdate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdate.ForeColor = System.Drawing.Color.Blue
        Me.fdate.Location = New System.Drawing.Point(598, 80)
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
        Me.fname.Location = New System.Drawing.Point(322, 80)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(80, 13)
        Me.fname.TabIndex = 24
        Me.fname.Text = "File Name :"
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.Location = New System.Drawing.Point(273, 20)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(477, 23)
        Me.lb1.TabIndex = 26
        Me.lb1.Text = "ENTER NAME OF BIDDERS / CONTRACTORS"
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ok
        '
        Me.ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.Color.Black
        Me.ok.Location = New System.Drawing.Point(187, 147)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(59, 26)
        Me.ok.TabIndex = 14
        Me.ok.Text = "OK"
        Me.ok.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(325, 109)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(405, 467)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Contractor No."
        Me.ColumnHeader1.Width = 130
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name of Contractor"
        Me.ColumnHeader2.Width = 253
        '
        't1
        '
        Me.t1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.Location = New System.Drawing.Point(33, 158)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(252, 21)
        Me.t1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Enter Name of Contractor"
        '
        'next_rec
        '
        Me.next_rec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.next_rec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.next_rec.ForeColor = System.Drawing.Color.Black
        Me.next_rec.Location = New System.Drawing.Point(197, 20)
        Me.next_rec.Name = "next_rec"
        Me.next_rec.Size = New System.Drawing.Size(48, 26)
        Me.next_rec.TabIndex = 6
        Me.next_rec.Text = "Next"
        Me.next_rec.UseVisualStyleBackColor = False
        '
        'previous_record
        '
        Me.previous_record.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.previous_record.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previous_record.ForeColor = System.Drawing.Color.Black
        Me.previous_record.Location = New System.Drawing.Point(142, 20)
        Me.previous_record.Name = "previous_record"
        Me.previous_record.Size = New System.Drawing.Size(48, 26)
        Me.previous_record.TabIndex = 5
        Me.previous_record.Text = "Prev"
        Me.previous_record.UseVisualStyleBackColor = False
        '
        'gp1
        '
        Me.gp1.BackColor = System.Drawing.Color.Black
        Me.gp1.Controls.Add(Me.printx)
        Me.gp1.Controls.Add(Me.Button1)
        Me.gp1.Controls.Add(Me.gotorecord)
        Me.gp1.Controls.Add(Me.lastx)
        Me.gp1.Controls.Add(Me.firstx)
        Me.gp1.Controls.Add(Me.clearx)
        Me.gp1.Controls.Add(Me.paster)
        Me.gp1.Controls.Add(Me.previous_record)
        Me.gp1.Controls.Add(Me.next_rec)
        Me.gp1.Controls.Add(Me.copyr)
        Me.gp1.Controls.Add(Me.ok)
        Me.gp1.Controls.Add(Me.copy_all)
        Me.gp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gp1.ForeColor = System.Drawing.Color.Red
        Me.gp1.Location = New System.Drawing.Point(33, 185)
        Me.gp1.Name = "gp1"
        Me.gp1.Size = New System.Drawing.Size(252, 183)
        Me.gp1.TabIndex = 33
        Me.gp1.TabStop = False
        Me.gp1.Text = "gp1"
        '
        'printx
        '
        Me.printx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.printx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printx.ForeColor = System.Drawing.Color.Black
        Me.printx.Location = New System.Drawing.Point(20, 103)
        Me.printx.Name = "printx"
        Me.printx.Size = New System.Drawing.Size(53, 26)
        Me.printx.TabIndex = 10
        Me.printx.Text = "Print"
        Me.printx.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(17, 147)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 26)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Previous Page"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'gotorecord
        '
        Me.gotorecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gotorecord.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gotorecord.ForeColor = System.Drawing.Color.Black
        Me.gotorecord.Location = New System.Drawing.Point(160, 103)
        Me.gotorecord.Name = "gotorecord"
        Me.gotorecord.Size = New System.Drawing.Size(85, 26)
        Me.gotorecord.TabIndex = 12
        Me.gotorecord.Text = "Go To Rec"
        Me.gotorecord.UseVisualStyleBackColor = False
        '
        'lastx
        '
        Me.lastx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lastx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastx.ForeColor = System.Drawing.Color.Black
        Me.lastx.Location = New System.Drawing.Point(24, 62)
        Me.lastx.Name = "lastx"
        Me.lastx.Size = New System.Drawing.Size(49, 26)
        Me.lastx.TabIndex = 7
        Me.lastx.Text = "Last"
        Me.lastx.UseVisualStyleBackColor = False
        '
        'firstx
        '
        Me.firstx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.firstx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstx.ForeColor = System.Drawing.Color.Black
        Me.firstx.Location = New System.Drawing.Point(97, 62)
        Me.firstx.Name = "firstx"
        Me.firstx.Size = New System.Drawing.Size(48, 26)
        Me.firstx.TabIndex = 8
        Me.firstx.Text = "1 st"
        Me.firstx.UseVisualStyleBackColor = False
        '
        'clearx
        '
        Me.clearx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clearx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearx.ForeColor = System.Drawing.Color.Black
        Me.clearx.Location = New System.Drawing.Point(90, 103)
        Me.clearx.Name = "clearx"
        Me.clearx.Size = New System.Drawing.Size(53, 26)
        Me.clearx.TabIndex = 11
        Me.clearx.Text = "Clear"
        Me.clearx.UseVisualStyleBackColor = False
        '
        'paster
        '
        Me.paster.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.paster.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paster.ForeColor = System.Drawing.Color.Black
        Me.paster.Location = New System.Drawing.Point(24, 20)
        Me.paster.Name = "paster"
        Me.paster.Size = New System.Drawing.Size(53, 26)
        Me.paster.TabIndex = 3
        Me.paster.Text = "Paste"
        Me.paster.UseVisualStyleBackColor = False
        '
        'copyr
        '
        Me.copyr.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.copyr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyr.ForeColor = System.Drawing.Color.Black
        Me.copyr.Location = New System.Drawing.Point(84, 20)
        Me.copyr.Name = "copyr"
        Me.copyr.Size = New System.Drawing.Size(51, 26)
        Me.copyr.TabIndex = 4
        Me.copyr.Text = "Copy"
        Me.copyr.UseVisualStyleBackColor = False
        '
        'copy_all
        '
        Me.copy_all.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.copy_all.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copy_all.ForeColor = System.Drawing.Color.Black
        Me.copy_all.Location = New System.Drawing.Point(169, 62)
        Me.copy_all.Name = "copy_all"
        Me.copy_all.Size = New System.Drawing.Size(77, 26)
        Me.copy_all.TabIndex = 9
        Me.copy_all.Text = "Copy All"
        Me.copy_all.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Lv1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(812, 588)
        Me.Controls.Add(Me.gp1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.fdate)
        Me.Controls.Add(Me.fname)
        Me.Controls.Add(Me.t1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Lv1"
        Me.Text = "Bid Analysis"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gp1.ResumeLayout(False)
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
    Friend WithEvents t1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents next_rec As System.Windows.Forms.Button
    Friend WithEvents previous_record As System.Windows.Forms.Button
    Friend WithEvents gp1 As System.Windows.Forms.GroupBox
    Friend WithEvents copyr As System.Windows.Forms.Button
    Friend WithEvents copy_all As System.Windows.Forms.Button
    Friend WithEvents clearx As System.Windows.Forms.Button
    Friend WithEvents paster As System.Windows.Forms.Button
    Friend WithEvents lastx As System.Windows.Forms.Button
    Friend WithEvents firstx As System.Windows.Forms.Button
    Friend WithEvents gotorecord As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents printx As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

End Class
