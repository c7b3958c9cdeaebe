Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class change_cost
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
        Me.next_rec = New System.Windows.Forms.Button
        Me.previous_record = New System.Windows.Forms.Button
        Me.gp1 = New System.Windows.Forms.GroupBox
        Me.removerec = New System.Windows.Forms.Button
        Me.helpme = New System.Windows.Forms.Button
        Me.gotorecord = New System.Windows.Forms.Button
        Me.lastx = New System.Windows.Forms.Button
        Me.firstx = New System.Windows.Forms.Button
        Me.printx = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.TextBox
        Me.gp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fdate
        '
        Me.fdate.AutoSize = True
        Me.fdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdate.ForeColor = System.Drawing.Color.Blue
        Me.fdate.Location = New System.Drawing.Point(463, 45)
        Me.fdate.Name = "fdate"
        Me.fdate.Size = New System.Drawing.Size(37, 14)
        Me.fdate.TabIndex = 25
        Me.fdate.Text = "Date :"
        '
        'fname
        '
        Me.fname.AutoSize = True
        Me.fname.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Blue
        Me.fname.Location = New System.Drawing.Point(110, 45)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(66, 14)
        Me.fname.TabIndex = 24
        Me.fname.Text = "File Name :"
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.Location = New System.Drawing.Point(118, 12)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(576, 23)
        Me.lb1.TabIndex = 26
        Me.lb1.Text = "INCREASE / DECREASE IN SECTIONAL COSTS AS PER SETTINGS"
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ok
        '
        Me.ok.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok.ForeColor = System.Drawing.Color.Black
        Me.ok.Location = New System.Drawing.Point(272, 51)
        Me.ok.Name = "ok"
        Me.ok.Size = New System.Drawing.Size(55, 26)
        Me.ok.TabIndex = 11
        Me.ok.Text = "O K"
        Me.ok.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(113, 86)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(587, 346)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Bidder #"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Bidder's Name"
        Me.ColumnHeader2.Width = 240
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Section"
        Me.ColumnHeader3.Width = 78
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Cost"
        Me.ColumnHeader4.Width = 145
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Remark"
        Me.ColumnHeader5.Width = 0
        '
        'next_rec
        '
        Me.next_rec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.next_rec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.next_rec.ForeColor = System.Drawing.Color.Black
        Me.next_rec.Location = New System.Drawing.Point(201, 51)
        Me.next_rec.Name = "next_rec"
        Me.next_rec.Size = New System.Drawing.Size(54, 26)
        Me.next_rec.TabIndex = 10
        Me.next_rec.Text = "Next"
        Me.next_rec.UseVisualStyleBackColor = False
        '
        'previous_record
        '
        Me.previous_record.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.previous_record.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.previous_record.ForeColor = System.Drawing.Color.Black
        Me.previous_record.Location = New System.Drawing.Point(133, 51)
        Me.previous_record.Name = "previous_record"
        Me.previous_record.Size = New System.Drawing.Size(56, 26)
        Me.previous_record.TabIndex = 9
        Me.previous_record.Text = "Prev"
        Me.previous_record.UseVisualStyleBackColor = False
        '
        'gp1
        '
        Me.gp1.BackColor = System.Drawing.Color.DarkTurquoise
        Me.gp1.Controls.Add(Me.removerec)
        Me.gp1.Controls.Add(Me.helpme)
        Me.gp1.Controls.Add(Me.gotorecord)
        Me.gp1.Controls.Add(Me.lastx)
        Me.gp1.Controls.Add(Me.firstx)
        Me.gp1.Controls.Add(Me.printx)
        Me.gp1.Controls.Add(Me.previous_record)
        Me.gp1.Controls.Add(Me.next_rec)
        Me.gp1.Controls.Add(Me.ok)
        Me.gp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gp1.ForeColor = System.Drawing.Color.Black
        Me.gp1.Location = New System.Drawing.Point(239, 493)
        Me.gp1.Name = "gp1"
        Me.gp1.Size = New System.Drawing.Size(334, 86)
        Me.gp1.TabIndex = 33
        Me.gp1.TabStop = False
        Me.gp1.Text = "gp1"
        '
        'removerec
        '
        Me.removerec.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.removerec.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.removerec.ForeColor = System.Drawing.Color.Black
        Me.removerec.Location = New System.Drawing.Point(188, 19)
        Me.removerec.Name = "removerec"
        Me.removerec.Size = New System.Drawing.Size(76, 26)
        Me.removerec.TabIndex = 5
        Me.removerec.Text = "Remove"
        Me.removerec.UseVisualStyleBackColor = False
        '
        'helpme
        '
        Me.helpme.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.helpme.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpme.ForeColor = System.Drawing.Color.Black
        Me.helpme.Location = New System.Drawing.Point(9, 19)
        Me.helpme.Name = "helpme"
        Me.helpme.Size = New System.Drawing.Size(79, 26)
        Me.helpme.TabIndex = 3
        Me.helpme.Text = "Read Me"
        Me.helpme.UseVisualStyleBackColor = False
        '
        'gotorecord
        '
        Me.gotorecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gotorecord.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gotorecord.ForeColor = System.Drawing.Color.Black
        Me.gotorecord.Location = New System.Drawing.Point(94, 19)
        Me.gotorecord.Name = "gotorecord"
        Me.gotorecord.Size = New System.Drawing.Size(88, 26)
        Me.gotorecord.TabIndex = 4
        Me.gotorecord.Text = "Go To Rec"
        Me.gotorecord.UseVisualStyleBackColor = False
        '
        'lastx
        '
        Me.lastx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lastx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastx.ForeColor = System.Drawing.Color.Black
        Me.lastx.Location = New System.Drawing.Point(68, 51)
        Me.lastx.Name = "lastx"
        Me.lastx.Size = New System.Drawing.Size(53, 26)
        Me.lastx.TabIndex = 8
        Me.lastx.Text = "Last"
        Me.lastx.UseVisualStyleBackColor = False
        '
        'firstx
        '
        Me.firstx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.firstx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.firstx.ForeColor = System.Drawing.Color.Black
        Me.firstx.Location = New System.Drawing.Point(9, 51)
        Me.firstx.Name = "firstx"
        Me.firstx.Size = New System.Drawing.Size(47, 26)
        Me.firstx.TabIndex = 7
        Me.firstx.Text = "1 st"
        Me.firstx.UseVisualStyleBackColor = False
        '
        'printx
        '
        Me.printx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.printx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printx.ForeColor = System.Drawing.Color.Black
        Me.printx.Location = New System.Drawing.Point(270, 19)
        Me.printx.Name = "printx"
        Me.printx.Size = New System.Drawing.Size(57, 26)
        Me.printx.TabIndex = 6
        Me.printx.Text = "Print"
        Me.printx.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(110, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Increase in Cost "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(463, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 14)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Decrease in Cost"
        '
        't1
        '
        Me.t1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.t1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.Location = New System.Drawing.Point(113, 438)
        Me.t1.MaxLength = 0
        Me.t1.Multiline = True
        Me.t1.Name = "t1"
        Me.t1.ReadOnly = True
        Me.t1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.t1.ShortcutsEnabled = False
        Me.t1.Size = New System.Drawing.Size(587, 49)
        Me.t1.TabIndex = 2
        Me.t1.WordWrap = False
        '
        'change_cost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkTurquoise
        Me.ClientSize = New System.Drawing.Size(812, 612)
        Me.Controls.Add(Me.t1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gp1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.fdate)
        Me.Controls.Add(Me.fname)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "change_cost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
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
    Friend WithEvents next_rec As System.Windows.Forms.Button
    Friend WithEvents previous_record As System.Windows.Forms.Button
    Friend WithEvents gp1 As System.Windows.Forms.GroupBox
    Friend WithEvents printx As System.Windows.Forms.Button
    Friend WithEvents lastx As System.Windows.Forms.Button
    Friend WithEvents firstx As System.Windows.Forms.Button
    Friend WithEvents gotorecord As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents helpme As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents removerec As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.TextBox
End Class
