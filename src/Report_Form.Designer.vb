<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Report_Form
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
        Me.tb1 = New System.Windows.Forms.TextBox
        Me.exitx = New System.Windows.Forms.Button
        Me.printz = New System.Windows.Forms.Button
        Me.PrintDocumentz = New System.Drawing.Printing.PrintDocument
        Me.PrintDialogz = New System.Windows.Forms.PrintDialog
        Me.copyx = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(172, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(469, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "VIEW REPORTS OF BID ANALYSIS"
        '
        'tb1
        '
        Me.tb1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.tb1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tb1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.Location = New System.Drawing.Point(75, 81)
        Me.tb1.MaxLength = 0
        Me.tb1.Multiline = True
        Me.tb1.Name = "tb1"
        Me.tb1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tb1.ShortcutsEnabled = False
        Me.tb1.Size = New System.Drawing.Size(662, 460)
        Me.tb1.TabIndex = 4
        Me.tb1.TabStop = False
        '
        'exitx
        '
        Me.exitx.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitx.Location = New System.Drawing.Point(75, 547)
        Me.exitx.Name = "exitx"
        Me.exitx.Size = New System.Drawing.Size(89, 38)
        Me.exitx.TabIndex = 1
        Me.exitx.Text = "EXIT"
        Me.exitx.UseVisualStyleBackColor = True
        '
        'printz
        '
        Me.printz.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printz.Location = New System.Drawing.Point(351, 547)
        Me.printz.Name = "printz"
        Me.printz.Size = New System.Drawing.Size(89, 38)
        Me.printz.TabIndex = 2
        Me.printz.Text = "PRINT"
        Me.printz.UseVisualStyleBackColor = True
        '
        'PrintDocumentz
        '
        '
        'PrintDialogz
        '
        Me.PrintDialogz.UseEXDialog = True
        '
        'copyx
        '
        Me.copyx.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.copyx.Location = New System.Drawing.Point(582, 547)
        Me.copyx.Name = "copyx"
        Me.copyx.Size = New System.Drawing.Size(155, 38)
        Me.copyx.TabIndex = 3
        Me.copyx.Text = "COPY TEXT"
        Me.copyx.UseVisualStyleBackColor = True
        '
        'Report_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 612)
        Me.Controls.Add(Me.copyx)
        Me.Controls.Add(Me.printz)
        Me.Controls.Add(Me.exitx)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Report_Form"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report_Form"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents exitx As System.Windows.Forms.Button
    Friend WithEvents printz As System.Windows.Forms.Button
    Friend WithEvents PrintDocumentz As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialogz As System.Windows.Forms.PrintDialog
    Friend WithEvents copyx As System.Windows.Forms.Button
End Class
