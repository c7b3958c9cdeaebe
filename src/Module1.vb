''' <summary>
''' Shared globals. item_all and report_default overwrite fxy, i and a1 to a20, so those values do
''' not survive a call into either routine.
''' </summary>
Module Module1
    Public axb As String
    Public axc As String
    Public axd As String
    Public ax As String
    Public fxx As String
    Public fxy As String

    Public dxm As String
    Public dym As String

    Public file_name As String
    Public SEC As String
    Public a1 As String
    Public a2 As String
    Public a3 As String
    Public a4 As String
    Public a5 As String
    Public a6 As String
    Public a7 As String
    Public a8 As String
    Public a9 As String
    Public a10 As String
    Public a11 As String
    Public a12 As String
    Public a13 As String
    Public a14 As String
    Public a15 As String
    Public a16 As String
    Public a17 As String
    Public a18 As String
    Public a19 As String
    Public a20 As String
    Public a21 As String
    Public a22 As String
    Public a23 As String
    Public a24 As String
    Public a25 As String
    Public a26 As String
    Public a27 As String
    Public a28 As String
    Public a29 As String
    Public a30 As String
    Public a31 As String
    Public a32 As String
    Public a33 As String
    Public a34 As String
    Public a35 As String
    Public i As Integer
    Public aa As Integer
    Public n As Integer
    Public fx As Integer
    Public counter As Integer
    Public report_counter As Integer
    Public parser As FileIO.TextFieldParser
    Public parser1 As FileIO.TextFieldParser
    Public parser2 As FileIO.TextFieldParser
    Public parser3 As FileIO.TextFieldParser
    Public sw As System.IO.StreamWriter  'output file
    Public sw1 As System.IO.StreamWriter  'output file fo reporting
    Public Data() As String
    Public apppathx As String
    Public apppath As String

    ''' <summary>
    ''' Comma is the only delimiter, so a field containing a comma splits into two unless it is
    ''' written in quotes, as csv_field writes it.
    ''' </summary>
    Public delimiters() As String = {","}

    ''' <summary>
    ''' ByRef, so the caller's variable is rounded too. Math.Round rounds halves to even, so 0.125
    ''' becomes 0.12.
    ''' </summary>
    Function fn(ByRef xxx As Single) As Single
        xxx = Math.Round(xxx, 2)
        Return xxx
    End Function

    Function fk(ByRef xxx As Double) As Double
        xxx = Math.Round(xxx, 2)
        Return xxx
    End Function

    ''' <summary>
    ''' A value as one field of a comma-separated file: a value holding a comma or a quote goes in
    ''' quotes, its quotes doubled, so that TextFieldParser reads it back whole.
    ''' </summary>
    Function csv_field(ByVal s As String) As String
        If InStr(s, ",") > 0 Or InStr(s, """") > 0 Then Return """" & Replace(s, """", """""") & """"
        Return s
    End Function

    ''' <summary>
    ''' Update of an item list (C_Items, items_default): each row's Cost becomes quantity x rate
    ''' rounded to 2 places, and fxy is rewritten with 20 fields a row, fields 7 to 20 being those
    ''' kept in the row's Tag. Returns the total of the rounded costs.
    ''' </summary>
    Function save_items(ByVal lv As ListView) As Double
        Dim total, cost As Double
        Dim row As ListViewItem
        Dim fw As IO.StreamWriter = IO.File.CreateText(fxy)
        For Each row In lv.Items
            cost = Math.Round(Val(row.SubItems(3).Text) * Val(row.SubItems(4).Text), 2)
            row.SubItems(5).Text = cost.ToString
            total = total + cost
            fw.WriteLine(row.SubItems(1).Text & "," & row.Text & "," & row.SubItems(2).Text & "," & row.SubItems(3).Text & "," & row.SubItems(4).Text & "," & cost.ToString & "," & row.Tag)
        Next
        fw.Close()
        Return total
    End Function

    ''' <summary>
    ''' Shows the print dialog for doc and prints when it answers OK, as projectedit.printy_Click does.
    ''' </summary>
    Sub print_doc(ByVal dlg As PrintDialog, ByVal doc As Printing.PrintDocument)
        dlg.Document = doc
        If dlg.ShowDialog() = DialogResult.OK Then doc.Print()
    End Sub

    ''' <summary>
    ''' One page of a printout in the shape of sections.PrintDocument1_PrintPage: from Y = 100 the
    ''' heading lines (the first large), wrapped at the right margin, the column headings of lv in
    ''' bold, then the rows of lv and the foot lines from itm on, each cell at its X, and
    ''' "Page No. : pn" at the foot of the page. A column hidden on screen (width 0) is left out.
    ''' itm and pn carry over to the next page, which starts again with the headings.
    ''' Positions are in points, as Mono draws a printer page whatever its PageUnit says; the
    ''' paper size in hundredths of an inch is turned into points for the margins.
    ''' </summary>
    Sub print_page(ByVal e As Printing.PrintPageEventArgs, ByVal heads() As String, ByVal lv As ListView, ByVal foot() As String, ByVal X() As Integer, ByRef itm As Integer, ByRef pn As Integer)
        Dim tableFont As New Font("Arial", 8)
        Dim Font2 As New Font("Arial", 8, FontStyle.Bold)
        Dim Font3 As New Font("Arial", 10)
        Dim Y As Single = 100
        Dim k, nrows As Integer
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim right As Single = (e.PageSettings.PaperSize.Width - e.PageSettings.Margins.Right) * 0.72
        For k = 0 To heads.Length - 1
            If k = 0 Then
                e.Graphics.DrawString(heads(k), New Font("Times New Roman", 16), Brushes.Black, New RectangleF(X(0), Y, right - X(0), 50))
                Y = Y + 50
            Else
                e.Graphics.DrawString(heads(k), Font3, Brushes.Black, New RectangleF(X(0), Y, right - X(0), 40))
                Y = Y + 40
            End If
        Next
        nrows = foot.Length
        If lv IsNot Nothing Then
            nrows = nrows + lv.Items.Count
            For k = 0 To lv.Columns.Count - 1
                If lv.Columns(k).Width > 0 Then e.Graphics.DrawString(lv.Columns(k).Text, Font2, Brushes.Black, X(k), Y)
            Next
            Y = Y + 40
        End If
        Dim bottom As Single = (e.PageSettings.PaperSize.Height - e.PageSettings.Margins.Bottom) * 0.72
        Do While itm < nrows
            If itm < nrows - foot.Length Then
                For k = 0 To lv.Columns.Count - 1
                    If lv.Columns(k).Width > 0 Then e.Graphics.DrawString(lv.Items(itm).SubItems(k).Text, tableFont, Brushes.Black, X(k), Y)
                Next
            Else
                e.Graphics.DrawString(foot(itm - nrows + foot.Length), tableFont, Brushes.Black, X(0), Y)
            End If
            Y = Y + tableFont.Height + 5
            itm = itm + 1
            ' As in sections, a page breaks once Y passes 0.9 of the foot.
            If Y > 0.9 * bottom Then Exit Do
        Loop
        e.Graphics.DrawString("Page No. : " & pn.ToString, Font3, Brushes.Black, X(0), bottom)
        pn = pn + 1
        e.HasMorePages = itm < nrows
    End Sub

End Module
