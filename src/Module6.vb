''' <summary>
''' Builds a comma-separated cost summary in tempx.txt in the current directory. It compares each
''' section's standard total with each bidder's total for that section. The main file named by
''' file_name supplies, through its last row, the size of the bidder arrays. The other files share
''' its name minus the last three characters: "sec" lists the sections, the section code holds the
''' standard items, "00X" lists bidder numbers and names, and section code plus bidder number holds
''' that bidder's items. Totals build up in tcost and s1 across the nested loops, and the grand
''' totals are written after all sections.
''' </summary>
Module Module6
    Dim parser As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser1 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser2 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim sw, sw1 As System.IO.StreamWriter
    Private delimiters() As String = New String() {","}
    Private Data As String()

    Dim fxz, axa As String
    Dim k1, k2 As String
    Dim tcost, tcostb, ccc, tc, tcb As Double
    ''' <summary>
    ''' Running totals per bidder, indexed by bidder number and summed over all sections. The array
    ''' is sized from the main file and set to Nothing after each report, so the next call starts
    ''' from zero.
    ''' </summary>
    Dim s1() As Double
    Dim g1, j As Integer
    Dim g2 As String
    ''' <summary>
    ''' Bidder names indexed by bidder number, filled from the 00X file and used for the ALL rows.
    ''' </summary>
    Dim s2() As String

    Public Sub report_bidder_A()
        Dim b1, b2, b3, b4, b5, b7, b8, b9, b10, b11, b12, b13, b14, b15, b16, b17, b18, b19, b20, b21 As String
        Dim d1, d2, d3, d4, d5, d6, d7, d8, d9, d10, d11, d12, d13, d14, d15, d16, d17, d18, d19, d20, d21 As String

        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters
        ' Each row overwrites a1 to a18, so only the last row's values remain after the loop. Its
        ' eighteenth field sets the top index of both bidder arrays.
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
        ' Bidder numbers read later index s1 and s2 directly, so a number above Val(a18) raises an
        ' out-of-range error. Val gives 0 for non-numeric text, which leaves only index 0.
        ReDim Preserve s1(Val(a18))
        ReDim Preserve s2(Val(a18))

        axa = System.IO.Directory.GetCurrentDirectory()
        ' Any earlier tempx.txt is removed, so the file holds only this run's rows.
        If System.IO.File.Exists(axa & "/tempx.txt") Then
            System.IO.File.Delete(axa & "/tempx.txt")
        End If

        sw = System.IO.File.CreateText(axa & "/tempx.txt")

        axb = ""
        tcost = 0
        tcostb = 0
        Dim file_nameZ As String
        Dim cx As Integer = 0

        ' Dropping the last three characters of file_name gives the shared prefix. For example,
        ' proj.tnd becomes proj., so the section list is proj.sec.
        aa = Len(file_name)
        aa = aa - 3
        ax = Left(file_name, aa)
        file_nameZ = ax & "sec"
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_nameZ)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            cx = cx + 1

            aa = Len(file_name)
            aa = aa - 3
            ax = Left(file_name, aa)
            fxy = ax & Trim(a1)
            ' tc and ccc restart for each section, while tcost carries the grand standard total
            ' across sections.
            ccc = 0
            tc = 0
            b1 = ""
            b7 = ""
            b10 = ""
            b8 = ""
            b9 = ""
            b5 = ""
            b2 = ""
            b3 = ""
            b4 = ""
            b11 = ""
            b12 = ""
            b13 = ""
            b14 = ""
            b15 = ""
            b16 = ""
            b17 = ""
            b18 = ""
            b19 = ""
            b20 = ""
            b21 = ""

            parser1 = My.Computer.FileSystem.OpenTextFieldParser(fxy)
            parser1.Delimiters = delimiters
            While Not parser1.EndOfData
                Data = parser1.ReadFields()
                b1 = Data(0)
                b7 = Data(1)
                b10 = Data(2)
                b8 = Data(3)
                b9 = Data(4)
                b5 = Data(5)
                b2 = Data(6)
                b3 = Data(7)
                b4 = Data(8)
                b11 = Data(9)
                b12 = Data(10)
                b13 = Data(11)
                b14 = Data(12)
                b15 = Data(13)
                b16 = Data(14)
                b17 = Data(15)
                b18 = Data(16)
                b19 = Data(17)
                b20 = Data(18)
                b21 = Data(19)
                ' The sixth field is the item cost. Each row is rounded to two places before it is
                ' added, so rows of 12.3456 and 7.001 give 12.35 + 7 = 19.35.
                ccc = Val(b5)
                ccc = Math.Round(ccc, 2)
                tc = tc + ccc

            End While
            parser1.Close()
            parser1 = Nothing
            ' A section whose standard total is zero or less gets no rows in the file, neither the
            ' Standard row nor the bidder rows below. Its bidder sums still go into s1 and so
            ' reach the ALL rows.
            If tc > 0 Then
                tcost = tcost + tc
                sw.Write("0" & "," & "Standard" & "," & a1 & "," & Math.Round(tc, 2).ToString & ", " & vbCrLf)
            End If


            d11 = ""

            d3 = ""
            d5 = ""
            d6 = ""
            d7 = ""
            d8 = ""
            d9 = ""
            d10 = ""
            d12 = ""
            d13 = ""
            d1 = ""
            d2 = ""
            d15 = ""
            d4 = ""
            d16 = ""
            d17 = ""
            d18 = ""
            d19 = ""
            d20 = ""
            d21 = ""
            d14 = ""
            g1 = Len(file_name)
            g1 = g1 - 3
            g2 = Left(file_name, g1)
            g2 = g2 & "00X"
            ' The bidder list is reopened and read in full for every section, so each bidder is
            ' paired with each section. The last k1 read later sets the upper bound of the totals
            ' loop.
            parser3 = My.Computer.FileSystem.OpenTextFieldParser(g2)

            parser3.Delimiters = delimiters
            While Not parser3.EndOfData
                Data = parser3.ReadFields()
                k1 = Data(0)
                k2 = Data(1)
                s2(Val(k1)) = k2

                ' Unlike fxy, a1 is not trimmed here. With prefix proj., section A1 and bidder 2,
                ' this gives proj.A12.
                fxz = ax & a1 & k1
                tcb = 0
                ' A missing bidder file stops the whole report. Closing sw keeps the rows already
                ' written in tempx.txt; s1 is cleared as at the end, so a re-run starts from zeros,
                ' and the lists still open are closed.
                If System.IO.File.Exists(fxz) = False Then
                    MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, fxz)
                    sw.Close()
                    sw.Dispose()
                    s1 = Nothing
                    parser3.Close()
                    parser.Close()
                    Exit Sub
                End If
                parser2 = My.Computer.FileSystem.OpenTextFieldParser(fxz)
                parser2.Delimiters = delimiters
                While Not parser2.EndOfData
                    Data = parser2.ReadFields()
                    d11 = Data(0)
                    d3 = Data(1)
                    d5 = Data(2)
                    d6 = Data(3)
                    d7 = Data(4)
                    d8 = Data(5)
                    d9 = Data(6)
                    d10 = Data(7)
                    d12 = Data(8)
                    d13 = Data(9)
                    d1 = Data(10)
                    d2 = Data(11)
                    d15 = Data(12)
                    d4 = Data(13)
                    d16 = Data(14)
                    d17 = Data(15)
                    d18 = Data(16)
                    d19 = Data(17)
                    d20 = Data(18)
                    d21 = Data(19)
                    ' The bidder's cost is also the sixth field, rounded per row in the same way
                    ' as the standard side.
                    ccc = Val(d8)
                    ccc = Math.Round(ccc, 2)
                    tcb = tcb + ccc

                End While
                parser2.Close()
                parser2 = Nothing
                ' s1 gathers the bidder's total over every section, including sections that get no
                ' Standard row.
                s1(Val(k1)) = s1(Val(k1)) + tcb
                If tc > 0 Then
                    sw.Write(k1 & "," & csv_field(k2) & "," & a1 & "," & Math.Round(tcb, 2).ToString & ", " & vbCrLf)
                End If


            End While
            parser3.Close()
            parser3 = Nothing

            If tc > 0 Then
                axb = axb & vbCrLf

            End If

        End While
        parser.Close()
        parser = Nothing


        ' The totals rows use ALL in place of a section code. Bidders are listed from 1 up to the
        ' last number in the 00X file, so index 0 is left out, and so is any bidder numbered above
        ' that last entry.
        If tcost > 0 Then
            sw.Write("0" & "," & "Standard" & "," & "ALL" & "," & Math.Round(tcost, 2).ToString & ", " & vbCrLf)
            For i = 1 To Val(k1)
                sw.Write(i.ToString & "," & csv_field(s2(i)) & "," & "ALL" & "," & Math.Round(s1(i), 2).ToString & ", " & vbCrLf)
            Next
        End If

        s1 = Nothing
        s2 = Nothing
        sw.Close()
        sw.Dispose()
    End Sub
End Module
