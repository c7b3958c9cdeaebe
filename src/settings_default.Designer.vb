<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings_default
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t1 = New System.Windows.Forms.ComboBox
        Me.t2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.t3 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.t4 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.t6 = New System.Windows.Forms.CheckedListBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.t5 = New System.Windows.Forms.ComboBox
        Me.t7 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.t8 = New System.Windows.Forms.CheckedListBox
        Me.exitx = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.display = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(143, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(519, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SHOW FLAG / REPORT PARAMETER WHEN :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Flag : Cost of Section is >"
        '
        't1
        '
        Me.t1.FormattingEnabled = True
        Me.t1.Items.AddRange(New Object() {"0.0", "5", "10", "15", "20", "25", "30"})
        Me.t1.Location = New System.Drawing.Point(232, 68)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(67, 24)
        Me.t1.TabIndex = 1
        Me.t1.Text = "15"
        '
        't2
        '
        Me.t2.FormattingEnabled = True
        Me.t2.Items.AddRange(New Object() {"0.0", "5", "10", "15", "20", "25", "30"})
        Me.t2.Location = New System.Drawing.Point(630, 68)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(70, 24)
        Me.t2.TabIndex = 2
        Me.t2.Text = "20"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(432, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Flag : Cost of Section is <"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(305, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 14)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "% of STD."
        '
        't3
        '
        Me.t3.FormattingEnabled = True
        Me.t3.Items.AddRange(New Object() {"0.0", "5", "10", "15", "20", "25", "30"})
        Me.t3.Location = New System.Drawing.Point(232, 98)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(67, 24)
        Me.t3.TabIndex = 3
        Me.t3.Text = "20"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(41, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(173, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Flag : Cost of Item is >"
        '
        't4
        '
        Me.t4.FormattingEnabled = True
        Me.t4.Items.AddRange(New Object() {"0.0", "5", "10", "15", "20", "25", "30"})
        Me.t4.Location = New System.Drawing.Point(630, 98)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(70, 24)
        Me.t4.TabIndex = 4
        Me.t4.Text = "25"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(432, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(173, 16)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Flag : Cost of Item is <"
        '
        't6
        '
        Me.t6.FormattingEnabled = True
        Me.t6.Location = New System.Drawing.Point(44, 170)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(152, 184)
        Me.t6.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(41, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(358, 16)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Report : Cost of Following Sections Increased by"
        '
        't5
        '
        Me.t5.FormattingEnabled = True
        Me.t5.Items.AddRange(New Object() {"0.0", "5", "10", "15", "20", "25", "30"})
        Me.t5.Location = New System.Drawing.Point(415, 142)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(73, 24)
        Me.t5.TabIndex = 5
        Me.t5.Text = "20"
        '
        't7
        '
        Me.t7.FormattingEnabled = True
        Me.t7.Items.AddRange(New Object() {"0.0", "5", "10", "15", "20", "25", "30"})
        Me.t7.Location = New System.Drawing.Point(415, 369)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(73, 24)
        Me.t7.TabIndex = 7
        Me.t7.Text = "10"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(47, 372)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(362, 16)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Report : Cost of Following Sections Decreased by"
        '
        't8
        '
        Me.t8.FormattingEnabled = True
        Me.t8.Location = New System.Drawing.Point(50, 398)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(152, 184)
        Me.t8.TabIndex = 8
        '
        'exitx
        '
        Me.exitx.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitx.Location = New System.Drawing.Point(553, 529)
        Me.exitx.Name = "exitx"
        Me.exitx.Size = New System.Drawing.Size(98, 44)
        Me.exitx.TabIndex = 10
        Me.exitx.Text = "O K"
        Me.exitx.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(494, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(25, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(494, 372)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(25, 16)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "%"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(525, 145)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(126, 16)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "(For all Bidders)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(525, 372)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(126, 16)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "(For all Bidders)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(202, 249)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(156, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "(Double Click to Select)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(208, 476)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(156, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "(Double Click to Select)"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(284, 529)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 44)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Read Me"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(305, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 14)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "% of STD."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(706, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 14)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "% of STD."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(706, 103)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 14)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "% of STD."
        '
        'display
        '
        Me.display.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.display.Location = New System.Drawing.Point(415, 529)
        Me.display.Name = "display"
        Me.display.Size = New System.Drawing.Size(133, 44)
        Me.display.TabIndex = 27
        Me.display.Text = "Summary"
        Me.display.UseVisualStyleBackColor = True
        '
        'settings_default
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.display)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.exitx)
        Me.Controls.Add(Me.t7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.t8)
        Me.Controls.Add(Me.t5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.t6)
        Me.Controls.Add(Me.t4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.t3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.t2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.t1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "settings_default"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "settings_default"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.ComboBox
    Friend WithEvents t2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents t6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents t5 As System.Windows.Forms.ComboBox
    Friend WithEvents t7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents t8 As System.Windows.Forms.CheckedListBox
    Friend WithEvents exitx As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents display As System.Windows.Forms.Button
End Class
