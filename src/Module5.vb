''' <summary>
''' Builds a per-item comparison between the standard tender and the single bidder whose number is
''' in counter, and leaves the report text in axb. report_bidder_Items reads project details from
''' file_name for the header, then walks the sections listed in the companion "sec" file. For each
''' standard item in a section it scans that bidder's copy of the section for the same item number
''' and writes both costs. Companion file names follow the same scheme: file_name minus its last
''' three characters, plus a suffix.
''' </summary>
Module Module5
    Dim parser As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser1 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser2 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim sw As System.IO.StreamWriter
    Dim sw1 As System.IO.StreamWriter
    Dim delimiters() As String = New String() {","}
    Dim Data() As String
    Dim fxz As String
    Dim axa As String
    Dim g1 As Integer
    Dim g2 As String
    Dim tit As String
    Dim ccc As Double
    Dim tc As Double
    Dim tcb As Double

    Sub report_bidder_Items()
        axb = ""
        Dim cmDate As Date
        Dim expDate As Date
        Dim fxt As String
        Dim det As String
        fxt = ""
        det = ""
        tit = ""
        ' The heading already ends with the rule det. The final assembly adds det once more after
        ' the item lines.
        fxt = " Cost Comparison Between Items of Std. Tender & Bidder no. " + Trim(counter.ToString) + vbCrLf
        det = " ---------------------------------------------------------------------------------------" + vbCrLf
        fxt = fxt + det + vbCrLf

        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters

        ' Only the last row of file_name survives the loop, and each row needs at least 18 fields.
        While Not parser.EndOfData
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
        End While

        parser.Close()
        parser = Nothing
        ' The dates are month/day/year in any culture; other text throws.
        cmDate = Date.Parse(a9, Globalization.CultureInfo.InvariantCulture)
        expDate = Date.Parse(a10, Globalization.CultureInfo.InvariantCulture)
        a9 = cmDate.Day.ToString & "/" & cmDate.Month.ToString & "/" & cmDate.Year.ToString
        a10 = expDate.Day.ToString & "/" & expDate.Month.ToString & "/" & expDate.Year.ToString

        tit = tit + " File Name : " + file_name + vbCrLf
        tit = tit + " Date : " + Format(DateTime.Today, "dd MMMM yyyy") + vbCrLf + vbCrLf
        tit = tit + " Organization : " + a1 + vbCrLf
        tit = tit + " Nature of Work (1) : " + a2 + vbCrLf
        tit = tit + " Nature of Work (2) : " + a3 + vbCrLf
        tit = tit + " Nature of Work (3) : " + a4 + vbCrLf
        tit = tit + " Nature of Work (4) : " + a5 + vbCrLf
        tit = tit + " Project No. : " + a6 + vbCrLf
        tit = tit + " Building ID : " + a7 + vbCrLf
        tit = tit + " Total Builtup Area of Building in sft : " + a8 + vbCrLf
        tit = tit + " Commencement Date : " + a9 + vbCrLf
        tit = tit + " Expected Completion Date : " + a10 + vbCrLf
        tit = tit + " Expected Cost : " + a11 + vbCrLf
        tit = tit + " Expected Cost in Rs/sft : " + a12 + vbCrLf
        tit = tit + " Person Responsible : " + a13 + vbCrLf
        tit = tit + " Designation : " + a14 + vbCrLf
        tit = tit + " Consultants Name : " + a15 + vbCrLf
        tit = tit + " Consultants Representative : " + a16 + vbCrLf + vbCrLf
        tit = fxt + tit


        ' ax is file_name without its last three characters, e.g. "job.ten" becomes "job.".
        aa = Len(file_name)
        aa = aa - 3
        ax = Microsoft.VisualBasic.Left(file_name, aa)

        Dim fxz As String
        fxz = ax + "sec"
        parser = My.Computer.FileSystem.OpenTextFieldParser(fxz)
        parser.Delimiters = delimiters

        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)

            aa = Len(file_name)
            aa = aa - 3
            ax = Microsoft.VisualBasic.Left(file_name, aa)
            ' The standard file uses the trimmed section code. The bidder file uses the untrimmed
            ' code followed by the bidder number, e.g. "job." + "03" & "2" gives "job.032".
            fxy = ax + Trim(a1)

            fxz = ax + a1 & Trim(counter.ToString)
            ccc = 0
            tc = 0
            tcb = 0

            Dim aa1, aa2, aa3, aa4, aa5, aa6, aa7, aa8, aa9, aa10, aa11, aa12, aa13, aa14, aa15, aa16, aa17, aa18, aa19, aa20 As String
            aa1 = "" : aa2 = "" : aa3 = "" : aa4 = "" : aa5 = ""
            aa6 = "" : aa7 = "" : aa8 = "" : aa9 = "" : aa10 = ""
            aa11 = "" : aa12 = "" : aa13 = "" : aa14 = "" : aa15 = ""
            aa16 = "" : aa17 = "" : aa18 = "" : aa19 = "" : aa20 = ""

            ' The bidder file is reopened and scanned from its first row for every standard item.
            ' Work therefore grows with the product of the two files' row counts.
            parser1 = My.Computer.FileSystem.OpenTextFieldParser(fxy)
            parser1.Delimiters = delimiters
            While Not parser1.EndOfData
                Data = parser1.ReadFields()
                aa1 = Data(0) 'Item
                aa2 = Data(1)
                aa3 = Data(2)
                aa4 = Data(3)
                aa5 = Data(4)
                aa6 = Data(5)
                aa7 = Data(6)
                aa8 = Data(7)
                aa9 = Data(8)
                aa10 = Data(9)
                aa11 = Data(10)
                aa12 = Data(11)
                aa13 = Data(12)
                aa14 = Data(13)
                aa15 = Data(14)
                aa16 = Data(15)
                aa17 = Data(16)
                aa18 = Data(17)
                aa19 = Data(18)
                aa20 = Data(19)

                Dim r_a1, r_a2, r_a3, r_a4, r_a5, r_a6, r_a7, r_a8, r_a9, r_a10, r_a11, r_a12, r_a13, r_a14, r_a15, r_a16, r_a17, r_a18, r_a19, r_a20 As String
                r_a1 = "" : r_a2 = "" : r_a3 = "" : r_a4 = "" : r_a5 = ""
                r_a6 = "" : r_a7 = "" : r_a8 = "" : r_a9 = "" : r_a10 = ""
                r_a11 = "" : r_a12 = "" : r_a13 = "" : r_a14 = "" : r_a15 = ""
                r_a16 = "" : r_a17 = "" : r_a18 = "" : r_a19 = "" : r_a20 = ""

                ' This is checked once per standard item, so a missing bidder file goes unnoticed
                ' when the section's standard file has no rows. Leaving returns with axb only
                ' partly built, and closes the files still open.
                If Not System.IO.File.Exists(fxz) Then
                    MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, fxz)
                    parser1.Close()
                    parser.Close()
                    Exit Sub
                End If
                parser2 = My.Computer.FileSystem.OpenTextFieldParser(fxz)
                parser2.Delimiters = delimiters

                While Not parser2.EndOfData
                    Data = parser2.ReadFields()
                    r_a1 = Data(0)
                    r_a2 = Data(1)
                    r_a3 = Data(2)
                    r_a4 = Data(3)
                    r_a5 = Data(4)
                    r_a6 = Data(5)
                    r_a7 = Data(6)
                    r_a8 = Data(7)
                    r_a9 = Data(8)
                    r_a10 = Data(9)
                    r_a11 = Data(10)
                    r_a12 = Data(11)
                    r_a13 = Data(12)
                    r_a14 = Data(13)
                    r_a15 = Data(14)
                    r_a16 = Data(15)
                    r_a17 = Data(16)
                    r_a18 = Data(17)
                    r_a19 = Data(18)
                    r_a20 = Data(19)

                    ' Rows match on the second field, the item number. Costs come straight from
                    ' the sixth field rather than from the fourth times the fifth. A standard item
                    ' whose sixth field reads as 0 or less is skipped, and an item with no match
                    ' in the bidder file prints nothing.
                    If r_a2 = aa2 And Val(aa6) > 0 Then
                        axa = " Item No. " + aa2 + " : " + aa1 + vbCrLf
                        Dim bxz As String
                        bxz = " Standard Cost of Item No. " + aa2 + " = " + Math.Round(Val(aa6), 2).ToString
                        axb = axb + axa + bxz + vbCrLf
                        axa = " Cost of Item No. " + r_a2 + " For Bidder no. " + Trim(counter.ToString) + " = " + Math.Round(Val(r_a6), 2).ToString
                        axb = axb + axa + vbCrLf + vbCrLf
                        ' Exit While leaves only the bidder-file loop, so the first matching row
                        ' wins and later rows with the same item number are ignored.
                        Exit While
                    End If
                End While
                ' Each bidder file is closed before the next standard item reopens it.
                parser2.Close()
                parser2 = Nothing
            End While
            parser1.Close()
            parser1 = Nothing
        End While
        parser.Close()
        parser = Nothing

        ' The report ends with the rule and then " Bidder No. " followed by axd.
        axb = tit + axb + det + vbCrLf + " Bidder No. " + axd
    End Sub
End Module
