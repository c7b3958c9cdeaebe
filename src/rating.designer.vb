<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rating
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
        Me.exitx = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.b1 = New System.Windows.Forms.Label
        Me.b2 = New System.Windows.Forms.Label
        Me.b3 = New System.Windows.Forms.Label
        Me.b4 = New System.Windows.Forms.Label
        Me.b5 = New System.Windows.Forms.Label
        Me.b6 = New System.Windows.Forms.Label
        Me.b7 = New System.Windows.Forms.Label
        Me.b8 = New System.Windows.Forms.Label
        Me.b9 = New System.Windows.Forms.Label
        Me.b10 = New System.Windows.Forms.Label
        Me.b11 = New System.Windows.Forms.Label
        Me.b12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.b13 = New System.Windows.Forms.Label
        Me.t13 = New System.Windows.Forms.TextBox
        Me.b14 = New System.Windows.Forms.Label
        Me.t15 = New System.Windows.Forms.TextBox
        Me.b15 = New System.Windows.Forms.Label
        Me.t16 = New System.Windows.Forms.TextBox
        Me.b16 = New System.Windows.Forms.Label
        Me.b18 = New System.Windows.Forms.Label
        Me.t17 = New System.Windows.Forms.TextBox
        Me.b17 = New System.Windows.Forms.Label
        Me.t18 = New System.Windows.Forms.ComboBox
        Me.t1 = New System.Windows.Forms.TextBox
        Me.t3 = New System.Windows.Forms.TextBox
        Me.t5 = New System.Windows.Forms.TextBox
        Me.t7 = New System.Windows.Forms.TextBox
        Me.t9 = New System.Windows.Forms.TextBox
        Me.t11 = New System.Windows.Forms.TextBox
        Me.t2 = New System.Windows.Forms.TextBox
        Me.t4 = New System.Windows.Forms.TextBox
        Me.t6 = New System.Windows.Forms.TextBox
        Me.t8 = New System.Windows.Forms.TextBox
        Me.t10 = New System.Windows.Forms.TextBox
        Me.t12 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.b20 = New System.Windows.Forms.Label
        Me.t19 = New System.Windows.Forms.TextBox
        Me.b19 = New System.Windows.Forms.Label
        Me.t20 = New System.Windows.Forms.TextBox
        Me.t21 = New System.Windows.Forms.TextBox
        Me.b21 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.t23 = New System.Windows.Forms.TextBox
        Me.b23 = New System.Windows.Forms.Label
        Me.t22 = New System.Windows.Forms.TextBox
        Me.b22 = New System.Windows.Forms.Label
        Me.t25 = New System.Windows.Forms.TextBox
        Me.b25 = New System.Windows.Forms.Label
        Me.t24 = New System.Windows.Forms.TextBox
        Me.b24 = New System.Windows.Forms.Label
        Me.t27 = New System.Windows.Forms.TextBox
        Me.b27 = New System.Windows.Forms.Label
        Me.t26 = New System.Windows.Forms.TextBox
        Me.b26 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.t29 = New System.Windows.Forms.TextBox
        Me.b29 = New System.Windows.Forms.Label
        Me.t28 = New System.Windows.Forms.TextBox
        Me.b28 = New System.Windows.Forms.Label
        Me.t31 = New System.Windows.Forms.TextBox
        Me.b31 = New System.Windows.Forms.Label
        Me.t30 = New System.Windows.Forms.TextBox
        Me.b30 = New System.Windows.Forms.Label
        Me.t33 = New System.Windows.Forms.TextBox
        Me.b33 = New System.Windows.Forms.Label
        Me.t32 = New System.Windows.Forms.TextBox
        Me.b32 = New System.Windows.Forms.Label
        Me.t35 = New System.Windows.Forms.TextBox
        Me.b35 = New System.Windows.Forms.Label
        Me.t34 = New System.Windows.Forms.TextBox
        Me.b34 = New System.Windows.Forms.Label
        Me.t37 = New System.Windows.Forms.TextBox
        Me.b37 = New System.Windows.Forms.Label
        Me.t36 = New System.Windows.Forms.TextBox
        Me.b36 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.t39 = New System.Windows.Forms.TextBox
        Me.b39 = New System.Windows.Forms.Label
        Me.t38 = New System.Windows.Forms.TextBox
        Me.b38 = New System.Windows.Forms.Label
        Me.t41 = New System.Windows.Forms.TextBox
        Me.b41 = New System.Windows.Forms.Label
        Me.t40 = New System.Windows.Forms.TextBox
        Me.b40 = New System.Windows.Forms.Label
        Me.b43 = New System.Windows.Forms.Label
        Me.t42 = New System.Windows.Forms.TextBox
        Me.b42 = New System.Windows.Forms.Label
        Me.t43 = New System.Windows.Forms.TextBox
        Me.t45 = New System.Windows.Forms.TextBox
        Me.b45 = New System.Windows.Forms.Label
        Me.t44 = New System.Windows.Forms.TextBox
        Me.b44 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.t47 = New System.Windows.Forms.TextBox
        Me.b47 = New System.Windows.Forms.Label
        Me.t46 = New System.Windows.Forms.TextBox
        Me.b46 = New System.Windows.Forms.Label
        Me.b48 = New System.Windows.Forms.Label
        Me.t48 = New System.Windows.Forms.TextBox
        Me.t14 = New System.Windows.Forms.TextBox
        Me.fname = New System.Windows.Forms.Label
        Me.fdate = New System.Windows.Forms.Label
        Me.bidder = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(47, 19)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(692, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BIDDER'S RATING AND OTHER EVALUATION PARAMETERS"
        '
        'exitx
        '
        Me.exitx.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitx.Location = New System.Drawing.Point(705, 913)
        Me.exitx.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.exitx.Name = "exitx"
        Me.exitx.Size = New System.Drawing.Size(57, 36)
        Me.exitx.TabIndex = 50
        Me.exitx.Text = "O K"
        Me.exitx.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(587, 913)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 36)
        Me.Button1.TabIndex = 49
        Me.Button1.Text = "Read Me"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(22, 64)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(467, 16)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "{ A } Rating Parameters : Give Values - Total not to Exceed 100"
        '
        'b1
        '
        Me.b1.AutoSize = True
        Me.b1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b1.Location = New System.Drawing.Point(22, 90)
        Me.b1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(278, 13)
        Me.b1.TabIndex = 22
        Me.b1.Text = "1. ISO 9000 Certification/Implementation"
        '
        'b2
        '
        Me.b2.AutoSize = True
        Me.b2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b2.Location = New System.Drawing.Point(452, 90)
        Me.b2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(154, 13)
        Me.b2.TabIndex = 24
        Me.b2.Text = "2. Technical Capability"
        '
        'b3
        '
        Me.b3.AutoSize = True
        Me.b3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b3.Location = New System.Drawing.Point(22, 112)
        Me.b3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(151, 13)
        Me.b3.TabIndex = 26
        Me.b3.Text = "3. Financial Capability"
        '
        'b4
        '
        Me.b4.AutoSize = True
        Me.b4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b4.Location = New System.Drawing.Point(452, 113)
        Me.b4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(179, 13)
        Me.b4.TabIndex = 28
        Me.b4.Text = "4. Managerial Competence"
        '
        'b5
        '
        Me.b5.AutoSize = True
        Me.b5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b5.Location = New System.Drawing.Point(22, 136)
        Me.b5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(185, 13)
        Me.b5.TabIndex = 30
        Me.b5.Text = "5. Commitment to Schedule"
        '
        'b6
        '
        Me.b6.AutoSize = True
        Me.b6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b6.Location = New System.Drawing.Point(452, 136)
        Me.b6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(147, 13)
        Me.b6.TabIndex = 32
        Me.b6.Text = "6. After sales Service"
        '
        'b7
        '
        Me.b7.AutoSize = True
        Me.b7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b7.Location = New System.Drawing.Point(22, 159)
        Me.b7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(150, 13)
        Me.b7.TabIndex = 34
        Me.b7.Text = "7. Market Information"
        '
        'b8
        '
        Me.b8.AutoSize = True
        Me.b8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b8.Location = New System.Drawing.Point(452, 160)
        Me.b8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(198, 13)
        Me.b8.TabIndex = 36
        Me.b8.Text = "8. Relationship with Company"
        '
        'b9
        '
        Me.b9.AutoSize = True
        Me.b9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b9.Location = New System.Drawing.Point(22, 183)
        Me.b9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(111, 13)
        Me.b9.TabIndex = 38
        Me.b9.Text = "9. Credit Terms "
        '
        'b10
        '
        Me.b10.AutoSize = True
        Me.b10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b10.Location = New System.Drawing.Point(452, 184)
        Me.b10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(197, 13)
        Me.b10.TabIndex = 40
        Me.b10.Text = "10. Experience of Similar Job"
        '
        'b11
        '
        Me.b11.AutoSize = True
        Me.b11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b11.Location = New System.Drawing.Point(22, 206)
        Me.b11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(149, 13)
        Me.b11.TabIndex = 42
        Me.b11.Text = "11. EmployeeTraining"
        '
        'b12
        '
        Me.b12.AutoSize = True
        Me.b12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b12.Location = New System.Drawing.Point(452, 207)
        Me.b12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(203, 13)
        Me.b12.TabIndex = 44
        Me.b12.Text = "12. Disposition to Suggestions"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(22, 235)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 16)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "{ B } Financial Parameters"
        '
        'b13
        '
        Me.b13.AutoSize = True
        Me.b13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b13.Location = New System.Drawing.Point(22, 258)
        Me.b13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(253, 13)
        Me.b13.TabIndex = 47
        Me.b13.Text = "13. Business Registration/License No."
        '
        't13
        '
        Me.t13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t13.Location = New System.Drawing.Point(293, 255)
        Me.t13.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t13.Name = "t13"
        Me.t13.Size = New System.Drawing.Size(86, 20)
        Me.t13.TabIndex = 13
        Me.t13.Text = "27240072178"
        '
        'b14
        '
        Me.b14.AutoSize = True
        Me.b14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b14.Location = New System.Drawing.Point(452, 258)
        Me.b14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b14.Name = "b14"
        Me.b14.Size = New System.Drawing.Size(161, 13)
        Me.b14.TabIndex = 50
        Me.b14.Text = "14. Date of Registration"
        '
        't15
        '
        Me.t15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t15.Location = New System.Drawing.Point(293, 281)
        Me.t15.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t15.Name = "t15"
        Me.t15.Size = New System.Drawing.Size(86, 20)
        Me.t15.TabIndex = 15
        Me.t15.Text = "40000"
        '
        'b15
        '
        Me.b15.AutoSize = True
        Me.b15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b15.Location = New System.Drawing.Point(22, 284)
        Me.b15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b15.Name = "b15"
        Me.b15.Size = New System.Drawing.Size(231, 13)
        Me.b15.TabIndex = 51
        Me.b15.Text = "15. Tax paid in Last Financial Year"
        '
        't16
        '
        Me.t16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t16.Location = New System.Drawing.Point(676, 281)
        Me.t16.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t16.Name = "t16"
        Me.t16.Size = New System.Drawing.Size(86, 20)
        Me.t16.TabIndex = 16
        Me.t16.Text = "1200000"
        '
        'b16
        '
        Me.b16.AutoSize = True
        Me.b16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b16.Location = New System.Drawing.Point(452, 284)
        Me.b16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b16.Name = "b16"
        Me.b16.Size = New System.Drawing.Size(213, 13)
        Me.b16.TabIndex = 53
        Me.b16.Text = "16. Ave. Turnover of Last 3 Yrs."
        '
        'b18
        '
        Me.b18.AutoSize = True
        Me.b18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b18.Location = New System.Drawing.Point(452, 311)
        Me.b18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b18.Name = "b18"
        Me.b18.Size = New System.Drawing.Size(266, 13)
        Me.b18.TabIndex = 57
        Me.b18.Text = "18. I. T. clearance certificate Submitted"
        '
        't17
        '
        Me.t17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t17.Location = New System.Drawing.Point(293, 307)
        Me.t17.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t17.Name = "t17"
        Me.t17.Size = New System.Drawing.Size(86, 20)
        Me.t17.TabIndex = 17
        Me.t17.Text = "100000"
        '
        'b17
        '
        Me.b17.AutoSize = True
        Me.b17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b17.Location = New System.Drawing.Point(22, 310)
        Me.b17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b17.Name = "b17"
        Me.b17.Size = New System.Drawing.Size(253, 13)
        Me.b17.TabIndex = 55
        Me.b17.Text = "17. Average Net Profit of Last 3 Years"
        '
        't18
        '
        Me.t18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t18.FormattingEnabled = True
        Me.t18.Items.AddRange(New Object() {"Y", "N"})
        Me.t18.Location = New System.Drawing.Point(721, 308)
        Me.t18.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t18.Name = "t18"
        Me.t18.Size = New System.Drawing.Size(41, 21)
        Me.t18.TabIndex = 18
        Me.t18.Text = "Y"
        '
        't1
        '
        Me.t1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.Location = New System.Drawing.Point(307, 87)
        Me.t1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(72, 20)
        Me.t1.TabIndex = 1
        Me.t1.Text = "5"
        '
        't3
        '
        Me.t3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3.Location = New System.Drawing.Point(307, 109)
        Me.t3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(72, 20)
        Me.t3.TabIndex = 3
        Me.t3.Text = "5"
        '
        't5
        '
        Me.t5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t5.Location = New System.Drawing.Point(307, 133)
        Me.t5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(72, 20)
        Me.t5.TabIndex = 5
        Me.t5.Text = "5"
        '
        't7
        '
        Me.t7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7.Location = New System.Drawing.Point(307, 156)
        Me.t7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(72, 20)
        Me.t7.TabIndex = 7
        Me.t7.Text = "5"
        '
        't9
        '
        Me.t9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t9.Location = New System.Drawing.Point(307, 180)
        Me.t9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t9.Name = "t9"
        Me.t9.Size = New System.Drawing.Size(72, 20)
        Me.t9.TabIndex = 9
        Me.t9.Text = "5"
        '
        't11
        '
        Me.t11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t11.Location = New System.Drawing.Point(307, 203)
        Me.t11.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t11.Name = "t11"
        Me.t11.Size = New System.Drawing.Size(72, 20)
        Me.t11.TabIndex = 11
        Me.t11.Text = "5"
        '
        't2
        '
        Me.t2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2.Location = New System.Drawing.Point(676, 87)
        Me.t2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(72, 20)
        Me.t2.TabIndex = 2
        Me.t2.Text = "5"
        '
        't4
        '
        Me.t4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t4.Location = New System.Drawing.Point(676, 109)
        Me.t4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(72, 20)
        Me.t4.TabIndex = 4
        Me.t4.Text = "5"
        '
        't6
        '
        Me.t6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t6.Location = New System.Drawing.Point(676, 133)
        Me.t6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(72, 20)
        Me.t6.TabIndex = 6
        Me.t6.Text = "5"
        '
        't8
        '
        Me.t8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t8.Location = New System.Drawing.Point(676, 156)
        Me.t8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(72, 20)
        Me.t8.TabIndex = 8
        Me.t8.Text = "5"
        '
        't10
        '
        Me.t10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t10.Location = New System.Drawing.Point(676, 180)
        Me.t10.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t10.Name = "t10"
        Me.t10.Size = New System.Drawing.Size(72, 20)
        Me.t10.TabIndex = 10
        Me.t10.Text = "5"
        '
        't12
        '
        Me.t12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t12.Location = New System.Drawing.Point(676, 204)
        Me.t12.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t12.Name = "t12"
        Me.t12.Size = New System.Drawing.Size(72, 20)
        Me.t12.TabIndex = 12
        Me.t12.Text = "5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(22, 336)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(289, 16)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "{ C } Basic Labour Costing Parameters"
        '
        'b20
        '
        Me.b20.AutoSize = True
        Me.b20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b20.Location = New System.Drawing.Point(452, 364)
        Me.b20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b20.Name = "b20"
        Me.b20.Size = New System.Drawing.Size(206, 13)
        Me.b20.TabIndex = 75
        Me.b20.Text = "20. Un-Skilled Labour (M) Rate"
        '
        't19
        '
        Me.t19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t19.Location = New System.Drawing.Point(293, 361)
        Me.t19.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t19.Name = "t19"
        Me.t19.Size = New System.Drawing.Size(86, 20)
        Me.t19.TabIndex = 19
        Me.t19.Text = "250"
        '
        'b19
        '
        Me.b19.AutoSize = True
        Me.b19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b19.Location = New System.Drawing.Point(22, 364)
        Me.b19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b19.Name = "b19"
        Me.b19.Size = New System.Drawing.Size(198, 13)
        Me.b19.TabIndex = 73
        Me.b19.Text = "19. Skilled Labour Rate / Day"
        '
        't20
        '
        Me.t20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t20.Location = New System.Drawing.Point(676, 361)
        Me.t20.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t20.Name = "t20"
        Me.t20.Size = New System.Drawing.Size(86, 20)
        Me.t20.TabIndex = 20
        Me.t20.Text = "180"
        '
        't21
        '
        Me.t21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t21.Location = New System.Drawing.Point(293, 387)
        Me.t21.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t21.Name = "t21"
        Me.t21.Size = New System.Drawing.Size(86, 20)
        Me.t21.TabIndex = 21
        Me.t21.Text = "150"
        '
        'b21
        '
        Me.b21.AutoSize = True
        Me.b21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b21.Location = New System.Drawing.Point(22, 390)
        Me.b21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b21.Name = "b21"
        Me.b21.Size = New System.Drawing.Size(245, 13)
        Me.b21.TabIndex = 77
        Me.b21.Text = "21. Un-Skilled Labour (F) Rate / Day"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(22, 420)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 16)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "{ D } Basic Material Costing Parameters"
        '
        't23
        '
        Me.t23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t23.Location = New System.Drawing.Point(676, 448)
        Me.t23.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t23.Name = "t23"
        Me.t23.Size = New System.Drawing.Size(86, 20)
        Me.t23.TabIndex = 23
        Me.t23.Text = "600"
        '
        'b23
        '
        Me.b23.AutoSize = True
        Me.b23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b23.Location = New System.Drawing.Point(452, 451)
        Me.b23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b23.Name = "b23"
        Me.b23.Size = New System.Drawing.Size(130, 13)
        Me.b23.TabIndex = 82
        Me.b23.Text = "23. Sand Rate / M3"
        '
        't22
        '
        Me.t22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t22.Location = New System.Drawing.Point(293, 448)
        Me.t22.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t22.Name = "t22"
        Me.t22.Size = New System.Drawing.Size(86, 20)
        Me.t22.TabIndex = 22
        Me.t22.Text = "250"
        '
        'b22
        '
        Me.b22.AutoSize = True
        Me.b22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b22.Location = New System.Drawing.Point(22, 451)
        Me.b22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b22.Name = "b22"
        Me.b22.Size = New System.Drawing.Size(153, 13)
        Me.b22.TabIndex = 80
        Me.b22.Text = "22. Cement Rate / Bag"
        '
        't25
        '
        Me.t25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t25.Location = New System.Drawing.Point(676, 474)
        Me.t25.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t25.Name = "t25"
        Me.t25.Size = New System.Drawing.Size(86, 20)
        Me.t25.TabIndex = 25
        Me.t25.Text = "2.5"
        '
        'b25
        '
        Me.b25.AutoSize = True
        Me.b25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b25.Location = New System.Drawing.Point(452, 477)
        Me.b25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b25.Name = "b25"
        Me.b25.Size = New System.Drawing.Size(134, 13)
        Me.b25.TabIndex = 86
        Me.b25.Text = "25. Brick Rate / No."
        '
        't24
        '
        Me.t24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t24.Location = New System.Drawing.Point(293, 474)
        Me.t24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t24.Name = "t24"
        Me.t24.Size = New System.Drawing.Size(86, 20)
        Me.t24.TabIndex = 24
        Me.t24.Text = "700"
        '
        'b24
        '
        Me.b24.AutoSize = True
        Me.b24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b24.Location = New System.Drawing.Point(22, 477)
        Me.b24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b24.Name = "b24"
        Me.b24.Size = New System.Drawing.Size(166, 13)
        Me.b24.TabIndex = 84
        Me.b24.Text = "24. Aggregate Rate / M3"
        '
        't27
        '
        Me.t27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t27.Location = New System.Drawing.Point(676, 499)
        Me.t27.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t27.Name = "t27"
        Me.t27.Size = New System.Drawing.Size(86, 20)
        Me.t27.TabIndex = 27
        Me.t27.Text = "180"
        '
        'b27
        '
        Me.b27.AutoSize = True
        Me.b27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b27.Location = New System.Drawing.Point(452, 503)
        Me.b27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b27.Name = "b27"
        Me.b27.Size = New System.Drawing.Size(161, 13)
        Me.b27.TabIndex = 90
        Me.b27.Text = "27. Aluminum Rate / Kg"
        '
        't26
        '
        Me.t26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t26.Location = New System.Drawing.Point(293, 500)
        Me.t26.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t26.Name = "t26"
        Me.t26.Size = New System.Drawing.Size(86, 20)
        Me.t26.TabIndex = 26
        Me.t26.Text = "50000"
        '
        'b26
        '
        Me.b26.AutoSize = True
        Me.b26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b26.Location = New System.Drawing.Point(22, 502)
        Me.b26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b26.Name = "b26"
        Me.b26.Size = New System.Drawing.Size(199, 13)
        Me.b26.TabIndex = 88
        Me.b26.Text = "26. Reinforcement Rate / Ton"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(22, 533)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(246, 16)
        Me.Label19.TabIndex = 92
        Me.Label19.Text = "{ E } Equipment Schedule at Site"
        '
        't29
        '
        Me.t29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t29.Location = New System.Drawing.Point(676, 558)
        Me.t29.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t29.Name = "t29"
        Me.t29.Size = New System.Drawing.Size(86, 20)
        Me.t29.TabIndex = 29
        Me.t29.Text = "8"
        '
        'b29
        '
        Me.b29.AutoSize = True
        Me.b29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b29.Location = New System.Drawing.Point(452, 562)
        Me.b29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b29.Name = "b29"
        Me.b29.Size = New System.Drawing.Size(133, 13)
        Me.b29.TabIndex = 95
        Me.b29.Text = "29. No. of Vibrators"
        '
        't28
        '
        Me.t28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t28.Location = New System.Drawing.Point(293, 559)
        Me.t28.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t28.Name = "t28"
        Me.t28.Size = New System.Drawing.Size(86, 20)
        Me.t28.TabIndex = 28
        Me.t28.Text = "3"
        '
        'b28
        '
        Me.b28.AutoSize = True
        Me.b28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b28.Location = New System.Drawing.Point(22, 561)
        Me.b28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b28.Name = "b28"
        Me.b28.Size = New System.Drawing.Size(116, 13)
        Me.b28.TabIndex = 93
        Me.b28.Text = "28. No. of Mixers"
        '
        't31
        '
        Me.t31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t31.Location = New System.Drawing.Point(676, 584)
        Me.t31.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t31.Name = "t31"
        Me.t31.Size = New System.Drawing.Size(86, 20)
        Me.t31.TabIndex = 31
        Me.t31.Text = "4"
        '
        'b31
        '
        Me.b31.AutoSize = True
        Me.b31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b31.Location = New System.Drawing.Point(452, 588)
        Me.b31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b31.Name = "b31"
        Me.b31.Size = New System.Drawing.Size(192, 13)
        Me.b31.TabIndex = 99
        Me.b31.Text = "31. No. of Trucks + Dumpers"
        '
        't30
        '
        Me.t30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t30.Location = New System.Drawing.Point(293, 585)
        Me.t30.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t30.Name = "t30"
        Me.t30.Size = New System.Drawing.Size(86, 20)
        Me.t30.TabIndex = 30
        Me.t30.Text = "3000"
        '
        'b30
        '
        Me.b30.AutoSize = True
        Me.b30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b30.Location = New System.Drawing.Point(22, 587)
        Me.b30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b30.Name = "b30"
        Me.b30.Size = New System.Drawing.Size(137, 13)
        Me.b30.TabIndex = 97
        Me.b30.Text = "30. Shuttering in M2"
        '
        't33
        '
        Me.t33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t33.Location = New System.Drawing.Point(676, 610)
        Me.t33.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t33.Name = "t33"
        Me.t33.Size = New System.Drawing.Size(86, 20)
        Me.t33.TabIndex = 33
        Me.t33.Text = "4"
        '
        'b33
        '
        Me.b33.AutoSize = True
        Me.b33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b33.Location = New System.Drawing.Point(452, 614)
        Me.b33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b33.Name = "b33"
        Me.b33.Size = New System.Drawing.Size(189, 13)
        Me.b33.TabIndex = 103
        Me.b33.Text = "33. No. of Cranes + Winches"
        '
        't32
        '
        Me.t32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t32.Location = New System.Drawing.Point(293, 611)
        Me.t32.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t32.Name = "t32"
        Me.t32.Size = New System.Drawing.Size(86, 20)
        Me.t32.TabIndex = 32
        Me.t32.Text = "6"
        '
        'b32
        '
        Me.b32.AutoSize = True
        Me.b32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b32.Location = New System.Drawing.Point(22, 613)
        Me.b32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b32.Name = "b32"
        Me.b32.Size = New System.Drawing.Size(189, 13)
        Me.b32.TabIndex = 101
        Me.b32.Text = "32. No. of Welding Machines"
        '
        't35
        '
        Me.t35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t35.Location = New System.Drawing.Point(676, 636)
        Me.t35.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t35.Name = "t35"
        Me.t35.Size = New System.Drawing.Size(86, 20)
        Me.t35.TabIndex = 35
        Me.t35.Text = "4"
        '
        'b35
        '
        Me.b35.AutoSize = True
        Me.b35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b35.Location = New System.Drawing.Point(452, 640)
        Me.b35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b35.Name = "b35"
        Me.b35.Size = New System.Drawing.Size(218, 13)
        Me.b35.TabIndex = 107
        Me.b35.Text = "35. No. of Pumps + Compressors"
        '
        't34
        '
        Me.t34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t34.Location = New System.Drawing.Point(293, 637)
        Me.t34.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t34.Name = "t34"
        Me.t34.Size = New System.Drawing.Size(86, 20)
        Me.t34.TabIndex = 34
        Me.t34.Text = "1"
        '
        'b34
        '
        Me.b34.AutoSize = True
        Me.b34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b34.Location = New System.Drawing.Point(22, 639)
        Me.b34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b34.Name = "b34"
        Me.b34.Size = New System.Drawing.Size(208, 13)
        Me.b34.TabIndex = 105
        Me.b34.Text = "34. No. of Shovels / Bulldozers"
        '
        't37
        '
        Me.t37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t37.Location = New System.Drawing.Point(676, 662)
        Me.t37.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t37.Name = "t37"
        Me.t37.Size = New System.Drawing.Size(86, 20)
        Me.t37.TabIndex = 37
        Me.t37.Text = "6"
        '
        'b37
        '
        Me.b37.AutoSize = True
        Me.b37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b37.Location = New System.Drawing.Point(452, 666)
        Me.b37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b37.Name = "b37"
        Me.b37.Size = New System.Drawing.Size(143, 13)
        Me.b37.TabIndex = 111
        Me.b37.Text = "37. No. of Computers"
        '
        't36
        '
        Me.t36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t36.Location = New System.Drawing.Point(293, 663)
        Me.t36.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t36.Name = "t36"
        Me.t36.Size = New System.Drawing.Size(86, 20)
        Me.t36.TabIndex = 36
        Me.t36.Text = "5"
        '
        'b36
        '
        Me.b36.AutoSize = True
        Me.b36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b36.Location = New System.Drawing.Point(22, 665)
        Me.b36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b36.Name = "b36"
        Me.b36.Size = New System.Drawing.Size(201, 13)
        Me.b36.TabIndex = 109
        Me.b36.Text = "36. No. of Testing Equipments"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(22, 694)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(244, 16)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "{ F } Proposed Site Organization"
        '
        't39
        '
        Me.t39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t39.Location = New System.Drawing.Point(676, 718)
        Me.t39.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t39.Name = "t39"
        Me.t39.Size = New System.Drawing.Size(86, 20)
        Me.t39.TabIndex = 39
        Me.t39.Text = "3"
        '
        'b39
        '
        Me.b39.AutoSize = True
        Me.b39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b39.Location = New System.Drawing.Point(452, 722)
        Me.b39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b39.Name = "b39"
        Me.b39.Size = New System.Drawing.Size(211, 13)
        Me.b39.TabIndex = 116
        Me.b39.Text = "39. No. of Junior Site Engineers"
        '
        't38
        '
        Me.t38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t38.Location = New System.Drawing.Point(293, 719)
        Me.t38.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t38.Name = "t38"
        Me.t38.Size = New System.Drawing.Size(86, 20)
        Me.t38.TabIndex = 38
        Me.t38.Text = "1"
        '
        'b38
        '
        Me.b38.AutoSize = True
        Me.b38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b38.Location = New System.Drawing.Point(22, 721)
        Me.b38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b38.Name = "b38"
        Me.b38.Size = New System.Drawing.Size(213, 13)
        Me.b38.TabIndex = 114
        Me.b38.Text = "38. No. of Senior Site Engineers"
        '
        't41
        '
        Me.t41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t41.Location = New System.Drawing.Point(676, 744)
        Me.t41.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t41.Name = "t41"
        Me.t41.Size = New System.Drawing.Size(86, 20)
        Me.t41.TabIndex = 41
        Me.t41.Text = "6"
        '
        'b41
        '
        Me.b41.AutoSize = True
        Me.b41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b41.Location = New System.Drawing.Point(452, 748)
        Me.b41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b41.Name = "b41"
        Me.b41.Size = New System.Drawing.Size(180, 13)
        Me.b41.TabIndex = 120
        Me.b41.Text = "41. No. of Site Supervisors"
        '
        't40
        '
        Me.t40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t40.Location = New System.Drawing.Point(293, 745)
        Me.t40.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t40.Name = "t40"
        Me.t40.Size = New System.Drawing.Size(86, 20)
        Me.t40.TabIndex = 40
        Me.t40.Text = "1"
        '
        'b40
        '
        Me.b40.AutoSize = True
        Me.b40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b40.Location = New System.Drawing.Point(22, 747)
        Me.b40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b40.Name = "b40"
        Me.b40.Size = New System.Drawing.Size(90, 13)
        Me.b40.TabIndex = 118
        Me.b40.Text = "40. No. of QS"
        '
        'b43
        '
        Me.b43.AutoSize = True
        Me.b43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b43.Location = New System.Drawing.Point(452, 774)
        Me.b43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b43.Name = "b43"
        Me.b43.Size = New System.Drawing.Size(196, 13)
        Me.b43.TabIndex = 124
        Me.b43.Text = "43. No. of Security Personnel"
        '
        't42
        '
        Me.t42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t42.Location = New System.Drawing.Point(293, 771)
        Me.t42.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t42.Name = "t42"
        Me.t42.Size = New System.Drawing.Size(86, 20)
        Me.t42.TabIndex = 42
        Me.t42.Text = "3"
        '
        'b42
        '
        Me.b42.AutoSize = True
        Me.b42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b42.Location = New System.Drawing.Point(22, 773)
        Me.b42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b42.Name = "b42"
        Me.b42.Size = New System.Drawing.Size(180, 13)
        Me.b42.TabIndex = 122
        Me.b42.Text = "42. No. of Accounting Staff"
        '
        't43
        '
        Me.t43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t43.Location = New System.Drawing.Point(676, 770)
        Me.t43.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t43.Name = "t43"
        Me.t43.Size = New System.Drawing.Size(86, 20)
        Me.t43.TabIndex = 43
        Me.t43.Text = "6"
        '
        't45
        '
        Me.t45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t45.Location = New System.Drawing.Point(676, 796)
        Me.t45.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t45.Name = "t45"
        Me.t45.Size = New System.Drawing.Size(86, 20)
        Me.t45.TabIndex = 45
        Me.t45.Text = "1"
        '
        'b45
        '
        Me.b45.AutoSize = True
        Me.b45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b45.Location = New System.Drawing.Point(452, 800)
        Me.b45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b45.Name = "b45"
        Me.b45.Size = New System.Drawing.Size(160, 13)
        Me.b45.TabIndex = 128
        Me.b45.Text = "45. No. of Draughtsman"
        '
        't44
        '
        Me.t44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t44.Location = New System.Drawing.Point(293, 797)
        Me.t44.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t44.Name = "t44"
        Me.t44.Size = New System.Drawing.Size(86, 20)
        Me.t44.TabIndex = 44
        Me.t44.Text = "2"
        '
        'b44
        '
        Me.b44.AutoSize = True
        Me.b44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b44.Location = New System.Drawing.Point(22, 799)
        Me.b44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b44.Name = "b44"
        Me.b44.Size = New System.Drawing.Size(165, 13)
        Me.b44.TabIndex = 126
        Me.b44.Text = "44. No. of Store Keepers"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(22, 826)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(369, 16)
        Me.Label39.TabIndex = 130
        Me.Label39.Text = "{ G } Average Schedule of Labour Strength at Site"
        '
        't47
        '
        Me.t47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t47.Location = New System.Drawing.Point(676, 855)
        Me.t47.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t47.Name = "t47"
        Me.t47.Size = New System.Drawing.Size(86, 20)
        Me.t47.TabIndex = 47
        Me.t47.Text = "100"
        '
        'b47
        '
        Me.b47.AutoSize = True
        Me.b47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b47.Location = New System.Drawing.Point(452, 859)
        Me.b47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b47.Name = "b47"
        Me.b47.Size = New System.Drawing.Size(220, 13)
        Me.b47.TabIndex = 133
        Me.b47.Text = "47. No. of Un-Skilled Labours - M"
        '
        't46
        '
        Me.t46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t46.Location = New System.Drawing.Point(293, 856)
        Me.t46.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t46.Name = "t46"
        Me.t46.Size = New System.Drawing.Size(86, 20)
        Me.t46.TabIndex = 46
        Me.t46.Text = "100"
        '
        'b46
        '
        Me.b46.AutoSize = True
        Me.b46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b46.Location = New System.Drawing.Point(22, 858)
        Me.b46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b46.Name = "b46"
        Me.b46.Size = New System.Drawing.Size(173, 13)
        Me.b46.TabIndex = 131
        Me.b46.Text = "46. No. of Skilled Labours"
        '
        'b48
        '
        Me.b48.AutoSize = True
        Me.b48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b48.Location = New System.Drawing.Point(22, 885)
        Me.b48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.b48.Name = "b48"
        Me.b48.Size = New System.Drawing.Size(258, 13)
        Me.b48.TabIndex = 135
        Me.b48.Text = "48. No. of Un-Skilled Labours - Female"
        '
        't48
        '
        Me.t48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t48.Location = New System.Drawing.Point(293, 882)
        Me.t48.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t48.Name = "t48"
        Me.t48.Size = New System.Drawing.Size(86, 20)
        Me.t48.TabIndex = 48
        Me.t48.Text = "100"
        '
        't14
        '
        Me.t14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t14.Location = New System.Drawing.Point(676, 251)
        Me.t14.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.t14.Name = "t14"
        Me.t14.Size = New System.Drawing.Size(86, 20)
        Me.t14.TabIndex = 136
        Me.t14.Text = "June 2000"
        '
        'fname
        '
        Me.fname.AutoSize = True
        Me.fname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fname.ForeColor = System.Drawing.Color.Blue
        Me.fname.Location = New System.Drawing.Point(22, 910)
        Me.fname.Name = "fname"
        Me.fname.Size = New System.Drawing.Size(80, 13)
        Me.fname.TabIndex = 137
        Me.fname.Text = "File Name :"
        '
        'fdate
        '
        Me.fdate.AutoSize = True
        Me.fdate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fdate.ForeColor = System.Drawing.Color.Blue
        Me.fdate.Location = New System.Drawing.Point(22, 927)
        Me.fdate.Name = "fdate"
        Me.fdate.Size = New System.Drawing.Size(45, 13)
        Me.fdate.TabIndex = 138
        Me.fdate.Text = "Date :"
        '
        'bidder
        '
        Me.bidder.AutoSize = True
        Me.bidder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bidder.ForeColor = System.Drawing.Color.Blue
        Me.bidder.Location = New System.Drawing.Point(22, 945)
        Me.bidder.Name = "bidder"
        Me.bidder.Size = New System.Drawing.Size(49, 13)
        Me.bidder.TabIndex = 139
        Me.bidder.Text = "bidder"
        '
        'rating
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(780, 975)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(782, 578)
        Me.Controls.Add(Me.bidder)
        Me.Controls.Add(Me.fdate)
        Me.Controls.Add(Me.fname)
        Me.Controls.Add(Me.t14)
        Me.Controls.Add(Me.t48)
        Me.Controls.Add(Me.b48)
        Me.Controls.Add(Me.t47)
        Me.Controls.Add(Me.b47)
        Me.Controls.Add(Me.t46)
        Me.Controls.Add(Me.b46)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.t45)
        Me.Controls.Add(Me.b45)
        Me.Controls.Add(Me.t44)
        Me.Controls.Add(Me.b44)
        Me.Controls.Add(Me.t43)
        Me.Controls.Add(Me.b43)
        Me.Controls.Add(Me.t42)
        Me.Controls.Add(Me.b42)
        Me.Controls.Add(Me.t41)
        Me.Controls.Add(Me.b41)
        Me.Controls.Add(Me.t40)
        Me.Controls.Add(Me.b40)
        Me.Controls.Add(Me.t39)
        Me.Controls.Add(Me.b39)
        Me.Controls.Add(Me.t38)
        Me.Controls.Add(Me.b38)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.t37)
        Me.Controls.Add(Me.b37)
        Me.Controls.Add(Me.t36)
        Me.Controls.Add(Me.b36)
        Me.Controls.Add(Me.t35)
        Me.Controls.Add(Me.b35)
        Me.Controls.Add(Me.t34)
        Me.Controls.Add(Me.b34)
        Me.Controls.Add(Me.t33)
        Me.Controls.Add(Me.b33)
        Me.Controls.Add(Me.t32)
        Me.Controls.Add(Me.b32)
        Me.Controls.Add(Me.t31)
        Me.Controls.Add(Me.b31)
        Me.Controls.Add(Me.t30)
        Me.Controls.Add(Me.b30)
        Me.Controls.Add(Me.t29)
        Me.Controls.Add(Me.b29)
        Me.Controls.Add(Me.t28)
        Me.Controls.Add(Me.b28)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.t27)
        Me.Controls.Add(Me.b27)
        Me.Controls.Add(Me.t26)
        Me.Controls.Add(Me.b26)
        Me.Controls.Add(Me.t25)
        Me.Controls.Add(Me.b25)
        Me.Controls.Add(Me.t24)
        Me.Controls.Add(Me.b24)
        Me.Controls.Add(Me.t23)
        Me.Controls.Add(Me.b23)
        Me.Controls.Add(Me.t22)
        Me.Controls.Add(Me.b22)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.t21)
        Me.Controls.Add(Me.b21)
        Me.Controls.Add(Me.t20)
        Me.Controls.Add(Me.b20)
        Me.Controls.Add(Me.t19)
        Me.Controls.Add(Me.b19)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.t12)
        Me.Controls.Add(Me.t10)
        Me.Controls.Add(Me.t8)
        Me.Controls.Add(Me.t6)
        Me.Controls.Add(Me.t4)
        Me.Controls.Add(Me.t2)
        Me.Controls.Add(Me.t11)
        Me.Controls.Add(Me.t9)
        Me.Controls.Add(Me.t7)
        Me.Controls.Add(Me.t5)
        Me.Controls.Add(Me.t3)
        Me.Controls.Add(Me.t1)
        Me.Controls.Add(Me.t18)
        Me.Controls.Add(Me.b18)
        Me.Controls.Add(Me.t17)
        Me.Controls.Add(Me.b17)
        Me.Controls.Add(Me.t16)
        Me.Controls.Add(Me.b16)
        Me.Controls.Add(Me.t15)
        Me.Controls.Add(Me.b15)
        Me.Controls.Add(Me.b14)
        Me.Controls.Add(Me.t13)
        Me.Controls.Add(Me.b13)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b12)
        Me.Controls.Add(Me.b11)
        Me.Controls.Add(Me.b10)
        Me.Controls.Add(Me.b9)
        Me.Controls.Add(Me.b8)
        Me.Controls.Add(Me.b7)
        Me.Controls.Add(Me.b6)
        Me.Controls.Add(Me.b5)
        Me.Controls.Add(Me.b4)
        Me.Controls.Add(Me.b3)
        Me.Controls.Add(Me.b2)
        Me.Controls.Add(Me.b1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.exitx)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "rating"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "settings_default"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents exitx As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents b1 As System.Windows.Forms.Label
    Friend WithEvents b2 As System.Windows.Forms.Label
    Friend WithEvents b3 As System.Windows.Forms.Label
    Friend WithEvents b4 As System.Windows.Forms.Label
    Friend WithEvents b5 As System.Windows.Forms.Label
    Friend WithEvents b6 As System.Windows.Forms.Label
    Friend WithEvents b7 As System.Windows.Forms.Label
    Friend WithEvents b8 As System.Windows.Forms.Label
    Friend WithEvents b9 As System.Windows.Forms.Label
    Friend WithEvents b10 As System.Windows.Forms.Label
    Friend WithEvents b11 As System.Windows.Forms.Label
    Friend WithEvents b12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b13 As System.Windows.Forms.Label
    Friend WithEvents t13 As System.Windows.Forms.TextBox
    Friend WithEvents b14 As System.Windows.Forms.Label
    Friend WithEvents t15 As System.Windows.Forms.TextBox
    Friend WithEvents b15 As System.Windows.Forms.Label
    Friend WithEvents t16 As System.Windows.Forms.TextBox
    Friend WithEvents b16 As System.Windows.Forms.Label
    Friend WithEvents b18 As System.Windows.Forms.Label
    Friend WithEvents t17 As System.Windows.Forms.TextBox
    Friend WithEvents b17 As System.Windows.Forms.Label
    Friend WithEvents t18 As System.Windows.Forms.ComboBox
    Friend WithEvents t1 As System.Windows.Forms.TextBox
    Friend WithEvents t3 As System.Windows.Forms.TextBox
    Friend WithEvents t5 As System.Windows.Forms.TextBox
    Friend WithEvents t7 As System.Windows.Forms.TextBox
    Friend WithEvents t9 As System.Windows.Forms.TextBox
    Friend WithEvents t11 As System.Windows.Forms.TextBox
    Friend WithEvents t2 As System.Windows.Forms.TextBox
    Friend WithEvents t4 As System.Windows.Forms.TextBox
    Friend WithEvents t6 As System.Windows.Forms.TextBox
    Friend WithEvents t8 As System.Windows.Forms.TextBox
    Friend WithEvents t10 As System.Windows.Forms.TextBox
    Friend WithEvents t12 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents b20 As System.Windows.Forms.Label
    Friend WithEvents t19 As System.Windows.Forms.TextBox
    Friend WithEvents b19 As System.Windows.Forms.Label
    Friend WithEvents t20 As System.Windows.Forms.TextBox
    Friend WithEvents t21 As System.Windows.Forms.TextBox
    Friend WithEvents b21 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents t23 As System.Windows.Forms.TextBox
    Friend WithEvents b23 As System.Windows.Forms.Label
    Friend WithEvents t22 As System.Windows.Forms.TextBox
    Friend WithEvents b22 As System.Windows.Forms.Label
    Friend WithEvents t25 As System.Windows.Forms.TextBox
    Friend WithEvents b25 As System.Windows.Forms.Label
    Friend WithEvents t24 As System.Windows.Forms.TextBox
    Friend WithEvents b24 As System.Windows.Forms.Label
    Friend WithEvents t27 As System.Windows.Forms.TextBox
    Friend WithEvents b27 As System.Windows.Forms.Label
    Friend WithEvents t26 As System.Windows.Forms.TextBox
    Friend WithEvents b26 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents t29 As System.Windows.Forms.TextBox
    Friend WithEvents b29 As System.Windows.Forms.Label
    Friend WithEvents t28 As System.Windows.Forms.TextBox
    Friend WithEvents b28 As System.Windows.Forms.Label
    Friend WithEvents t31 As System.Windows.Forms.TextBox
    Friend WithEvents b31 As System.Windows.Forms.Label
    Friend WithEvents t30 As System.Windows.Forms.TextBox
    Friend WithEvents b30 As System.Windows.Forms.Label
    Friend WithEvents t33 As System.Windows.Forms.TextBox
    Friend WithEvents b33 As System.Windows.Forms.Label
    Friend WithEvents t32 As System.Windows.Forms.TextBox
    Friend WithEvents b32 As System.Windows.Forms.Label
    Friend WithEvents t35 As System.Windows.Forms.TextBox
    Friend WithEvents b35 As System.Windows.Forms.Label
    Friend WithEvents t34 As System.Windows.Forms.TextBox
    Friend WithEvents b34 As System.Windows.Forms.Label
    Friend WithEvents t37 As System.Windows.Forms.TextBox
    Friend WithEvents b37 As System.Windows.Forms.Label
    Friend WithEvents t36 As System.Windows.Forms.TextBox
    Friend WithEvents b36 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents t39 As System.Windows.Forms.TextBox
    Friend WithEvents b39 As System.Windows.Forms.Label
    Friend WithEvents t38 As System.Windows.Forms.TextBox
    Friend WithEvents b38 As System.Windows.Forms.Label
    Friend WithEvents t41 As System.Windows.Forms.TextBox
    Friend WithEvents b41 As System.Windows.Forms.Label
    Friend WithEvents t40 As System.Windows.Forms.TextBox
    Friend WithEvents b40 As System.Windows.Forms.Label
    Friend WithEvents b43 As System.Windows.Forms.Label
    Friend WithEvents t42 As System.Windows.Forms.TextBox
    Friend WithEvents b42 As System.Windows.Forms.Label
    Friend WithEvents t43 As System.Windows.Forms.TextBox
    Friend WithEvents t45 As System.Windows.Forms.TextBox
    Friend WithEvents b45 As System.Windows.Forms.Label
    Friend WithEvents t44 As System.Windows.Forms.TextBox
    Friend WithEvents b44 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents t47 As System.Windows.Forms.TextBox
    Friend WithEvents b47 As System.Windows.Forms.Label
    Friend WithEvents t46 As System.Windows.Forms.TextBox
    Friend WithEvents b46 As System.Windows.Forms.Label
    Friend WithEvents b48 As System.Windows.Forms.Label
    Friend WithEvents t48 As System.Windows.Forms.TextBox
    Friend WithEvents t14 As System.Windows.Forms.TextBox
    Friend WithEvents fname As System.Windows.Forms.Label
    Friend WithEvents fdate As System.Windows.Forms.Label
    Friend WithEvents bidder As System.Windows.Forms.Label
End Class
