' Shows a cost table built from a temporary text file and lets the user move through it, sort it,
' remove rows and print it. On load, the form reads several delimited files. Their paths are
' file_name with its last three characters replaced. Each cost row is scaled by factors looked up
' on its third field, and then one "ALL" total row is added for each index from 0 to nb. The
' fields r, xxx and Litem are scratch state shared by all handlers, and each handler reloads r
' from ListView1 before using it. gp1 always shows a 1-based "n of total" record label.
Imports System.IO
Imports System.Math
Imports System.Drawing.Printing
Public Class change_cost
    ''' <summary>
    ''' Dispose does not end this handler, so tempx is still read afterwards. If Load stopped early
    ''' and never set tempx, File.Exists gets Nothing, returns False, and nothing is deleted.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
        Me.Dispose()
        If File.Exists(tempx) Then
            File.Delete(tempx)
        End If
    End Sub
    Dim Litem As New ListViewItem
    Dim r, xxx As Integer
    Dim tempx As String
    Dim p1, p2, p3, p4, p5, p6 As String
    ''' <summary>
    ''' Indexed by the numeric value of the first column. Load sizes these arrays to hold indices 0
    ''' to nb and sets them to Nothing once the total rows exist.
    ''' </summary>
    Dim j1() As Integer
    Dim j4(), jcost() As Double
    Dim j2(), j3() As String
    Dim nb As Integer
    Dim tableFont, Font2 As Font
    Dim X1, X2, X3, X4, X5, X6, X7, X8, X9, X10, X11, X12, X13, X14, Y, pn, itm As Integer
    ''' <summary>
    ''' Index is 0-based, so one is added for display. The third of 20 rows shows " Record No. : 3
    ''' of 20".
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index
            xxx = xxx + 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
        End If
    End Sub
    ''' <summary>
    ''' KeyDown and KeyUp refresh the label the same way Click does, so it follows keyboard
    ''' selection too.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
        End If
    End Sub
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index
            xxx = xxx + 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
        End If
    End Sub
    Private Sub next_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_rec.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index
            Dim nx As Integer = xxx + 1
            ' On the last row nx would equal r, so it is held at r - 1. Index 19 of 20 stays at
            ' "20 of 20".
            If nx > r - 1 Then
                nx = r - 1
            End If
            ListView1.Items(nx).Selected = True
            gp1.Text = " Record No. : " + LTrim((nx + 1).ToString) + " of " + Trim(r.ToString)
        End If
    End Sub
    Private Sub previous_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previous_record.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index
            Dim px As Integer = xxx - 1
            ' At the first row px would be -1, so it is clamped to 0 and the label stays at "1 of
            ' r".
            If px < 0 Then
                px = 0
            End If
            ListView1.Items(px).Selected = True
            gp1.Text = " Record No. : " + LTrim((px + 1).ToString) + " of " + Trim(r.ToString)
        End If
    End Sub
    Private Sub firstx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstx.Click
        r = ListView1.Items.Count
        ' Guards against indexing an empty list.
        If r > 0 Then
            ListView1.Items(0).Selected = True
            gp1.Text = " Record No. : 1 of " + Trim(r.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(0)
        End If
    End Sub
    Private Sub lastx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastx.Click
        r = ListView1.Items.Count
        If r > 0 Then
            ListView1.Items(r - 1).Selected = True
            gp1.Text = " Record No. : " + LTrim(r.ToString) + " of " + Trim(r.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(r - 1)
        End If
    End Sub
    Private Sub gotorecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gotorecord.Click
        r = ListView1.Items.Count
        If r > 0 Then
            Dim answer As String = InputBox("Enter Record Number", "GO To Record Number", r.ToString)
            ' Val reads only a leading number. "abc" gives 0, which becomes 1, and "999" with 20
            ' rows becomes 20, so the index passed below is always valid.
            Dim recNo As Integer = CInt(Val(answer))
            If recNo > r Then
                recNo = r
            End If
            If recNo <= 0 Then
                recNo = 1
            End If
            ListView1.Items(recNo - 1).Selected = True
            gp1.Text = " Record No. : " + LTrim(recNo.ToString) + " of " + Trim(r.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(recNo - 1)
        End If
    End Sub
    Private Sub change_cost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Invalidate()
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = delimiters
        ' Every row overwrites a1 to a18, so nb comes from the 18th field of the last row only. nb
        ' later sets the upper bound of the totals arrays.
        While parser.EndOfData = False
            Data = parser.ReadFields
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
            nb = CInt(Val(a18))
        End While
        parser.Close()
        parser = Nothing
        r = ListView1.Items.Count
        If r > 0 Then
            ListView1.Items.Clear()
        End If
        fname.Text = "File Name : " + file_name
        fdate.Text = "Date : " + Format(DateTime.Today, "dd MMMM yyyy")
        ' Drops the last three characters to get the stem. For "job.abc" (length 7), Left 4 gives
        ' "job.", so the companion files are "job.st1", "job.st2" and "job.st3".
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        Dim tempx1 As String = ax + "st1"
        Dim tempx2 As String = ax + "st2"
        Dim tempx3 As String = ax + "st3"
        p1 = "" : p2 = "" : p3 = "" : p4 = "" : p5 = "" : p6 = ""
        ' Without st1 the form stays empty and tempx is never set.
        If File.Exists(tempx1) = False Then
            MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, tempx1)
            Exit Sub
        End If
        parser = My.Computer.FileSystem.OpenTextFieldParser(tempx1)
        parser.Delimiters = delimiters
        ' Each row overwrites p1 to p6, so the last row wins. Only p5 and p6 are used here.
        While parser.EndOfData = False
            Data = parser.ReadFields
            p1 = Data(0)
            p2 = Data(1)
            p3 = Data(2)
            p4 = Data(3)
            p5 = Data(4)
            p6 = Data(5)
        End While
        parser.Close()
        parser = Nothing
        ' A label is shown only when its percentage parses above zero. Text such as "abc" gives 0
        ' and clears the label.
        If CSng(Val(p5)) > 0.0! Then
            Label1.Text = "Increase in Sec. Costs by " + p5 + " % of STD."
        Else
            Label1.Text = ""
        End If
        If CSng(Val(p6)) > 0.0! Then
            Label2.Text = "Decrease in Sec. Costs by " + p6 + " % of STD."
        Else
            Label2.Text = ""
        End If
        Dim m1, m2, m3 As Single
        m1 = 0.0! : m2 = 0.0! : m3 = 0.0!
        axb = Directory.GetCurrentDirectory()
        ' The temporary file is looked for in the current working directory, not beside file_name.
        tempx = axb + "/tempx.txt"
        parser = My.Computer.FileSystem.OpenTextFieldParser(tempx)
        parser.Delimiters = delimiters
        While parser.EndOfData = False
            Data = parser.ReadFields
            a1 = Data(0)
            a2 = Data(1)
            a3 = Data(2)
            a4 = Data(3)
            a5 = Data(4)
            ' The fifth field is read and then blanked, so column five is always empty for these
            ' rows.
            a5 = ""
            Dim lala As String = ""
            Dim la6 As String = ""
            Dim la7 As String = ""
            Dim la8 As String = ""
            ' st2 is reopened and scanned once per row of tempx. Only the first row whose key
            ' equals a3 applies. With a4 "100" and a factor of 1.1, a4 becomes 110.
            parser2 = My.Computer.FileSystem.OpenTextFieldParser(tempx2)
            parser2.Delimiters = delimiters
            While parser2.EndOfData = False
                Data = parser2.ReadFields
                lala = Data(0)
                la6 = Data(1)
                If lala = a3 Then
                    ' Rounded to 2 decimals. The numeric result replaces the text held in a4.
                    a4 = Round(Val(a4) * Val(la6), 2)
                    Exit While
                End If
            End While
            parser2.Close()
            parser2 = Nothing
            parser3 = My.Computer.FileSystem.OpenTextFieldParser(tempx3)
            parser3.Delimiters = delimiters
            While parser3.EndOfData = False
                Data = parser3.ReadFields
                la7 = Data(0)
                la8 = Data(1)
                ' A matching row whose factor is exactly "1" does not stop the scan, so a later
                ' row with the same key can still apply. If 110 meets a factor of 0.95, it becomes
                ' 104.5.
                If la7 = a3 And la8 <> "1" Then
                    a4 = Round(Val(a4) * Val(la8), 2)
                    Exit While
                End If
            End While
            parser3.Close()
            parser3 = Nothing
            ' Rows already marked "ALL" are skipped, because the total rows are rebuilt below from
            ' the remaining rows.
            If a3 <> "ALL" Then
                Litem = ListView1.Items.Add(a1)
                Litem.SubItems.Add(a2)
                Litem.SubItems.Add(a3)
                Litem.SubItems.Add(a4)
                Litem.SubItems.Add(a5)
            End If
        End While
        parser.Close()
        parser = Nothing
        ' Each array gets nb + 1 slots, indices 0 to nb.
        ReDim Preserve j1(nb), j2(nb), j3(nb), j4(nb), jcost(nb)
        r = ListView1.Items.Count
        If r <= 0 Then
            Exit Sub
        End If
        ' Each row is selected and its cells are read back through SelectedItems(0).
        For i = 0 To r - 1
            ListView1.Items(i).Selected = True
            a1 = ListView1.SelectedItems(0).Text
            a2 = ListView1.SelectedItems(0).SubItems(1).Text
            a3 = ListView1.SelectedItems(0).SubItems(2).Text
            a4 = ListView1.SelectedItems(0).SubItems(3).Text
            a5 = ListView1.SelectedItems(0).SubItems(4).Text
            ' Val(a1) must fall within 0 to nb, or these assignments throw.
            j1(Val(a1)) = Val(a1)
            j2(Val(a1)) = a2
            j3(Val(a1)) = a3
            j4(Val(a1)) = Val(a4)
            ' jcost sums every row with the same first-column value. Two rows keyed 2 with costs
            ' 104.5 and 50 give jcost(2) = 154.5.
            jcost(Val(a1)) = jcost(Val(a1)) + Val(a4)
        Next
        ' One "ALL" row is added for every index 0 to nb, including indices no row used. Those
        ' show 0, an empty second column and a cost of 0.
        For i = 0 To j1.GetUpperBound(0)
            a1 = j1(Val(i)).ToString
            a2 = j2(Val(i))
            a3 = "ALL"
            a4 = Round(jcost(Val(i)), 2).ToString
            a5 = ""
            Litem = ListView1.Items.Add(a1)
            Litem.SubItems.Add(a2)
            Litem.SubItems.Add(a3)
            Litem.SubItems.Add(a4)
            Litem.SubItems.Add(a5)
        Next
        ' r is always above zero here, because the method already returned on an empty list.
        If r > 0 Then
            ListView1.Items(0).Selected = True
            xxx = 1
            ' The total now counts both the cost rows and the added "ALL" rows.
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(ListView1.Items.Count.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(0)
            Litem = Nothing
            Dim file2 As String
            Dim a3, b3, temp1 As String
            Dim n3 As Integer
            file2 = ""
            ' Lists each row of the "00X" companion file as literal text, followed by a separator
            ' and then each row of the "sec" companion file, all in t1.
            n3 = Len(file_name)
            n3 = n3 - 3
            temp1 = Strings.Left(file_name, n3)
            temp1 = temp1 + "00X"
            parser3 = My.Computer.FileSystem.OpenTextFieldParser(temp1)
            parser3.Delimiters = delimiters
            Dim temp2 As String
            While parser3.EndOfData = False
                Data = parser3.ReadFields
                a3 = Data(0)
                b3 = Data(1)
                file2 = file2 + "Bidder no. " + a3 + " is " + b3 + vbCrLf
            End While
            parser3.Close()
            parser3 = Nothing
            temp2 = " ----------------------------------------------------------------" + vbCrLf
            file2 = file2 & temp2
            n3 = Len(file_name)
            n3 = n3 - 3
            temp1 = Strings.Left(file_name, n3)
            temp1 = temp1 + "sec"
            parser3 = My.Computer.FileSystem.OpenTextFieldParser(temp1)
            parser3.Delimiters = delimiters
            While parser3.EndOfData = False
                Data = parser3.ReadFields
                a3 = Data(0)
                b3 = Data(1)
                file2 = file2 + "Section " + a3 + " : " + b3 + vbCrLf
            End While
            parser3.Close()
            parser3 = Nothing
            t1.Text = file2
            ' The arrays are released once totals are shown. Only ListView1 and t1 keep the
            ' results.
            j1 = Nothing : j2 = Nothing : j3 = Nothing : j4 = Nothing : jcost = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Shows fixed usage notes, then returns focus to the list so keyboard navigation continues.
    ''' </summary>
    Private Sub helpme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpme.Click
        Dim msg1 As String = "* Selected Sectional Cost Increased or Decreased," + vbCrLf
        Dim msg2 As String = "  by amount selected in Settings Option." + vbCrLf
        Dim msg3 As String = "* Click Column Header to Sort Cost in A/D Order." + vbCrLf
        Dim msg4 As String = "* Any other Column can be sorted similarly." + vbCrLf
        Dim msg5 As String = "* Remove Button Deletes selected Row." + vbCrLf
        MsgBox(msg1 + msg2 + msg3 + msg4 + msg5, , "Please Note:")
        ListView1.Focus()
    End Sub
    Private Sub printx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printx.Click
        ' The column offsets, page number and item counter are reset before each print job. They
        ' go to print_page through the PrintPage handler.
        X1 = 45 : X2 = 100 : X3 = 300 : X4 = 360 : X5 = 445
        pn = 1
        itm = 0
        print_doc(PrintDialog1, PrintDocument1)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' t1's lines are passed with an empty string placed before them, along with the header
        ' texts, the list, the column offsets and the counters.
        print_page(e, New String() {lb1.Text, fname.Text, fdate.Text, Label1.Text, Label2.Text}, ListView1, New String() {""}.Concat(t1.Lines).ToArray(), New Integer() {X1, X2, X3, X4, X5}, itm, pn)
    End Sub

    Public Class ListViewColumnSorter
        Implements IComparer
        ''' <summary>
        ''' ColumnToSort and OrderOfSort are Shared, so each new sorter starts with the column and
        ''' order left by the previous click. A click on the same header therefore flips between
        ''' ascending and descending, and a click on another header starts ascending.
        ''' </summary>
        Private Shared ColumnToSort As Integer
        Private Shared OrderOfSort As SortOrder
        Private ObjectCompare As CaseInsensitiveComparer
        Public Sub New()
            ObjectCompare = New CaseInsensitiveComparer()
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim compareResult As Integer
            Dim listviewX As ListViewItem
            Dim listviewY As ListViewItem
            listviewX = CType(x, ListViewItem)
            listviewY = CType(y, ListViewItem)
            ' Both cells go through Val, so a column of numbers sorts as numbers. Text such as a
            ' name becomes 0, and cells that tie that way sort as text.
            compareResult = ObjectCompare.Compare(Val(listviewX.SubItems(ColumnToSort).Text), Val(listviewY.SubItems(ColumnToSort).Text))
            ' When the numeric values tie, including two text cells that both become 0, the raw
            ' text decides case-insensitively. So "apple" sorts before "Banana".
            If compareResult = 0 Then compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)
            If (OrderOfSort = SortOrder.Ascending) Then
                Return compareResult
            ElseIf (OrderOfSort = SortOrder.Descending) Then
                Return (-compareResult)
            Else
                ' OrderOfSort starts as SortOrder.None, but the column-click handler always sets
                ' an order before sorting, so this branch is not reached from there.
                Return 0
            End If
        End Function
        Public Property SortColumn() As Integer
            Set(ByVal Value As Integer)
                ColumnToSort = Value
            End Set
            Get
                Return ColumnToSort
            End Get
        End Property
        Public Property Order() As SortOrder
            Set(ByVal Value As SortOrder)
                OrderOfSort = Value
            End Set
            Get
                Return OrderOfSort
            End Get
        End Property
    End Class
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Dim LVS As ListViewColumnSorter = New ListViewColumnSorter()
        ' On the very first click, SortColumn is 0 and Order is None. Clicking column 0 therefore
        ' takes this branch and, since Order is not Ascending, sorts ascending.
        If (e.Column = LVS.SortColumn) Then
            If (LVS.Order = SortOrder.Ascending) Then
                LVS.Order = SortOrder.Descending
            Else
                LVS.Order = SortOrder.Ascending
            End If
        Else
            LVS.SortColumn = e.Column
            LVS.Order = SortOrder.Ascending
        End If
        ' Assigning the sorter and calling Sort reorders the items through Compare. This can move
        ' the selected row, and gp1 is not refreshed here.
        ListView1.ListViewItemSorter = LVS
        ListView1.Sort()
    End Sub
    Private Sub removerec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removerec.Click
        r = ListView1.Items.Count
        If r > 0 Then
            If ListView1.SelectedItems.Count > 0 Then
                xxx = ListView1.SelectedItems(0).Index
                ' Only the first selected row is removed.
                ListView1.Items.Remove(ListView1.SelectedItems(0))
            End If
            r = ListView1.Items.Count
            If r = 0 Then
                Exit Sub
            End If
            Dim idx As Integer
            ' Selects the row just before the removed one, or the new first row if row 0 was
            ' removed. Removing index 3 selects index 2 and shows "3 of" the new count.
            idx = xxx - 1
            If idx < 0 Then
                idx = 0
            End If
            If idx >= 0 Then
                ListView1.Items(idx).Selected = True
                r = ListView1.Items.Count
                xxx = ListView1.SelectedItems(0).Index + 1
                gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
            End If
        End If
        ListView1.Focus()
    End Sub
End Class
