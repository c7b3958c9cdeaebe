<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class projectedit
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
        Me.gb1 = New System.Windows.Forms.GroupBox()
        Me.next_page = New System.Windows.Forms.Button()
        Me.a18 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.a16 = New System.Windows.Forms.TextBox()
        Me.b16 = New System.Windows.Forms.Label()
        Me.a15 = New System.Windows.Forms.TextBox()
        Me.b15 = New System.Windows.Forms.Label()
        Me.a14 = New System.Windows.Forms.ComboBox()
        Me.b14 = New System.Windows.Forms.Label()
        Me.a13 = New System.Windows.Forms.TextBox()
        Me.b13 = New System.Windows.Forms.Label()
        Me.a12 = New System.Windows.Forms.TextBox()
        Me.b12 = New System.Windows.Forms.Label()
        Me.a11 = New System.Windows.Forms.TextBox()
        Me.b11 = New System.Windows.Forms.Label()
        Me.a8 = New System.Windows.Forms.TextBox()
        Me.b8 = New System.Windows.Forms.Label()
        Me.b10 = New System.Windows.Forms.Label()
        Me.a10 = New System.Windows.Forms.DateTimePicker()
        Me.b9 = New System.Windows.Forms.Label()
        Me.a9 = New System.Windows.Forms.DateTimePicker()
        Me.b5 = New System.Windows.Forms.Label()
        Me.a5 = New System.Windows.Forms.TextBox()
        Me.b4 = New System.Windows.Forms.Label()
        Me.a4 = New System.Windows.Forms.TextBox()
        Me.b3 = New System.Windows.Forms.Label()
        Me.a3 = New System.Windows.Forms.TextBox()
        Me.printy = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.fdate = New System.Windows.Forms.Label()
        Me.fname = New System.Windows.Forms.Label()
        Me.b1 = New System.Windows.Forms.Label()
        Me.b2 = New System.Windows.Forms.Label()
        Me.b6 = New System.Windows.Forms.Label()
        Me.a7 = New System.Windows.Forms.TextBox()
        Me.b7 = New System.Windows.Forms.Label()
        Me.a6 = New System.Windows.Forms.TextBox()
        Me.a2 = New System.Windows.Forms.TextBox()
        Me.a1 = New System.Windows.Forms.TextBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.gb1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb1
        '
        Me.gb1.BackColor = System.Drawing.Color.White
        Me.gb1.Controls.Add(Me.next_page)
        Me.gb1.Controls.Add(Me.a18)
        Me.gb1.Controls.Add(Me.Label1)
        Me.gb1.Controls.Add(Me.a16)
        Me.gb1.Controls.Add(Me.b16)
        Me.gb1.Controls.Add(Me.a15)
        Me.gb1.Controls.Add(Me.b15)
        Me.gb1.Controls.Add(Me.a14)
        Me.gb1.Controls.Add(Me.b14)
        Me.gb1.Controls.Add(Me.a13)
        Me.gb1.Controls.Add(Me.b13)
        Me.gb1.Controls.Add(Me.a12)
        Me.gb1.Controls.Add(Me.b12)
        Me.gb1.Controls.Add(Me.a11)
        Me.gb1.Controls.Add(Me.b11)
        Me.gb1.Controls.Add(Me.a8)
        Me.gb1.Controls.Add(Me.b8)
        Me.gb1.Controls.Add(Me.b10)
        Me.gb1.Controls.Add(Me.a10)
        Me.gb1.Controls.Add(Me.b9)
        Me.gb1.Controls.Add(Me.a9)
        Me.gb1.Controls.Add(Me.b5)
        Me.gb1.Controls.Add(Me.a5)
        Me.gb1.Controls.Add(Me.b4)
        Me.gb1.Controls.Add(Me.a4)
        Me.gb1.Controls.Add(Me.b3)
        Me.gb1.Controls.Add(Me.a3)
        Me.gb1.Controls.Add(Me.printy)
        Me.gb1.Controls.Add(Me.Label11)
        Me.gb1.Controls.Add(Me.fdate)
        Me.gb1.Controls.Add(Me.fname)
        Me.gb1.Controls.Add(Me.b1)
        Me.gb1.Controls.Add(Me.b2)
        Me.gb1.Controls.Add(Me.b6)
        Me.gb1.Controls.Add(Me.a7)
        Me.gb1.Controls.Add(Me.b7)
        Me.gb1.Controls.Add(Me.a6)
        Me.gb1.Controls.Add(Me.a2)
        Me.gb1.Controls.Add(Me.a1)
        Me.gb1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gb1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gb1.ForeColor = System.Drawing.Color.Black
        Me.gb1.Location = New System.Drawing.Point(12, 12)
        Me.gb1.Name = "gb1"
        Me.gb1.Size = New System.Drawing.Size(769, 579)
        Me.gb1.TabIndex = 24
        Me.gb1.TabStop = False
        '
        'next_page
        '
        Me.next_page.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.next_page.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.next_page.Location = New System.Drawing.Point(374, 538)
        Me.next_page.Name = "next_page"
        Me.next_page.Size = New System.Drawing.Size(79, 23)
        Me.next_page.TabIndex = 120
        Me.next_page.Text = "NEXT_PAGE"
        Me.next_page.UseVisualStyleBackColor = False
        '
        'a18
        '
        Me.a18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.a18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a18.Location = New System.Drawing.Point(174, 480)
        Me.a18.Name = "a18"
        Me.a18.ReadOnly = True
        Me.a18.Size = New System.Drawing.Size(89, 21)
        Me.a18.TabIndex = 17
        Me.a18.Text = "4"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 481)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 16)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "Total No. of Bidders"
        '
        'a16
        '
        Me.a16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a16.Location = New System.Drawing.Point(572, 453)
        Me.a16.Name = "a16"
        Me.a16.Size = New System.Drawing.Size(167, 21)
        Me.a16.TabIndex = 16
        Me.a16.Text = "Mr. K L Example"
        '
        'b16
        '
        Me.b16.AutoSize = True
        Me.b16.BackColor = System.Drawing.Color.White
        Me.b16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b16.Location = New System.Drawing.Point(356, 454)
        Me.b16.Name = "b16"
        Me.b16.Size = New System.Drawing.Size(210, 16)
        Me.b16.TabIndex = 115
        Me.b16.Text = "Consultants Representative"
        '
        'a15
        '
        Me.a15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a15.Location = New System.Drawing.Point(174, 453)
        Me.a15.Name = "a15"
        Me.a15.Size = New System.Drawing.Size(167, 21)
        Me.a15.TabIndex = 15
        Me.a15.Text = "CysaVel"
        '
        'b15
        '
        Me.b15.AutoSize = True
        Me.b15.BackColor = System.Drawing.Color.White
        Me.b15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b15.Location = New System.Drawing.Point(6, 454)
        Me.b15.Name = "b15"
        Me.b15.Size = New System.Drawing.Size(145, 16)
        Me.b15.TabIndex = 113
        Me.b15.Text = "Consultant's Name"
        '
        'a14
        '
        Me.a14.FormattingEnabled = True
        Me.a14.Items.AddRange(New Object() {"Purchase Manager", "Project Manager", "Chief Engineer", "Site-Incharge", "Secretary", "Chairman", "Treasurer", "Any Other"})
        Me.a14.Location = New System.Drawing.Point(572, 426)
        Me.a14.Name = "a14"
        Me.a14.Size = New System.Drawing.Size(167, 21)
        Me.a14.TabIndex = 14
        Me.a14.Text = "Project Manager"
        '
        'b14
        '
        Me.b14.AutoSize = True
        Me.b14.BackColor = System.Drawing.Color.White
        Me.b14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b14.Location = New System.Drawing.Point(356, 427)
        Me.b14.Name = "b14"
        Me.b14.Size = New System.Drawing.Size(94, 16)
        Me.b14.TabIndex = 111
        Me.b14.Text = "Designation"
        '
        'a13
        '
        Me.a13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a13.Location = New System.Drawing.Point(174, 426)
        Me.a13.Name = "a13"
        Me.a13.Size = New System.Drawing.Size(167, 21)
        Me.a13.TabIndex = 13
        Me.a13.Text = "Mr. M N Sample"
        '
        'b13
        '
        Me.b13.AutoSize = True
        Me.b13.BackColor = System.Drawing.Color.White
        Me.b13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b13.Location = New System.Drawing.Point(6, 427)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(149, 16)
        Me.b13.TabIndex = 109
        Me.b13.Text = "Person Responsible"
        '
        'a12
        '
        Me.a12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a12.Location = New System.Drawing.Point(296, 399)
        Me.a12.Name = "a12"
        Me.a12.Size = New System.Drawing.Size(131, 21)
        Me.a12.TabIndex = 12
        Me.a12.Text = "250"
        '
        'b12
        '
        Me.b12.AutoSize = True
        Me.b12.BackColor = System.Drawing.Color.White
        Me.b12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b12.Location = New System.Drawing.Point(6, 400)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(275, 16)
        Me.b12.TabIndex = 107
        Me.b12.Text = "Expected Cost Per sft of Builtup Area"
        '
        'a11
        '
        Me.a11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a11.Location = New System.Drawing.Point(296, 372)
        Me.a11.Name = "a11"
        Me.a11.Size = New System.Drawing.Size(131, 21)
        Me.a11.TabIndex = 11
        Me.a11.Text = "5000000"
        '
        'b11
        '
        Me.b11.AutoSize = True
        Me.b11.BackColor = System.Drawing.Color.White
        Me.b11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b11.Location = New System.Drawing.Point(6, 373)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(180, 16)
        Me.b11.TabIndex = 105
        Me.b11.Text = "Expected Cost of Works"
        '
        'a8
        '
        Me.a8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a8.Location = New System.Drawing.Point(340, 291)
        Me.a8.Name = "a8"
        Me.a8.Size = New System.Drawing.Size(89, 21)
        Me.a8.TabIndex = 8
        Me.a8.Text = "20000"
        '
        'b8
        '
        Me.b8.AutoSize = True
        Me.b8.BackColor = System.Drawing.Color.White
        Me.b8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b8.Location = New System.Drawing.Point(8, 292)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(326, 16)
        Me.b8.TabIndex = 103
        Me.b8.Text = "Total Builtup Area of Building in Square Feet"
        '
        'b10
        '
        Me.b10.AutoSize = True
        Me.b10.BackColor = System.Drawing.Color.White
        Me.b10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b10.Location = New System.Drawing.Point(6, 347)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(215, 16)
        Me.b10.TabIndex = 102
        Me.b10.Text = "Expected Completetion date"
        '
        'a10
        '
        Me.a10.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.a10.Location = New System.Drawing.Point(228, 345)
        Me.a10.Name = "a10"
        Me.a10.Size = New System.Drawing.Size(131, 21)
        Me.a10.TabIndex = 10
        '
        'b9
        '
        Me.b9.AutoSize = True
        Me.b9.BackColor = System.Drawing.Color.White
        Me.b9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b9.Location = New System.Drawing.Point(8, 320)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(166, 16)
        Me.b9.TabIndex = 100
        Me.b9.Text = "Commencement Date"
        '
        'a9
        '
        Me.a9.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.a9.Location = New System.Drawing.Point(228, 318)
        Me.a9.Name = "a9"
        Me.a9.Size = New System.Drawing.Size(131, 21)
        Me.a9.TabIndex = 9
        '
        'b5
        '
        Me.b5.AutoSize = True
        Me.b5.BackColor = System.Drawing.Color.White
        Me.b5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b5.Location = New System.Drawing.Point(8, 211)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(143, 16)
        Me.b5.TabIndex = 97
        Me.b5.Text = "Nature of Work (4)"
        '
        'a5
        '
        Me.a5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a5.Location = New System.Drawing.Point(174, 210)
        Me.a5.Name = "a5"
        Me.a5.Size = New System.Drawing.Size(364, 21)
        Me.a5.TabIndex = 5
        Me.a5.Text = "Garden + Compound Wall + GF Slab"
        '
        'b4
        '
        Me.b4.AutoSize = True
        Me.b4.BackColor = System.Drawing.Color.White
        Me.b4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b4.Location = New System.Drawing.Point(6, 184)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(143, 16)
        Me.b4.TabIndex = 95
        Me.b4.Text = "Nature of Work (3)"
        '
        'a4
        '
        Me.a4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a4.Location = New System.Drawing.Point(174, 183)
        Me.a4.Name = "a4"
        Me.a4.Size = New System.Drawing.Size(364, 21)
        Me.a4.TabIndex = 4
        Me.a4.Text = "Pump House"
        '
        'b3
        '
        Me.b3.AutoSize = True
        Me.b3.BackColor = System.Drawing.Color.White
        Me.b3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b3.Location = New System.Drawing.Point(6, 157)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(143, 16)
        Me.b3.TabIndex = 93
        Me.b3.Text = "Nature of Work (2)"
        '
        'a3
        '
        Me.a3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a3.Location = New System.Drawing.Point(174, 156)
        Me.a3.Name = "a3"
        Me.a3.Size = New System.Drawing.Size(364, 21)
        Me.a3.TabIndex = 3
        Me.a3.Text = "Water Tank"
        '
        'printy
        '
        Me.printy.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.printy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printy.Location = New System.Drawing.Point(315, 538)
        Me.printy.Name = "printy"
        Me.printy.Size = New System.Drawing.Size(53, 23)
        Me.printy.TabIndex = 18
        Me.printy.Text = "PRINT"
        Me.printy.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 18)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Edit Project Details :"
        '
        'fdate
        '
        Me.fdate.AutoSize = True
        Me.fdate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdate.ForeColor = System.Drawing.Color.Blue
        Me.fdate.Location = New System.Drawing.Point(6, 75)
        Me.fdate.Name = "fdate"
        Me.fdate.Size = New System.Drawing.Size(51, 16)
        Me.fdate.TabIndex = 23
        Me.fdate.Text = "Date :"
        '
        'fname
        '
        Me.fname.AutoSize = True
        Me.fname.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Blue
        Me.fname.Location = New System.Drawing.Point(6, 45)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(89, 16)
        Me.fname.TabIndex = 22
        Me.fname.Text = "File Name :"
        '
        'b1
        '
        Me.b1.AutoSize = True
        Me.b1.BackColor = System.Drawing.Color.White
        Me.b1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b1.Location = New System.Drawing.Point(6, 103)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(101, 16)
        Me.b1.TabIndex = 0
        Me.b1.Text = "Organization"
        '
        'b2
        '
        Me.b2.AutoSize = True
        Me.b2.BackColor = System.Drawing.Color.White
        Me.b2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b2.Location = New System.Drawing.Point(6, 130)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(143, 16)
        Me.b2.TabIndex = 1
        Me.b2.Text = "Nature of Work (1)"
        '
        'b6
        '
        Me.b6.AutoSize = True
        Me.b6.BackColor = System.Drawing.Color.White
        Me.b6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b6.Location = New System.Drawing.Point(6, 238)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(88, 16)
        Me.b6.TabIndex = 2
        Me.b6.Text = "Project No."
        '
        'a7
        '
        Me.a7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a7.Location = New System.Drawing.Point(174, 264)
        Me.a7.Name = "a7"
        Me.a7.Size = New System.Drawing.Size(364, 21)
        Me.a7.TabIndex = 7
        Me.a7.Text = "Wing A"
        '
        'b7
        '
        Me.b7.AutoSize = True
        Me.b7.BackColor = System.Drawing.Color.White
        Me.b7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b7.Location = New System.Drawing.Point(6, 265)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(86, 16)
        Me.b7.TabIndex = 3
        Me.b7.Text = "Building ID"
        '
        'a6
        '
        Me.a6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a6.Location = New System.Drawing.Point(174, 237)
        Me.a6.Name = "a6"
        Me.a6.Size = New System.Drawing.Size(80, 21)
        Me.a6.TabIndex = 6
        Me.a6.Text = "8912"
        '
        'a2
        '
        Me.a2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a2.Location = New System.Drawing.Point(174, 129)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(364, 21)
        Me.a2.TabIndex = 2
        Me.a2.Text = "Admin Building"
        '
        'a1
        '
        Me.a1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a1.Location = New System.Drawing.Point(174, 102)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(364, 21)
        Me.a1.TabIndex = 1
        Me.a1.Text = "ABC Ltd."
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'projectedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 603)
        Me.Controls.Add(Me.gb1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "projectedit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Project Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gb1.ResumeLayout(False)
        Me.gb1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents b6 As System.Windows.Forms.Label
    Friend WithEvents b7 As System.Windows.Forms.Label
    Friend WithEvents a1 As System.Windows.Forms.TextBox
    Friend WithEvents a2 As System.Windows.Forms.TextBox
    Friend WithEvents a6 As System.Windows.Forms.TextBox
    Friend WithEvents a7 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents b1 As System.Windows.Forms.Label
    Friend WithEvents b2 As System.Windows.Forms.Label
    Friend WithEvents fname As System.Windows.Forms.Label
    Friend WithEvents fdate As System.Windows.Forms.Label
    Friend WithEvents gb1 As System.Windows.Forms.GroupBox
    Friend WithEvents printy As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents b3 As System.Windows.Forms.Label
    Friend WithEvents a3 As System.Windows.Forms.TextBox
    Friend WithEvents b4 As System.Windows.Forms.Label
    Friend WithEvents a4 As System.Windows.Forms.TextBox
    Friend WithEvents b5 As System.Windows.Forms.Label
    Friend WithEvents a5 As System.Windows.Forms.TextBox
    Friend WithEvents a9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents b9 As System.Windows.Forms.Label
    Friend WithEvents b10 As System.Windows.Forms.Label
    Friend WithEvents a10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents a8 As System.Windows.Forms.TextBox
    Friend WithEvents b8 As System.Windows.Forms.Label
    Friend WithEvents a12 As System.Windows.Forms.TextBox
    Friend WithEvents b12 As System.Windows.Forms.Label
    Friend WithEvents a11 As System.Windows.Forms.TextBox
    Friend WithEvents b11 As System.Windows.Forms.Label
    Friend WithEvents a14 As System.Windows.Forms.ComboBox
    Friend WithEvents b14 As System.Windows.Forms.Label
    Friend WithEvents a13 As System.Windows.Forms.TextBox
    Friend WithEvents b13 As System.Windows.Forms.Label
    Friend WithEvents a16 As System.Windows.Forms.TextBox
    Friend WithEvents b16 As System.Windows.Forms.Label
    Friend WithEvents a15 As System.Windows.Forms.TextBox
    Friend WithEvents b15 As System.Windows.Forms.Label
    Friend WithEvents a18 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents next_page As System.Windows.Forms.Button

End Class
