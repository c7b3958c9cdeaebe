' Builds two plain-text bid reports in the shared string axb from comma-separated files. Each file
' name comes from file_name with its last three characters dropped and a suffix added.
' report_rating reads project details from file_name, then reads one file per bidder ("_1", "_2",
' ...) and lists 49 parameters across all bidders, ending with a bidder-name key from the "00X"
' file. report_each_Bidder reads the section list from the "sec" file and totals
' quantity-times-rate costs from one file per section for the bidder chosen by counter. file_name,
' and counter or axd, must be set before each call, and the caller reads the result from axb.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.AccessControl

Module Module8
    Dim parser As TextFieldParser
    Dim parser1 As TextFieldParser
    Dim parser2 As TextFieldParser
    Dim sw As System.IO.StreamWriter
    Dim sw1 As System.IO.StreamWriter

    Dim Data(), fxz, axa, k1, k2, tit, b1, b2, b3, b4, b5, b6, b7, b8, b9, b10, b11, b12, b13, b14, b15, b16, b17, b18, b19, b20, b21, b22, b23, b24, b25, b26, b27, b28, b29, b30, b31, b32, b33, b34, b35, b36, b37, b38, b39, b40, b41, b42, b43, b44, b45, b46, b47, b48, b49, b50 As String
    ''' <summary>
    ''' Holds the 49 parameter labels at indexes 1 to 49, so the label at index i belongs to column
    ''' i-1 of each bidder file.
    ''' </summary>
    Dim b() As String
    Dim delimiters As String() = New String() {","}

    Public Sub report_rating()
        ' Sizing to 50 makes indexes 1 to 50 valid; index 0 is never read here.
        ReDim Preserve b(50)
        b(1) = "ISO 9000 Certification/Implementation"
        b(2) = "Technical Capability"
        b(3) = "Financial Capability"
        b(4) = "Managerial Competence"
        b(5) = "Commitment to Schedule"
        b(6) = "After sales Service"
        b(7) = "Market Info"
        b(8) = "Past Relationship with Company"
        b(9) = "Credit Terms"
        b(10) = "Previous Experience of Similar Job"
        b(11) = "Employee training"
        b(12) = "Disposition to suggestions"
        b(13) = "Business Registration / License No."
        b(14) = "Date of Registration"
        b(15) = "Tax paid in Last Financial Year"
        b(16) = "Average Turnover of Last 3 Years"
        b(17) = "Average Net Profit of Last 3 Years"
        b(18) = "I. T. clearance certificate Submitted"
        b(19) = "Skilled Labour Rate / Day"
        b(20) = "Un-Skilled Labour (M) Rate / Day"
        b(21) = "Un-Skilled Labour (F) Rate / Day"
        b(22) = "Cement Rate / Bag"
        b(23) = "Sand Rate / M3"
        b(24) = "Aggregate Rate / M3"
        b(25) = "Brick Rate / No."
        b(26) = "Reinforcement Rate / Ton"
        b(27) = "Aluminum Rate / Kg"
        b(28) = "No. of Mixers"
        b(29) = "No. of Vibrators"
        b(30) = "Shuttering in M2"
        b(31) = "No. of Trucks + Dumpers"
        b(32) = "No. of Welding Machines"
        b(33) = "No. of Cranes + Winches"
        b(34) = "No. of Shovels / Bulldozers"
        b(35) = "No. of Pumps + Compressors"
        b(36) = "No. of Testing Equipments"
        b(37) = "No. of Computers"
        b(38) = "No. of Senior Site Engineers"
        b(39) = "No. of Junior Site Engineers"
        b(40) = "No. of QS"
        b(41) = "No. of Site Supervisors"
        b(42) = "No. of Accounting Staff"
        b(43) = "No. of Security Personnel"
        b(44) = "No. of Store Keepers"
        b(45) = "No. of Draughtsman"
        b(46) = "No. of Skilled Labours"
        b(47) = "No. of Un-Skilled Labours - Male"
        b(48) = "No. of Un-Skilled Labours - Female"
        b(49) = "Rating"
        b(50) = ""

        ' axb is cleared first because the whole report is built by appending to it.
        axb = "" : tit = ""
        Dim gg As String
        gg = " Comparison of Bidders Rating and other Relevant Parameters" & vbCrLf
        Dim gg1 As String
        gg1 = " -------------------------------------------------------------------------------------" & vbCrLf
        ' Each row overwrites a1 to a18, so only the last row of the project file reaches the
        ' report, and a row with fewer than 18 fields throws.
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0) : a2 = Data(1) : a3 = Data(2) : a4 = Data(3) : a5 = Data(4) : a6 = Data(5) : a7 = Data(6) : a8 = Data(7)
            a9 = Data(8) : a10 = Data(9) : a11 = Data(10) : a12 = Data(11) : a13 = Data(12) : a14 = Data(13) : a15 = Data(14) : a16 = Data(15)
            a17 = Data(16) : a18 = Data(17)
        End While
        parser.Close()
        parser = Nothing
        Dim startdt, lastdt As Date
        ' The dates are read as month/day/year in any culture, and other text throws. They are
        ' then rebuilt as day/month/year without zero padding.
        startdt = Date.Parse(a9, Globalization.CultureInfo.InvariantCulture) : lastdt = Date.Parse(a10, Globalization.CultureInfo.InvariantCulture)
        a9 = startdt.Day.ToString() + "/" + startdt.Month.ToString() + "/" + startdt.Year.ToString()
        a10 = lastdt.Day.ToString() + "/" + lastdt.Month.ToString() + "/" + lastdt.Year.ToString()
        tit = tit + " File Name : " & file_name & vbCrLf
        tit = tit + " Date : " & Format(Date.Today, "dd MMMM yyyy") & vbCrLf & vbCrLf
        tit = tit + " Organization : " & a1 & vbCrLf
        tit = tit + " Nature of Work (1) : " & a2 & vbCrLf
        tit = tit + " Nature of Work (2) : " & a3 & vbCrLf
        tit = tit + " Nature of Work (3) : " & a4 & vbCrLf
        tit = tit + " Nature of Work (4) : " & a5 & vbCrLf
        tit = tit + " Project No. : " & a6 & vbCrLf
        tit = tit + " Building ID : " & a7 & vbCrLf
        tit = tit + " Total Builtup Area of Building in sft : " & a8 & vbCrLf
        tit = tit + " Commencement Date : " & a9 & vbCrLf
        tit = tit + " Expected Completion Date : " & a10 & vbCrLf
        tit = tit + " Expected Cost : " & a11 & vbCrLf
        tit = tit + " Expected Cost in Rs/sft : " & a12 & vbCrLf
        tit = tit + " Person Responsible : " & a13 & vbCrLf
        tit = tit + " Designation : " & a14 & vbCrLf
        tit = tit + " Consultants Name : " & a15 & vbCrLf
        tit = tit + " Consultants Representative : " & a16 & vbCrLf + vbCrLf
        ' The heading and rule are put in front of the project details gathered above.
        tit = gg & gg1 + vbCrLf & tit
        ' i selects the parameter in the outer loop and count3 the bidder in the inner one, so
        ' output is grouped by parameter with one line per bidder.
        i = 1
        Dim count3 As Integer
        Dim kms, hdr As String
        Dim a2a, a9a, a10a, a18a, a23a, a29a, a30a, a31a, a32a, a33a, a11a, a12a, a13a, a14a, a15a, a16a, a17a, a18ab, a19a, a20a, a21a, a22a, a23aa, a24a, a25a, a25ab, a26a, a27a, a28a, a29ab, a30ab, a31ab, a32ab, a33ab, a34ab, a35ab, a36ab, a37ab, a38ab, a39ab, a40ab, a41ab, a42ab, a43ab, a44ab, a45ab, a46ab, a47ab, a48ab, a49ab As String
        Do
            ' The 18th project field gives the bidder count. For example, "3" runs bidders 1 to 3,
            ' while text with no leading number gives 0, so no bidder lines are written although i
            ' still runs to 49.
            For count3 = 1 To Val(a18)
                ' For example, file_name "job.bid" is cut to "job." and becomes "job._2" for
                ' bidder 2.
                kms = "" : aa = Len(file_name) : aa = aa - 3 : ax = Left(file_name, aa)
                kms = ax & "_" & count3.ToString()
                ' A missing bidder file ends the method at once, leaving axb with only the lines
                ' built so far and no title or name key.
                If System.IO.File.Exists(kms) = False Then
                    MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, kms)
                    Exit Sub
                End If
                ' The bidder file is reopened for every parameter, so n bidders mean 49 times n
                ' opens.
                parser = My.Computer.FileSystem.OpenTextFieldParser(kms)
                parser.Delimiters = delimiters
                ' Only the first row counts because Exit While leaves after it. That row needs at
                ' least 50 fields, since Data(49) is read, or an IndexOutOfRangeException is
                ' thrown.
                While Not parser.EndOfData
                    Data = parser.ReadFields()
                    a2a = Data(0) : a9a = Data(1) : a10a = Data(2)
                    a18a = Data(3) : a23a = Data(4)
                    a29a = Data(5) : a30a = Data(6) : a31a = Data(7) : a32a = Data(8) : a33a = Data(9)
                    a11a = Data(10) : a12a = Data(11) : a13a = Data(12) : a14a = Data(13) : a15a = Data(14) : a16a = Data(15) : a17a = Data(16) : a18ab = Data(17)
                    a19a = Data(18) : a20a = Data(19) : a21a = Data(20) : a22a = Data(21) : a23aa = Data(22) : a24a = Data(23) : a25a = Data(24) : a25ab = Data(25) : a26a = Data(26) : a27a = Data(27) : a28a = Data(28)
                    a29ab = Data(29) : a30ab = Data(30) : a31ab = Data(31) : a32ab = Data(32) : a33ab = Data(33) : a34ab = Data(34) : a35ab = Data(35) : a36ab = Data(36) : a37ab = Data(37) : a38ab = Data(38) : a39ab = Data(39)
                    a40ab = Data(40) : a41ab = Data(41) : a42ab = Data(42) : a43ab = Data(43) : a44ab = Data(44) : a45ab = Data(45) : a46ab = Data(46) : a47ab = Data(47) : a48ab = Data(48) : a49ab = Data(49)
                    hdr = ""
                    ' Headings are added only for bidder 1, so each group title appears once, just
                    ' before the first line of the parameters starting at 1, 13, 19, 22, 28, 38
                    ' and 49.
                    If i = 1 And count3 = 1 Then hdr = " Bidders Rating Parameters" & vbCrLf & vbCrLf
                    If i = 13 And count3 = 1 Then hdr = vbCrLf & " Bidders Financial Parameters" & vbCrLf & vbCrLf
                    If i = 19 And count3 = 1 Then hdr = vbCrLf & " Bidders Basic Labour Costing Parameters" & vbCrLf & vbCrLf
                    If i = 22 And count3 = 1 Then hdr = vbCrLf & " Bidders Basic Material Costing Parameters" & vbCrLf & vbCrLf
                    If i = 28 And count3 = 1 Then hdr = vbCrLf & " Bidders Equipment Schedule at Site" & vbCrLf & vbCrLf
                    If i = 38 And count3 = 1 Then hdr = vbCrLf & " Bidders Proposed Site Organization" & vbCrLf & vbCrLf
                    If i = 49 And count3 = 1 Then hdr = vbCrLf & " Bidders Rating :" & vbCrLf & vbCrLf

                    ' Data(i - 1) pairs label b(i) with its zero-based column. For example, i = 2,
                    ' "Technical Capability", takes Data(1).
                    axb = axb + hdr + " < Bidder No " + count3.ToString + " > " + b(i) + " : " + Data(i - 1) + vbCrLf
                    Exit While
                End While
                parser.Close()
                parser = Nothing
            Next count3
            i = i + 1
        Loop While i <= 49


        Dim count4 As Integer
        Dim fxz1, fxz As String
        fxz = ""
        ' The key file is named like the bidder files but with "00X" in place of the last three
        ' characters. Each row maps a bidder number in field 0 to a name in field 1.
        count4 = Len(file_name) : count4 = count4 - 3 : fxz1 = Left(file_name, count4)
        fxz1 = fxz1 + "00X"
        parser3 = My.Computer.FileSystem.OpenTextFieldParser(fxz1)
        parser3.Delimiters = delimiters
        While Not parser3.EndOfData
            Data = parser3.ReadFields()
            k1 = Data(0) : k2 = Data(1)
            fxz = fxz + "Bidder no. " & k1 & " is " & k2 & vbCrLf
        End While
        parser3.Close()
        parser3 = Nothing
        ' The final order is title, parameter lines, a closing rule, then the bidder-name key.
        axb = tit & axb & gg1 & vbCrLf & fxz
    End Sub
