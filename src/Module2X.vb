''' <summary>
''' Rewrites the numbered default files of the open section from its item file fxy, which Menu_Item
''' sets. The number of files comes from field 18 of the last row of file_name. For each number i,
''' the file named fxy followed by i is rebuilt through temp.txt in the current directory. Each row
''' of fxy is matched against that file's rows and written with fields 1 to 4 and 7 to 20 from fxy,
''' field 5 from the matched row, and field 6 empty. A row that finds no match and no "Append" row
''' is left out.
''' </summary>
Module Module2X

    ''' <summary>
    ''' These private fields hide Module1's fields of the same names inside this module; parser2 is
    ''' not redeclared, so the shared one is used.
    ''' </summary>
    Private parser As FileIO.TextFieldParser
    Private parser1 As FileIO.TextFieldParser
    Private sw As System.IO.StreamWriter  'output file
    Private sw1 As System.IO.StreamWriter  'output file fo reporting 2 (2+)
    Private Data() As String
    Private axm As String
    Private delimiters() As String = {","}

    Public Sub item_all()
        Dim ii As Integer
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters
        ' Only the last row's field 18 survives as ii; an empty file leaves ii at 0, and the loop
        ' below does nothing.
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
            ii = Val(a18)
        Loop
        parser.Close()
        parser = Nothing

        Dim fname As String = ""
        Dim start As Integer
        Dim item_code As String
        start = SEC.IndexOf(":")
        item_code = Trim(Left(SEC, start))

        For i = 1 To ii
            axm = System.IO.Directory.GetCurrentDirectory
            sw = IO.File.CreateText(axm & "/temp.txt")

            ' With fxy "job.A1" and i 2, fname is "job.A12".
            fname = fxy & i.ToString

            ' A missing file ends the whole loop, so later numbers are not processed either; the
            ' still empty temp.txt is removed first.
            If Not System.IO.File.Exists(fname) Then
                MsgBox("File not Found" & fname)
                sw.Close()
                sw.Dispose()
                If Not IO.File.Exists(axm & "/temp.txt") Then Exit For
                IO.File.Delete(axm & "/temp.txt")
                Exit For
            End If

            '...Read Default File and write it to temp.txt
            a1 = "" : a2 = "" : a3 = "" : a4 = "" : a5 = "" : a6 = "" : a7 = ""
            a8 = "" : a9 = "" : a10 = "" : a11 = "" : a12 = "" : a13 = "" : a14 = "" : a15 = ""
            a16 = "" : a17 = "" : a18 = "" : a19 = "" : a20 = ""
            parser1 = My.Computer.FileSystem.OpenTextFieldParser(fxy)
            parser1.Delimiters = delimiters

            Dim p, q, s, t, u, v, w, x, y, z, a, b, c, d, r, f, g, h, j, mx As String

            Do While Not parser1.EndOfData
                Data = parser1.ReadFields()
                a1 = Data(0) : a2 = Data(1) : a3 = Data(2) : a4 = Data(3)
                a5 = Data(4) : a6 = Data(5) : a7 = Data(6) : a8 = Data(7)
                a9 = Data(8) : a10 = Data(9) : a11 = Data(10) : a12 = Data(11)
                a13 = Data(12) : a14 = Data(13) : a15 = Data(14) : a16 = Data(15)
                a17 = Data(16) : a18 = Data(17) : a19 = Data(18) : a20 = Data(19)

                ' The default file is reopened for each row of fxy and scanned from its top every
                ' time.
                parser2 = My.Computer.FileSystem.OpenTextFieldParser(fname)
                parser2.Delimiters = delimiters
                Do While Not parser2.EndOfData
                    Data = parser2.ReadFields()
                    p = Data(0) : q = Data(1) : r = Data(2) : s = Data(3)
                    t = Data(4) : u = Data(5) : v = Data(6) : w = Data(7)
                    x = Data(8) : y = Data(9) : z = Data(10) : a = Data(11)
                    b = Data(12) : c = Data(13) : d = Data(14) : f = Data(15)
                    g = Data(16) : h = Data(17) : j = Data(18) : mx = Data(19)

                    '...here we will compare item code and if it is same then we can upadte the defaults.....
                    u = "" '...item equipment and others items will be unique and thare is only one entry so defaults are entered..Not reset

                    ' A default row whose first field equals the item's code supplies its rate t,
                    ' and the scan stops at the first such row.
                    If p = a1 Then
                        sw.Write(LTrim(a1) & "," & LTrim(a2) & "," & LTrim(a3) & "," & LTrim(a4) & "," & LTrim(t) & "," & LTrim(u) & "," & LTrim(a7) & "," & LTrim(a8) & "," & LTrim(a9) & "," & LTrim(a10) & "," & LTrim(a11) & "," & a12 & "," & a13 & "," & a14 & "," & a15 & "," & a16 & "," & a17 & "," & a18 & "," & a19 & "," & a20 & vbCrLf)
                        Exit Do
                    End If
                    ' A row marked "Append" in field 20 also takes the item, whatever its code,
                    ' when the item's field 3 is non-empty, and it stops the scan. So whichever of
                    ' a match or an "Append" row comes first decides which t is written.
                    If mx = "Append" And a3 <> "" Then
                        sw.Write(LTrim(a1) & "," & LTrim(a2) & "," & LTrim(a3) & "," & LTrim(a4) & "," & LTrim(t) & "," & LTrim(u) & "," & LTrim(a7) & "," & LTrim(a8) & "," & LTrim(a9) & "," & LTrim(a10) & "," & LTrim(a11) & "," & a12 & "," & a13 & "," & a14 & "," & a15 & "," & a16 & "," & a17 & "," & a18 & "," & a19 & "," & a20 & vbCrLf)
                        Exit Do
                    End If
                Loop
                parser2.Close()
                parser2.Dispose()
                a1 = "" : a2 = "" : a3 = "" : a4 = "" : a5 = "" : a6 = "" : a7 = ""
                a8 = "" : a9 = "" : a10 = "" : a11 = "" : a12 = "" : a13 = "" : a14 = "" : a15 = ""
                a16 = "" : a17 = "" : a18 = "" : a19 = "" : a20 = ""
            Loop
            parser1.Close()
            parser1.Dispose()
            '...close temp.txt   file 1st
            sw.Close()
            sw.Dispose()
            '...now copy temp.txt to default filename
            If System.IO.File.Exists(fname) Then
                System.IO.File.Delete(fname)
                System.IO.File.Copy(axm & "/temp.txt", fname, True)
            End If
            '...now delete temp.txt file
            System.IO.File.Delete(axm & "/temp.txt")
        Next
    End Sub
End Module
