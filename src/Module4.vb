''' <summary>
''' Builds a plain-text cost comparison between a standard tender and each bidder, section by
''' section, and leaves the finished report in axb. report_bidder first reads project details from
''' file_name, then walks the section list in a companion "sec" file. For each section it totals the
''' standard item file and, for each bidder listed in the "00X" file, that bidder's copy of the
''' section. Companion files are named by dropping the last three characters of file_name and
''' appending a suffix. Per-bidder grand totals build up in the module-level array s1 across
''' sections and are compared with the standard grand total at the end.
''' </summary>
Module Module4
    Dim parser As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser1 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim parser2 As Microsoft.VisualBasic.FileIO.TextFieldParser
    Dim sw As System.IO.StreamWriter
    Dim sw1 As System.IO.StreamWriter
    Dim delimiters() As String = New String() {","}
    Dim Data() As String

    Dim fxz As String
    Dim axa As String
    Dim k1 As String
    Dim k2 As String
    Dim tcost As Double
    Dim ccc As Double
    Dim tc As Double
    Dim tcostb As Double
    Dim tcb As Double
    ''' <summary>
    ''' Running tender total per bidder, indexed by bidder number. It keeps its values between calls
    ''' unless erased, so each way out of report_bidder clears it.
    ''' </summary>
    Dim s1() As Double
    Dim g1 As Integer
    Dim g2 As String
    Dim tit As String

    Sub report_bidder()
        axb = ""
        tcost = 0
        tcostb = 0
        tit = ""
        Dim fxt As String
        fxt = " Cost Comparison Between Sections of Std. Tender & Bidders" + vbCrLf
        Dim det As String
        det = " -------------------------------------------------------------------------------------" + vbCrLf


        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters

        ' Each row overwrites a1 to a18, so only the last row of file_name counts. A row with
        ' fewer than 18 fields makes the Data indexing throw.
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

        ' The dates are read as month/day/year in any culture, and other text throws. The rewrite
        ' gives day/month/year without leading zeros.
        Dim cmDate As Date = Date.Parse(a9, Globalization.CultureInfo.InvariantCulture)
        Dim expDate As Date = Date.Parse(a10, Globalization.CultureInfo.InvariantCulture)
        a9 = cmDate.Day.ToString & "/" & cmDate.Month.ToString & "/" & cmDate.Year.ToString
        a10 = expDate.Day.ToString & "/" & expDate.Month.ToString & "/" & expDate.Year.ToString


        ' s1 gets indexes 0 to Val(a18), and bidder numbers index it directly, so a bidder number
        ' above Val(a18) throws. Preserve would keep totals from an earlier run, which is why they
        ' are erased on exit.
        ReDim Preserve s1(Val(a18))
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
        ' The heading and rule go in front of the project details.
        tit = fxt + det + vbCrLf + tit
        axb = ""
        tcost = 0
        tcostb = 0
        ' ax is file_name without its last three characters, e.g. "job.ten" becomes "job.", so
        ' "job.sec" is opened next.
        aa = Len(file_name)
        aa = aa - 3
        ax = Microsoft.VisualBasic.Left(file_name, aa)

        ' This local fxz hides the module field of the same name for the rest of the method.
        Dim fxz As String
        fxz = ax + "sec"
        parser = My.Computer.FileSystem.OpenTextFieldParser(fxz)
        parser.Delimiters = delimiters

        ' Each sec row holds a section code and a section name. It overwrites a1 and a2, so the
        ' project values read above are no longer available from here on.
        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)

            aa = Len(file_name)
            aa = aa - 3
            ax = Microsoft.VisualBasic.Left(file_name, aa)
            ' The standard file for a section is ax plus the trimmed code, e.g. code "03" gives
            ' "job.03".
            fxy = ax + Trim(a1)
            tc = 0
            ccc = 0

            Dim aa1, aa2, aa3, aa4, aa5, aa6, aa7, aa8, aa9, aa10, aa11, aa12, aa13, aa14, aa15, aa16, aa17, aa18, aa19, aa20 As String
            aa1 = "" : aa2 = "" : aa3 = "" : aa4 = "" : aa5 = ""
            aa6 = "" : aa7 = "" : aa8 = "" : aa9 = "" : aa10 = ""
            aa11 = "" : aa12 = "" : aa13 = "" : aa14 = "" : aa15 = ""
            aa16 = "" : aa17 = "" : aa18 = "" : aa19 = "" : aa20 = ""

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
                ' Row cost is the fourth field times the fifth, rounded before summing: 12.5 *
                ' 3.333 = 41.6625 becomes 41.66. Val reads only leading numeric text and gives 0
                ' for none.
                ccc = Math.Round(Val(aa4) * Val(aa5), 2)
                tc = tc + ccc
            End While
            parser1.Close()
            parser1 = Nothing
            ' A section whose standard total is zero gets no line of its own.
            If tc > 0 Then
                tcost = tcost + tc
                axa = " Total Cost of Standard Section " + a1 + " : " + a2 + " = " + Math.Round(tc, 2).ToString
                axb = axb + axa + vbCrLf
            End If

            Dim ra1, ra2, ra3, ra4, ra5, ra6, ra7, ra8, ra9, ra10, ra11, ra12, ra13, ra14, ra15, ra16, ra17, ra18, ra19, ra20 As String
            ra1 = "" : ra2 = "" : ra3 = "" : ra4 = "" : ra5 = ""
            ra6 = "" : ra7 = "" : ra8 = "" : ra9 = "" : ra10 = ""
            ra11 = "" : ra12 = "" : ra13 = "" : ra14 = "" : ra15 = ""
            ra16 = "" : ra17 = "" : ra18 = "" : ra19 = "" : ra20 = ""


            ' The 00X file lists bidders as number and name. It is reopened for every section.
            g1 = Len(file_name)
            g1 = g1 - 3
            g2 = Microsoft.VisualBasic.Left(file_name, g1)
            g2 = g2 + "00X"

            parser3 = My.Computer.FileSystem.OpenTextFieldParser(g2)
            parser3.Delimiters = delimiters
            While Not parser3.EndOfData
                Data = parser3.ReadFields()
                k1 = Data(0)
                k2 = Data(1)

                ' The bidder's section file uses the untrimmed code followed by the bidder number,
                ' e.g. "job." + "03" & "2" gives "job.032".
                fxz = ax + a1 & k1
                tcb = 0
                If Not System.IO.File.Exists(fxz) Then
                    MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, fxz)
                    ' Leaving here returns with axb holding only the lines built so far. s1 is
                    ' cleared, as at the end, so the next run starts from zero totals, and the
                    ' lists still open are closed.
                    Erase s1
                    parser3.Close()
                    parser.Close()
                    Exit Sub
                End If

                parser2 = My.Computer.FileSystem.OpenTextFieldParser(fxz)
                parser2.Delimiters = delimiters

                While Not parser2.EndOfData
                    Data = parser2.ReadFields()
                    ra1 = Data(0)
                    ra2 = Data(1)
                    ra3 = Data(2)
                    ra4 = Data(3)
                    ra5 = Data(4)
                    ra6 = Data(5)
                    ra7 = Data(6)
                    ra8 = Data(7)
                    ra9 = Data(8)
                    ra10 = Data(9)
                    ra11 = Data(10)
                    ra12 = Data(11)
                    ra13 = Data(12)
                    ra14 = Data(13)
                    ra15 = Data(14)
                    ra16 = Data(15)
                    ra17 = Data(16)
                    ra18 = Data(17)
                    ra19 = Data(18)
                    ra20 = Data(19)

                    ccc = Math.Round(Val(ra4) * Val(ra5), 2)
                    tcb = tcb + ccc
                End While
                parser2.Close()
                parser2 = Nothing
                ' Bidder totals go into s1 even for sections whose standard total is zero. Such a
                ' section still counts toward the bidder's grand total.
                s1(Val(k1)) = s1(Val(k1)) + tcb

                'Sectional val
                If tc > 0 Then
                    Dim per_v As Single = 0
                    Dim str_d As String = ""
                    ' With tc = 200 and tcb = 150, per_v = 25, giving "< 25 %". With tcb = 250,
                    ' per_v = -1 * (-50) / 200 * 100 = 25, giving "> 25 %". The figure is always
                    ' positive and the sign word carries the direction. tc > 0 keeps the division
                    ' defined.
                    If tc > tcb Then
                        per_v = (tc - tcb) / tc * 100
                        str_d = "Bidder Cost is < " + Math.Round(per_v, 2).ToString + " %"
                    Else
                        per_v = -1 * (tc - tcb) / tc * 100
                        str_d = "Bidder Cost is > " + Math.Round(per_v, 2).ToString + " %"
                    End If
                    str_d = "  { " + str_d + " } "
                    ' Costs equal to two decimals get no bracket at all.
                    If Math.Round(tc, 2) = Math.Round(tcb, 2) Then str_d = ""
                    axa = " Total Sectional Cost of Section " + a1 + " For Bidder no. " + k1 + " = " + Math.Round(tcb, 2).ToString + str_d
                    axb = axb + axa + vbCrLf
                End If
            End While
            parser3.Close()
            parser3 = Nothing

            ' A blank line separates each reported section from the next.
            If tc > 0 Then axb = axb + vbCrLf
        End While
        parser.Close()

        parser = Nothing

        If tcost > 0 Then
            axa = " Total Cost of Standard Tender = " + Math.Round(tcost, 2).ToString
            axb = axb + axa + vbCrLf

            ' The upper bound is the bidder number on the last row of the 00X file, as left in k1
            ' by the final section pass. Every index from 1 to it is reported. An index no bidder
            ' used shows 0, i.e. "< 100 %". Index 0 is never reported.
            For i = 1 To Val(k1)
                Dim dat_d As String = ""
                Dim per_v As Single = 0
                If tcost > s1(i) Then
                    per_v = (tcost - s1(i)) / tcost * 100
                    dat_d = "Bidder Cost is < " + Math.Round(per_v, 2).ToString + " %"
                Else
                    per_v = -1 * (tcost - s1(i)) / tcost * 100
                    dat_d = "Bidder Cost is > " + Math.Round(per_v, 2).ToString + " %"
                End If
                dat_d = "  { " + dat_d + " } "
                If Math.Round(tcost, 2) = Math.Round(s1(i), 2) Then dat_d = ""
                axa = " Total Cost of Tender For Bidder no. " + i.ToString + " = " + Math.Round(s1(i), 2).ToString + dat_d
                axb = axb + axa + vbCrLf
            Next

        End If
        ' Clearing here makes the next run's ReDim Preserve start from zero totals.
        Erase s1


        Dim adel As String
        adel = ""
        g1 = Len(file_name)
        g1 = g1 - 3
        g2 = Microsoft.VisualBasic.Left(file_name, g1)
        g2 = g2 + "00X"

        parser3 = My.Computer.FileSystem.OpenTextFieldParser(g2)
        parser3.Delimiters = delimiters
        ' Builds the closing list that pairs each bidder number with its name.
        While Not parser3.EndOfData
            Data = parser3.ReadFields()
            k1 = Data(0)
            k2 = Data(1)
            adel = adel + "Bidder no. " + k1 + " is " + k2 + vbCrLf
        End While
        parser3.Close()
        parser3 = Nothing


        ' The final report is the header, then the cost lines, a rule, and the bidder list.
        axb = tit + axb + det + vbCrLf + adel
    End Sub

End Module