End Module

Module Module9
    Dim parser As TextFieldParser
    Dim parser1 As TextFieldParser
    Dim parser2 As TextFieldParser
    Dim Data(), fxz, axa, k1, k2 As String
    ''' <summary>
    ''' ccc is one row's cost, tc the running total of the current section and tcost the total over
    ''' all reported sections.
    ''' </summary>
    Dim ccc, tcost, tc As Double
    Dim s1() As Double
    Dim g1 As Integer
    Dim g2, p1, p2, tit As String
    Dim delimiters As String() = New String() {","}

    Public Sub report_each_Bidder()
        ' Both accumulators are reset because the module keeps them between calls.
        axb = "" : tcost = 0 : tit = "" : Dim sword, sword1 As String
        ' axd supplies the bidder number shown in the heading.
        sword = " Sectional & Total Cost of Bidder No. " + axd + vbCrLf
        sword1 = " -------------------------------------------------------------------------------------" & vbCrLf
        tit = sword & sword1 & vbCrLf
        tit = tit + " File Name : " & file_name & vbCrLf
        tit = tit + " Date : " & Format(Date.Today, "dd MMMM yyyy") & vbCrLf & vbCrLf
        Dim secf As String
        aa = Len(file_name) : aa = aa - 3 : ax = Left(file_name, aa)
        ' The section list file has one row per section, with the code in field 0 and the name in
        ' field 1.
        secf = ax & "sec" : p1 = "" : p2 = ""
        parser = My.Computer.FileSystem.OpenTextFieldParser(secf)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            p1 = Data(0) : p2 = Data(1)
            aa = Len(file_name) : aa = aa - 3 : ax = Left(file_name, aa)
            ' The section code and bidder number are appended to the cut name. For example, "job."
            ' with section "A" and counter 2 gives "job.A2".
            fxz = ax + p1 + Trim(counter.ToString())
            ' A missing section file closes the outer parser and stops, leaving axb with earlier
            ' section lines but no title or grand total.
            If System.IO.File.Exists(fxz) = False Then
                MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, fxz)
                parser.Close()
                Exit Sub
            End If
            ccc = 0 : tc = 0
            parser1 = My.Computer.FileSystem.OpenTextFieldParser(fxz)
            parser1.Delimiters = delimiters
            While Not parser1.EndOfData
                Data = parser1.ReadFields()
                ' Every row of a section file must have at least 20 fields, or indexing throws.
                a1 = Data(0) : a2 = Data(1) : a3 = Data(2) : a4 = Data(3) : a5 = Data(4) : a6 = Data(5) : a7 = Data(6) : a8 = Data(7) : a9 = Data(8) : a10 = Data(9)
                a11 = Data(10) : a12 = Data(11) : a13 = Data(12) : a14 = Data(13) : a15 = Data(14) : a16 = Data(15) : a17 = Data(16) : a18 = Data(17) : a19 = Data(18) : a20 = Data(19)
                ' Each row's cost is Val(a4) times Val(a5), rounded to 2 places before it is
                ' added. For example, "12.5" and "3" give 37.5, and non-numeric text counts as 0.
                ' Rounding each row can make the sum differ slightly from rounding the raw total.
                ccc = Math.Round(Val(a4) * Val(a5), 2)
                tc = tc + ccc
            End While
            parser1.Close()
            parser1 = Nothing
            ' Sections totalling zero or less get no line and add nothing to the bid total.
            If tc > 0 Then
                Dim axefv As String
                axefv = " Total Cost of Section " + p1 + " : " + p2 + " = " + Math.Round(tc, 2).ToString()
                axb = axb + axefv + vbCrLf & vbCrLf
                tcost = tcost + tc
            End If
        End While
        parser.Close()
        parser = Nothing
        Dim jkl As String
        jkl = " Total Cost of BID = " + Math.Round(tcost, 2).ToString() + vbCrLf & vbCrLf
        ' The title goes in front only after every section is read, and the grand total goes last.
        axb = tit & axb & jkl
    End Sub

End Module
