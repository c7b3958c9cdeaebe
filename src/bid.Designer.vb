<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bid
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CreateNewFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseExistingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditEvaluationParametersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportBiddersFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportBiddersFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddEditSectionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SectionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BiddersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultStandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SectionalCostBidderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SectionalCostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemCostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemCostToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostAscendingOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncreaseDecreaseSecCostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RatingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewFileToolStripMenuItem, Me.AddEditSectionsToolStripMenuItem, Me.ReportsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(812, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CreateNewFileToolStripMenuItem
        '
        Me.CreateNewFileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewToolStripMenuItem, Me.UseExistingToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.EditEvaluationParametersToolStripMenuItem, Me.ExportBiddersFileToolStripMenuItem, Me.ImportBiddersFileToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.CreateNewFileToolStripMenuItem.Name = "CreateNewFileToolStripMenuItem"
        Me.CreateNewFileToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.CreateNewFileToolStripMenuItem.Text = "Files"
        '
        'CreateNewToolStripMenuItem
        '
        Me.CreateNewToolStripMenuItem.Name = "CreateNewToolStripMenuItem"
        Me.CreateNewToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.CreateNewToolStripMenuItem.Text = "Create New Project File"
        '
        'UseExistingToolStripMenuItem
        '
        Me.UseExistingToolStripMenuItem.Name = "UseExistingToolStripMenuItem"
        Me.UseExistingToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.UseExistingToolStripMenuItem.Text = "Edit Existing Project File"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.SettingsToolStripMenuItem.Text = "Edit Settings"
        '
        'EditEvaluationParametersToolStripMenuItem
        '
        Me.EditEvaluationParametersToolStripMenuItem.Name = "EditEvaluationParametersToolStripMenuItem"
        Me.EditEvaluationParametersToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.EditEvaluationParametersToolStripMenuItem.Text = "Bidders Rating + Parameters"
        '
        'ExportBiddersFileToolStripMenuItem
        '
        Me.ExportBiddersFileToolStripMenuItem.Name = "ExportBiddersFileToolStripMenuItem"
        Me.ExportBiddersFileToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ExportBiddersFileToolStripMenuItem.Text = "Export Bidders File"
        '
        'ImportBiddersFileToolStripMenuItem
        '
        Me.ImportBiddersFileToolStripMenuItem.Name = "ImportBiddersFileToolStripMenuItem"
        Me.ImportBiddersFileToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ImportBiddersFileToolStripMenuItem.Text = "Import Bidders File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AddEditSectionsToolStripMenuItem
        '
        Me.AddEditSectionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SectionsToolStripMenuItem, Me.ItemsToolStripMenuItem})
        Me.AddEditSectionsToolStripMenuItem.Name = "AddEditSectionsToolStripMenuItem"
        Me.AddEditSectionsToolStripMenuItem.Size = New System.Drawing.Size(153, 20)
        Me.AddEditSectionsToolStripMenuItem.Text = "Add / Edit / Display "
        '
        'SectionsToolStripMenuItem
        '
        Me.SectionsToolStripMenuItem.Name = "SectionsToolStripMenuItem"
        Me.SectionsToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SectionsToolStripMenuItem.Text = "Sections"
        '
        'ItemsToolStripMenuItem
        '
        Me.ItemsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem, Me.BiddersToolStripMenuItem1})
        Me.ItemsToolStripMenuItem.Name = "ItemsToolStripMenuItem"
        Me.ItemsToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ItemsToolStripMenuItem.Text = "Items"
        '
        'DefaultToolStripMenuItem
        '
        Me.DefaultToolStripMenuItem.Name = "DefaultToolStripMenuItem"
        Me.DefaultToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DefaultToolStripMenuItem.Text = "Default"
        '
        'BiddersToolStripMenuItem1
        '
        Me.BiddersToolStripMenuItem1.Name = "BiddersToolStripMenuItem1"
        Me.BiddersToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.BiddersToolStripMenuItem1.Text = "Bidders"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultStandardToolStripMenuItem, Me.SectionalCostBidderToolStripMenuItem, Me.SectionalCostToolStripMenuItem, Me.ItemCostToolStripMenuItem, Me.ItemCostToolStripMenuItem1, Me.CostAscendingOrderToolStripMenuItem, Me.IncreaseDecreaseSecCostToolStripMenuItem, Me.RatingToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'DefaultStandardToolStripMenuItem
        '
        Me.DefaultStandardToolStripMenuItem.Name = "DefaultStandardToolStripMenuItem"
        Me.DefaultStandardToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.DefaultStandardToolStripMenuItem.Text = "Sectional + Total Standard Cost "
        '
        'SectionalCostBidderToolStripMenuItem
        '
        Me.SectionalCostBidderToolStripMenuItem.Name = "SectionalCostBidderToolStripMenuItem"
        Me.SectionalCostBidderToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.SectionalCostBidderToolStripMenuItem.Text = "Sectional + Total Cost : Bidder"
        '
        'SectionalCostToolStripMenuItem
        '
        Me.SectionalCostToolStripMenuItem.Name = "SectionalCostToolStripMenuItem"
        Me.SectionalCostToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.SectionalCostToolStripMenuItem.Text = "Sectional + Total Cost : ALL"
        '
        'ItemCostToolStripMenuItem
        '
        Me.ItemCostToolStripMenuItem.Name = "ItemCostToolStripMenuItem"
        Me.ItemCostToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.ItemCostToolStripMenuItem.Text = "Item Cost  : ALL"
        '
        'ItemCostToolStripMenuItem1
        '
        Me.ItemCostToolStripMenuItem1.Name = "ItemCostToolStripMenuItem1"
        Me.ItemCostToolStripMenuItem1.Size = New System.Drawing.Size(319, 22)
        Me.ItemCostToolStripMenuItem1.Text = "Item Cost > and < : Flag"
        '
        'CostAscendingOrderToolStripMenuItem
        '
        Me.CostAscendingOrderToolStripMenuItem.Name = "CostAscendingOrderToolStripMenuItem"
        Me.CostAscendingOrderToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.CostAscendingOrderToolStripMenuItem.Text = "Sec. Cost : Sorting A/D Order + Flag"
        '
        'IncreaseDecreaseSecCostToolStripMenuItem
        '
        Me.IncreaseDecreaseSecCostToolStripMenuItem.Name = "IncreaseDecreaseSecCostToolStripMenuItem"
        Me.IncreaseDecreaseSecCostToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.IncreaseDecreaseSecCostToolStripMenuItem.Text = "Increase / Decrease : Sec. Cost"
        '
        'RatingToolStripMenuItem
        '
        Me.RatingToolStripMenuItem.Name = "RatingToolStripMenuItem"
        Me.RatingToolStripMenuItem.Size = New System.Drawing.Size(319, 22)
        Me.RatingToolStripMenuItem.Text = "Rating + Parameters"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 42.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(187, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(438, 68)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "BID ANALYSIS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Location = New System.Drawing.Point(161, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(491, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "TECHNICAL AND COMMERCIAL ANALYSIS OF"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label3.Location = New System.Drawing.Point(171, 241)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(471, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "TENDERS FROM CONTRACTORS / BIDDERS"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.YAA
        Me.PictureBox1.Location = New System.Drawing.Point(433, 463)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(118, 484)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 35)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "EXIT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Olive
        Me.Label9.Location = New System.Drawing.Point(257, 380)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(196, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Email: info@bidtools.example"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Olive
        Me.Label8.Location = New System.Drawing.Point(68, 380)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(183, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "URL: www.bidtools.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(315, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(377, 13)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "DownLoad LEARN option from web site, take printout and"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(68, 329)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(249, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Un-necessary Features are Disabled."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(68, 307)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(631, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "This is Demo Version of Bid Analysis Software, Created to Display Various Feature" & _
            "s of Software."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(68, 353)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(307, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "study the same in conjunction with this Demo."
        '
        'bid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 612)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "bid"
        Me.Text = "Bid Analysis"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CreateNewFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseExistingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AddEditSectionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SectionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultStandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BiddersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SectionalCostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemCostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CostAscendingOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemCostToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncreaseDecreaseSecCostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditEvaluationParametersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RatingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportBiddersFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportBiddersFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SectionalCostBidderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
