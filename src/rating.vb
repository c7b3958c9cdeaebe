' Shows one saved record of rating values for a bidder. The values are read from a delimited text
' file whose name is built from file_name and counter. Load sets the header labels, builds the
' path and gives up on a missing or empty file. It then parses the file into the fifty q fields
' and copies them into the text boxes. The shared values file_name, axd, counter and delimiters
' must be set before the form loads.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Public Class rating
    ''' <summary>
    ''' These fields hold the fields of the record being read. The read loop overwrites them on
    ''' every record, so after Load only the last record's values remain.
    ''' </summary>
    Dim q1, q2, q3, q4, q5, q6, q7, q8, q9, q10 As String
    Dim q11, q12, q13, q14, q15, q16, q17, q18, q19, q20 As String
    Dim q21, q22, q23, q24, q25, q26, q27, q28, q29, q30 As String
    Dim q31, q32, q33, q34, q35, q36, q37, q38, q39, q40 As String
    Dim q41, q42, q43, q44, q45, q46, q47, q48, q49, q50 As String
    Dim fxz As String

    ''' <summary>
    ''' Closes and disposes the form, then makes R_Menu_Item visible again. Load posts this same
    ''' handler when it has to give up.
    ''' </summary>
    Private Sub exitx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitx.Click
        Me.Close()
        Me.Dispose()
        R_Menu_Item.Visible = True

    End Sub


    Private Sub rating_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fname.Text = "File Name : " & file_name
        fdate.Text = "Date : " & Format(Date.Today, "dd MMMM yyyy")
        bidder.Text = "Bidder : " & axd


        ' Drops the last four characters of file_name and appends "._" plus counter, so
        ' "tender.dat" with counter 3 gives "tender._3". file_name must be at least four
        ' characters long, or Left receives a negative length.
        aa = Len(file_name)
        aa = aa - 4
        ax = Microsoft.VisualBasic.Left(file_name, aa)

        fxz = ax & "._" & Trim(counter.ToString)

        ' Each early exit leaves through the Exit button once the form is shown: disposing the form
        ' inside Load would make ShowDialog throw, and Exit shows the bidder list again.
        If File.Exists(fxz) = False Then
            MsgBox("File not Found" & fxz)
            Me.BeginInvoke(New EventHandler(AddressOf exitx_Click), Me, EventArgs.Empty)
            Exit Sub
        End If


        ' A zero-length file passes the existence check but holds no records, so it is rejected
        ' here in the same way.
        Dim fxm As New System.IO.FileInfo(fxz)
        Dim dy As Single
        dy = fxm.Length
        If dy <= 0 Then
            MsgBox("No Records Found in File " & fxz, MsgBoxStyle.OkOnly, "File Error")
            Me.BeginInvoke(New EventHandler(AddressOf exitx_Click), Me, EventArgs.Empty)

            Exit Sub
        End If


        parser = My.Computer.FileSystem.OpenTextFieldParser(fxz)
        parser.Delimiters = delimiters
        ' Each record must carry at least fifty fields. A shorter record raises an index error at
        ' its first missing position.
        Do Until parser.EndOfData
            Data = parser.ReadFields()
            q1 = Data(0)
            q2 = Data(1)
            q3 = Data(2)
            q4 = Data(3)
            q5 = Data(4)
            q6 = Data(5)
            q7 = Data(6)
            q8 = Data(7)
            q9 = Data(8)
            q10 = Data(9)
            q11 = Data(10)
            q12 = Data(11)
            q13 = Data(12)
            q14 = Data(13)
            q15 = Data(14)
            q16 = Data(15)
            q17 = Data(16)
            q18 = Data(17)
            q19 = Data(18)
            q20 = Data(19)
            q21 = Data(20)
            q22 = Data(21)
            q23 = Data(22)
            q24 = Data(23)
            q25 = Data(24)
            q26 = Data(25)
            q27 = Data(26)
            q28 = Data(27)
            q29 = Data(28)
            q30 = Data(29)
            q31 = Data(30)
            q32 = Data(31)
            q33 = Data(32)
            q34 = Data(33)
            q35 = Data(34)
            q36 = Data(35)
            q37 = Data(36)
            q38 = Data(37)
            q39 = Data(38)
            q40 = Data(39)
            q41 = Data(40)
            q42 = Data(41)
            q43 = Data(42)
            q44 = Data(43)
            q45 = Data(44)
            q46 = Data(45)
            q47 = Data(46)
            q48 = Data(47)
            q49 = Data(48)
            q50 = Data(49)
        Loop

        ' Closing the parser releases the file before the values are shown.
        parser.Close()
        parser = Nothing


        ' Fields one to forty-eight of the last record fill boxes t1 to t48.
        t1.Text = q1
        t2.Text = q2
        t3.Text = q3
        t4.Text = q4
        t5.Text = q5
        t6.Text = q6
        t7.Text = q7
        t8.Text = q8
        t9.Text = q9
        t10.Text = q10

        t11.Text = q11
        t12.Text = q12
        t13.Text = q13
        t14.Text = q14
        t15.Text = q15
        t16.Text = q16
        t17.Text = q17
        t18.Text = q18
        t19.Text = q19
        t20.Text = q20

        t21.Text = q21
        t22.Text = q22
        t23.Text = q23
        t24.Text = q24
        t25.Text = q25
        t26.Text = q26
        t27.Text = q27
        t28.Text = q28
        t29.Text = q29
        t30.Text = q30


        t31.Text = q31
        t32.Text = q32
        t33.Text = q33
        t34.Text = q34
        t35.Text = q35
        t36.Text = q36
        t37.Text = q37
        t38.Text = q38
        t39.Text = q39
        t40.Text = q40

        t41.Text = q41
        t42.Text = q42
        t43.Text = q43
        t44.Text = q44
        t45.Text = q45
        t46.Text = q46
        t47.Text = q47
        t48.Text = q48


    End Sub

    ''' <summary>
    ''' Shows fixed guidance on rating marks in one message box, with each note on its own line,
    ''' then returns focus to the rating form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim msg1, msg2, msg3 As String
        Dim msg4, msg5, msg6 As String
        Dim msg7 As String
        msg1 = "* Total Rating Marks given to a shall not > 100.0" & vbCrLf
        msg2 = "* A Healthy Financial Parameters reflect Financial" & vbCrLf
        msg3 = "  Capability & Competence of its Top Management." & vbCrLf

        msg4 = "* Basic Labour & Material Rates are helpful in" & vbCrLf
        msg5 = "  Rate Analysis & in deciding Day Works Rate." & vbCrLf
        msg6 = "* Equipment Schedule, Supervisory & Labour Strength" & vbCrLf
        msg7 = "  at site Reflects Commitment to Schedule & QA / QC." & vbCrLf

        MsgBox(msg1 & msg2 & msg3 & msg4 & msg5 & msg6 & msg7, MsgBoxStyle.OkOnly, "Please Note:")
        Me.Focus()

    End Sub

End Class
