' Builds the cost report for the open tender as text in the shared axb. report_default takes the
' header fields from the last row of file_name. It then walks the section list in the matching
' "sec" file, opening each section's item file to total quantity times rate. Finally it appends
' per-section and grand totals, a comparison with the expected estimated cost, and a cost per
' square foot. The private parser, Data and delimiters hide Module1's same-named fields, while a1
' to a20, aa, ax, fxy and axb are shared.
Imports System.IO
Module Module3

    Private parser As FileIO.TextFieldParser
    Private parser1 As FileIO.TextFieldParser
    Private sw As System.IO.StreamWriter  'output file
    Private sw1 As System.IO.StreamWriter  'output file fo reporting
    Private Data() As String
    Private axm As String
    Private delimiters() As String = {","}
    Private ec As String
    Private area As String
    Private tcost As Double
    Private ccc As Double
    Private tc As Double
    Private tit As String
    Public Sub report_default()
        tit = ""
        Dim axbx As String
        axbx = " Sectional and Total Cost of Standard Tender" & vbCrLf
        Dim adx As String
        Dim bdx As String
        Dim xdx As Single
        Dim adate As Date
        Dim bdate As Date
        Dim yx As String
        Dim addx As Single
        Dim dash, smm As String
        Dim adash As String
        Dim xxm As String
        xxm = " -------------------------------------------------------------" & vbCrLf
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters
        ' Only the last row survives the loop, so the header comes from the final row, and every
        ' row needs at least 18 fields.
        Do While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            a3 = Data(2)
            a4 = Data(3)
            a5 = Data(4)
            a6 = Data(5)
            a7 = Data(6)
            a8 = Data(7)
            a9 = Data(8)
            a10 = Data(9)
            a11 = Data(10)
            a12 = Data(11)
            a13 = Data(12)
            a14 = Data(13)
            a15 = Data(14)
            a16 = Data(15)
            a17 = Data(16)
            a18 = Data(17)
        Loop
        ' ec and area are set aside because a1 to a20 are reused for item rows below.
        ec = a11
        area = a8
        parser.Close()
        parser = Nothing

        tit = tit & " File Name : " & file_name & vbCrLf
        tit = tit & " Date : " & Format(DateTime.Today, "dd MMMM yyyy") & vbCrLf & vbCrLf
        '...now time correction to remove hrs
        bdate = Date.Parse(a9, Globalization.CultureInfo.InvariantCulture)
        adate = Date.Parse(a10, Globalization.CultureInfo.InvariantCulture)

        a9 = bdate.Day.ToString & "/" & bdate.Month.ToString & "/" & bdate.Year.ToString
        a10 = adate.Day.ToString & "/" & adate.Month.ToString & "/" & adate.Year.ToString

        tit = tit & " Organization : " & a1 & vbCrLf
        tit = tit & " Nature of Work (1) : " & a2 & vbCrLf
        tit = tit & " Nature of Work (2) : " & a3 & vbCrLf
        tit = tit & " Nature of Work (3) : " & a4 & vbCrLf
        tit = tit & " Nature of Work (4) : " & a5 & vbCrLf
        tit = tit & " Project No. : " & a6 & vbCrLf
        tit = tit & " Building ID : " & a7 & vbCrLf
        tit = tit & " Total Builtup Area of Building in sft : " & a8 & vbCrLf
        tit = tit & " Commencement Date : " & a9 & vbCrLf
        tit = tit & " Expected Completion Date : " & a10 & vbCrLf
        tit = tit & " Expected Estimated Cost : " & a11 & " (At Feasibility Stage)" & vbCrLf
        tit = tit & " Expected Cost in Rs/sft : " & a12 & vbCrLf
        tit = tit & " Person Responsible : " & a13 & vbCrLf
        tit = tit & " Designation : " & a14 & vbCrLf
        tit = tit & " Consultants Name : " & a15 & vbCrLf
        tit = tit & " Consultants Representative : " & a16 & vbCrLf & vbCrLf
        tit = axbx & xxm & vbCrLf & tit
        axb = ""
        tcost = 0

        '...open section to calculate section sum
        aa = Len(file_name)
        aa = aa - 3
        ' As in Menu_Item, dropping three characters keeps the dot, so "job.prj" gives axm "job."
        ' and ax "job.sec".
        axm = Left(file_name, aa)
        ax = axm & "sec"
        parser1 = My.Computer.FileSystem.OpenTextFieldParser(ax)
        parser1.Delimiters = delimiters
        Do While Not parser1.EndOfData
            Data = parser1.ReadFields()
            adx = Data(0)
            bdx = Data(1)

            ' Each section's item file is the base name plus its trimmed code, so "job." and " A1"
            ' give "job.A1"; fxy is left on the last section afterwards.
            fxy = axm & Trim(adx)

            ccc = 0
            tc = 0

            '...open individual sectional default file
            parser = My.Computer.FileSystem.OpenTextFieldParser(fxy)
            parser.Delimiters = delimiters
            Do While Not parser.EndOfData
                Data = parser.ReadFields()
                a1 = Data(0)
                a2 = Data(1)
                a3 = Data(2)
                a4 = Data(3)
                a5 = Data(4)
                a6 = Data(5)
                a7 = Data(6)
                a8 = Data(7)
                a9 = Data(8)
                a10 = Data(9)
                a11 = Data(10)
                a12 = Data(11)
                a13 = Data(12)
                a14 = Data(13)
                a15 = Data(14)
                a16 = Data(15)
                a17 = Data(16)
                a18 = Data(17)
                a19 = Data(18)
                a20 = Data(19)
                ' Cost is recomputed from quantity and rate (fields 4 and 5), rounded to 2 places
                ' by the rule save_items uses, rather than read from field 6, which item_all
                ' blanks. For example, 2.5 at 10.333 gives 25.83.
                ccc = Val(a4) * Val(a5)
                ccc = Math.Round(ccc, 2)
                tc = tc + ccc
            Loop
            parser.Close()
            parser = Nothing

            '...individual section total cost written to the file and also added to get total cost of tender
            If tc > 0 Then
                smm = " Total Cost of Section " & adx & " : " & bdx & " = " & Math.Round(tc, 2).ToString
                axb = axb & smm & vbCrLf & vbCrLf
                tcost = tcost + tc
            End If
        Loop
        parser1.Close()
        parser1 = Nothing
        '...now print tender cost
        yx = " Total Cost of Standard BID = " & Math.Round(tcost, 2).ToString & vbCrLf & vbCrLf
        ' With no costed section, axb stays empty and no report is built.
        If axb = "" Then Exit Sub
        axb = tit & axb & yx
        '...Clculate addemdums required
        addx = 0
        dash = ""
        adash = " Expected Estimated Cost : " & ec & " (At Feasibility Stage)" & vbCrLf & vbCrLf
        ' Both branches give a positive percentage of ec: ec 1000 with tcost 800 gives "More ...
        ' by 20 %", and with tcost 1250 gives "Less ... by 25 %".
        If CSng(Val(ec)) > CSng(tcost) Then
            addx = (Val(ec) - tcost) / CSng(Val(ec)) * 100
            dash = " Estimated Cost is More than Tender Cost by " & Math.Round(addx, 2).ToString & " %"
        Else
            addx = -1 * CSng((Val(ec) - tcost) / CSng(Val(ec)) * 100)
            dash = " Estimated Cost is Less than Tender Cost by " & Math.Round(addx, 2).ToString & " %"
        End If
        ' The tender total is divided by the built-up area, so 800 over 400 sft gives 2.
        xdx = tcost / Val(area)
        adx = " Tender Cost in Rs/sft = " & Math.Round(xdx, 2).ToString & vbCrLf
        bdx = " ----------------------------------------------------------------------" & vbCrLf
        ' Nothing is returned; callers read the finished report from axb.
        axb = axb & adash & dash & vbCrLf & bdx & vbCrLf & adx & vbCrLf
    End Sub

End Module
