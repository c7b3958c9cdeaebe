''' <summary>
''' Builds a text report, left in the shared string axb, that lists items whose cost for the bidder
''' numbered counter is at or beyond percentage limits around the standard cost. The limits come
''' from the last row of the st1 file and the project header from the last row of the main file. The
''' items come from the sec section list, each section's standard item file and the bidder's file
''' for that section, all named by the same prefix scheme. For each standard item, the bidder's file
''' is searched for the same item number, and flagged items are placed in axb between the header and
''' a closing line.
''' </summary>
Module Module7
    Dim parser As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser1 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser2 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim sw, sw1 As System.IO.StreamWriter
    Private delimiters() As String = New String() {","}
    Private Data As String()

    Dim fxz, axa As String
    Dim g1 As Integer
    Dim g2, tit As String


    ''' <summary>
    ''' These hold the fields of the last st1 row. Only the third and fourth fields, the upper and
    ''' lower percentage limits, are used in the report.
    ''' </summary>
    Dim p1, p2, p3, p4, p5, p6 As String

    Public Sub report_Items()
        Dim file_nameZ As String
        Dim file_nameZ1 As String
        Dim b1, b2, b5, b6, b7, b8, b9, b10, b11, b12, b13, b14, b15, b16, b17, b18, b19, b20, b21, b22 As String
        Dim c1, c2, c5, c6, c7, c8, c9, c10, c11, c12, c13, c14, c15, c16, c17, c18, c19, c20, c21, c22 As String


        ' The prefix is file_name without its last three characters, and the limits file is that
        ' prefix plus st1.
        aa = Len(file_name)
        aa = aa - 3
        ax = Left(file_name, aa)
        file_nameZ = ax & "st1"

        p1 = ""
        p2 = ""
        p3 = ""
        p4 = ""
        p5 = ""
        p6 = ""
        ' Without the limits file the report is empty. axb is cleared before returning, so no text
        ' from an earlier run remains.
        If System.IO.File.Exists(file_nameZ) = False Then
            MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, file_nameZ)
            axb = ""
            Exit Sub
        End If

        parser = My.Computer.FileSystem.OpenTextFieldParser(file_nameZ)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            p1 = Data(0)
            p2 = Data(1)
            p3 = Data(2)
            p4 = Data(3)
            p5 = Data(4)
            p6 = Data(5)

        End While
        parser.Close()
        parser = Nothing

        ' The percent limits become multipliers: p3 of 10 gives 1.1 and p4 of 15 gives 0.85.
        ' Against a standard cost of 100, the bidder is flagged at 110 or more, or at 85 or less.
        Dim p11 As Single = Val(p3) / 100 + 1
        Dim p22 As Single = 1 - Val(p4) / 100

        axb = ""
        Dim start1, end1 As Date
        Dim br, st, e As String
        br = ""
        st = ""
        tit = ""
        ' The heading and legend go in st, which is later placed in front of the project details
        ' in tit.
        st = " Item Cost Comparison Between Standard Tender & Bidder no. " & Trim(counter.ToString) & vbCrLf
        br = " ---------------------------------------------------------------------------------------" & vbCrLf
        e = " ### : Item Cost Greater than " & p3 & " % of STD." & vbCrLf

        e = e & " $$$ : Item Cost Less than " & p4 & " % of STD." & vbCrLf
        st = st & br & vbCrLf & e & vbCrLf



        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)

        parser.Delimiters = delimiters

        ' As with the limits file, only the last row's fields remain, and they fill the header.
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

        ' The dates are read as month/day/year in any culture, and other text throws. The ninth
        ' field is shown as Commencement Date and the tenth as Expected Completion Date, both as
        ' day/month/year without leading zeros.
        end1 = Date.Parse(a9, Globalization.CultureInfo.InvariantCulture)
        start1 = Date.Parse(a10, Globalization.CultureInfo.InvariantCulture)
        a9 = end1.Day.ToString & "/" & end1.Month.ToString & "/" & end1.Year.ToString
        a10 = start1.Day.ToString & "/" & start1.Month.ToString & "/" & start1.Year.ToString

        tit = tit & " File Name : " & file_name & vbCrLf
        ' Today's date is shown with the full month name of the current culture.
        tit = tit & " Date : " & Format(Date.Today, "dd MMMM yyyy") & vbCrLf & vbCrLf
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
        tit = tit & " Expected Cost : " & a11 & vbCrLf
        tit = tit & " Expected Cost in Rs/sft : " & a12 & vbCrLf
        tit = tit & " Person Responsible : " & a13 & vbCrLf
        tit = tit & " Designation : " & a14 & vbCrLf
        tit = tit & " Consultants Name : " & a15 & vbCrLf
        tit = tit & " Consultants Representative : " & a16 & vbCrLf & vbCrLf
        tit = st & tit
        aa = Len(file_name)
        aa = aa - 3
        ax = Left(file_name, aa)
        file_nameZ1 = ax & "sec"
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_nameZ1)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)

            aa = Len(file_name)
            aa = aa - 3
            ax = Left(file_name, aa)
            ' fxy names the section's standard item file and fxz the same section's file for
            ' bidder counter. a1 is trimmed only in fxy, while counter is trimmed in fxz.
            fxy = ax & Trim(a1)
            fxz = ax & a1 & Trim(counter.ToString)

            b5 = ""
            b14 = ""
            b16 = ""
            b17 = ""
            b18 = ""
            b19 = ""
            b20 = ""
            b21 = ""
            b22 = ""
            b6 = ""
            b7 = ""
            b8 = ""
            b9 = ""
            b10 = ""
            b11 = ""
            b12 = ""
            b13 = ""
            b15 = ""
            b1 = ""
            b2 = ""
            ' Each standard row gives the item description in the first field, the item number in
            ' the second and the standard cost in the sixth, b19.
            parser1 = My.Computer.FileSystem.OpenTextFieldParser(fxy)
            parser1.Delimiters = delimiters
            While Not parser1.EndOfData
                Data = parser1.ReadFields()
                b5 = Data(0)
                b14 = Data(1)
                b16 = Data(2)
                b17 = Data(3)
                b18 = Data(4)
                b19 = Data(5)
                b20 = Data(6)
                b21 = Data(7)
                b22 = Data(8)
                b6 = Data(9)
                b7 = Data(10)
                b8 = Data(11)
                b9 = Data(12)
                b10 = Data(13)
                b11 = Data(14)
                b12 = Data(15)
                b13 = Data(16)
                b15 = Data(17)
                b1 = Data(18)
                b2 = Data(19)
                c1 = ""
                c14 = ""
                c16 = ""
                c17 = ""
                c18 = ""
                c19 = ""
                c20 = ""
                c21 = ""
                c22 = ""

                c5 = ""
                c6 = ""
                c7 = ""
                c8 = ""
                c9 = ""
                c10 = ""
                c11 = ""
                c12 = ""
                c13 = ""
                c15 = ""
                c2 = ""
                ' The bidder file is reopened and read from its start for every standard item. The
                ' match is by the second field, the item number.
                parser2 = My.Computer.FileSystem.OpenTextFieldParser(fxz)
                parser2.Delimiters = delimiters
                While Not parser2.EndOfData
                    Data = parser2.ReadFields()
                    c1 = Data(0)
                    c14 = Data(1)
                    c16 = Data(2)
                    c17 = Data(3)
                    c18 = Data(4)
                    c19 = Data(5)
                    c20 = Data(6)
                    c21 = Data(7)
                    c22 = Data(8)

                    c5 = Data(9)
                    c6 = Data(10)
                    c7 = Data(11)
                    c8 = Data(12)
                    c9 = Data(13)
                    c10 = Data(14)
                    c11 = Data(15)
                    c12 = Data(16)
                    c13 = Data(17)
                    c15 = Data(18)
                    c2 = Data(19)
                    ' Both sides are rounded to two places after the Single multiply, so 100 × 1.1
                    ' compares as 110.00. A standard cost of zero or less, including Val of
                    ' non-numeric text, is never flagged.
                    If c14 = b14 And CSng(Val(b19)) > 0 And Math.Round(CSng(Val(c19)), 2) >= Math.Round(CSng(Val(b19)) * p11, 2) Then
                        axa = " Item No. " & b14 & " : " & b5 & vbCrLf
                        axa = axa & " Standard Cost of Item No. " & b14 & " = " & Math.Round(Val(b19), 2).ToString

                        axb = axb & axa & vbCrLf
                        axa = " Cost of Item No. " & c14 & " For Bidder no. " & Trim(counter.ToString) & " = " & Math.Round(Val(c19), 2).ToString & " : ###"
                        axb = axb & axa & vbCrLf & vbCrLf
                        ' The first flagged row with a matching item number ends the scan. A
                        ' matching row that lies inside the limits does not end it, so a later row
                        ' with the same number can still be flagged.
                        Exit While
                    ElseIf c14 = b14 And CSng(Val(b19)) > 0 And Math.Round(CSng(Val(c19)), 2) <= Math.Round(CSng(Val(b19)) * p22, 2) Then
                        axa = " Item No. " & b14 & " : " & b5 & vbCrLf
                        axa = axa & " Standard Cost of Item No. " & b14 & " = " & Math.Round(Val(b19), 2).ToString

                        axb = axb & axa & vbCrLf
                        axa = " Cost of Item No. " & c14 & " For Bidder no. " & Trim(counter.ToString) & " = " & Math.Round(Val(c19), 2).ToString & " : $$$"
                        axb = axb & axa & vbCrLf & vbCrLf
                        Exit While

                    End If
                End While
                parser2.Close()
                parser2 = Nothing

            End While
            parser1.Close()
            parser1 = Nothing


        End While
        parser.Close()
        parser = Nothing

        ' The final text is the header, the flagged items, the divider line and then the bidder
        ' number taken from axd.
        axb = tit & axb & br & vbCrLf & " Bidder No. " & axd
    End Sub
End Module
