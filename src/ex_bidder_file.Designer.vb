<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ex_bidder_file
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
        Me.t2x = New System.Windows.Forms.Button
        Me.t2 = New System.Windows.Forms.TextBox
        Me.btnOpenFile = New System.Windows.Forms.Button
        Me.t1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.exitx = New System.Windows.Forms.Button
        Me.t3x = New System.Windows.Forms.Button
        Me.t3 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button3 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        't2x
        '
        Me.t2x.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.t2x.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2x.Location = New System.Drawing.Point(28, 116)
        Me.t2x.Name = "t2x"
        Me.t2x.Size = New System.Drawing.Size(147, 23)
        Me.t2x.TabIndex = 3
        Me.t2x.Text = "Bidder's File"
        Me.t2x.UseVisualStyleBackColor = False
        '
        't2
        '
        Me.t2.Location = New System.Drawing.Point(203, 116)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(380, 20)
        Me.t2.TabIndex = 4
        '
        'btnOpenFile
        '
        Me.btnOpenFile.BackColor = System.Drawing.SystemColors.Control
        Me.btnOpenFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenFile.Location = New System.Drawing.Point(28, 84)
        Me.btnOpenFile.Name = "btnOpenFile"
        Me.btnOpenFile.Size = New System.Drawing.Size(147, 23)
        Me.btnOpenFile.TabIndex = 1
        Me.btnOpenFile.Text = "Default / STD. File"
        Me.btnOpenFile.UseVisualStyleBackColor = False
        '
        't1
        '
        Me.t1.Location = New System.Drawing.Point(203, 84)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(380, 20)
        Me.t1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(28, 210)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(147, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Export Bidder's File"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(203, 210)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Read Me"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'exitx
        '
        Me.exitx.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.exitx.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitx.Location = New System.Drawing.Point(531, 210)
        Me.exitx.Name = "exitx"
        Me.exitx.Size = New System.Drawing.Size(51, 23)
        Me.exitx.TabIndex = 10
        Me.exitx.Text = "Exit"
        Me.exitx.UseVisualStyleBackColor = False
        '
        't3x
        '
        Me.t3x.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.t3x.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3x.Location = New System.Drawing.Point(28, 155)
        Me.t3x.Name = "t3x"
        Me.t3x.Size = New System.Drawing.Size(147, 23)
        Me.t3x.TabIndex = 5
        Me.t3x.Text = "Bidder Number"
        Me.t3x.UseVisualStyleBackColor = False
        '
        't3
        '
        Me.t3.Location = New System.Drawing.Point(203, 157)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(49, 20)
        Me.t3.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label1.Location = New System.Drawing.Point(169, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 30)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "EXPORT BIDDER'S FILE"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(380, 210)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Clear"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'ex_bidder_file
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Pink
        Me.ClientSize = New System.Drawing.Size(619, 263)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.t3)
        Me.Controls.Add(Me.t3x)
        Me.Controls.Add(Me.exitx)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.t2x)
        Me.Controls.Add(Me.t2)
        Me.Controls.Add(Me.btnOpenFile)
        Me.Controls.Add(Me.t1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ex_bidder_file"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t2x As System.Windows.Forms.Button
    Friend WithEvents t2 As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenFile As System.Windows.Forms.Button
    Friend WithEvents t1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents exitx As System.Windows.Forms.Button
    Friend WithEvents t3x As System.Windows.Forms.Button
    Friend WithEvents t3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
