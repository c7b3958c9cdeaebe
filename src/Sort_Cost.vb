' A Windows Forms dialog that loads cost rows from a text file into a list view and marks each row
' whose cost lies a set percentage above or below the last reference row. It also lets the user
' browse, sort, remove, clear marks and print. On load it reads two percentage thresholds from an
' "st1" file named after file_name, then reads tempx.txt from the current directory, then builds a
' header text from the "00X" and "sec" files. The navigation handlers share the fields r and xxx
' and refresh r from the list before using it. Printing resets column offsets and page counters,
' and then each PrintPage passes labels, rows and header lines to print_page.
Imports System.IO

Public Class Sort_Cost
    Dim Litem As New ListViewItem
    ''' <summary>
    ''' r is the row count, read again by each handler. xxx is the selected position, one-based when
    ''' shown but a zero-based index inside next, previous and remove.
    ''' </summary>
    Dim r, xxx As Integer
    ''' <summary>
    ''' Path of the temporary data file, set on load and deleted when OK is clicked.
    ''' </summary>
    Dim tempx As String
    ''' <summary>
    ''' Fields of the settings file's last line; only p1 (percent over) and p2 (percent under) are
    ''' used.
    ''' </summary>
    Dim p1, p2, p3 As String
    Dim p4, p5, p6 As String
    Dim tableFont As Font
    Dim Font2 As Font
    ''' <summary>
    ''' X1 to X5 are the print column offsets set in printx_Click.
    ''' </summary>
    Dim X1, X2, X3, X4 As Integer
    Dim X5, X6, X7, X8 As Integer
    Dim X9, X10, X11, X12, X13 As Integer
    ''' <summary>
    ''' pn and itm are the page number and next row to print; both are reset before each print run.
    ''' </summary>
    Dim X14, Y, pn, itm As Integer
    ''' <summary>
    ''' The temp file is deleted after Dispose because the path lives in a field that Dispose does
    ''' not clear.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
        Me.Dispose()
        If File.Exists(tempx) Then
            File.Delete(tempx)
        End If
    End Sub

    ''' <summary>
    ''' Shows the one-based position, e.g. the third of 12 rows gives "Record No. : 3 of 12"; with
    ''' nothing selected the label keeps its old text.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        xxx = ListView1.SelectedItems(0).Index + 1
        gp1.Text = " Record No. : " & LTrim(xxx.ToString) & " of " & Trim(r.ToString)
    End Sub

    ''' <summary>
    ''' KeyDown runs before an arrow key moves the selection, so KeyUp repeats the update to show
    ''' the new row.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        xxx = ListView1.SelectedItems(0).Index + 1
        gp1.Text = " Record No. : " & LTrim(xxx.ToString) & " of " & Trim(r.ToString)
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        xxx = ListView1.SelectedItems(0).Index + 1
        gp1.Text = " Record No. : " & LTrim(xxx.ToString) & " of " & Trim(r.ToString)
    End Sub

    ''' <summary>
    ''' Moves one row down and stops at the end: with 10 rows and index 9 selected, idx 10 is
    ''' clamped back to 9.
    ''' </summary>
    Private Sub next_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_rec.Click
        Dim idx As Integer
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        xxx = ListView1.SelectedItems(0).Index
        idx = xxx + 1
        If idx > r - 1 Then
            idx = r - 1
        End If
        ListView1.Items(idx).Selected = True
        gp1.Text = " Record No. : " & LTrim((idx + 1).ToString) & " of " & Trim(r.ToString)
    End Sub

    ''' <summary>
    ''' Moves one row up and clamps at index 0, so the first row stays selected.
    ''' </summary>
    Private Sub previous_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previous_record.Click
        Dim idx As Integer
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        xxx = ListView1.SelectedItems(0).Index
        idx = xxx - 1
        If idx < 0 Then
            idx = 0
        End If
        ListView1.Items(idx).Selected = True
        gp1.Text = " Record No. : " & LTrim((idx + 1).ToString) & " of " & Trim(r.ToString)
    End Sub

    ''' <summary>
    ''' Walks every row, selecting it and blanking sub-item 4 (the remark cell holding ### or $$$)
    ''' through SelectedItems(0), then empties the record label.
    ''' </summary>
    Private Sub clearx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearx.Click
        r = ListView1.Items.Count
        If r <= 0 Then Exit Sub
        For i = 0 To r - 1
            ListView1.Items(i).Selected = True
            ListView1.SelectedItems(0).SubItems(4).Text = ""
        Next
        gp1.Text = " "
    End Sub

    Private Sub firstx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstx.Click
        r = ListView1.Items.Count
        If r <= 0 Then Exit Sub
        ListView1.Items(0).Selected = True
        gp1.Text = " Record No. : " & "1" & " of " & Trim(r.ToString)
        ListView1.Focus()
        ListView1.EnsureVisible(0)
    End Sub

    Private Sub lastx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastx.Click
        r = ListView1.Items.Count
        If r <= 0 Then Exit Sub
        ' The last index is r - 1, while the label shows r as its one-based number.
        ListView1.Items(r - 1).Selected = True
        gp1.Text = " Record No. : " & LTrim(r.ToString) & " of " & Trim(r.ToString)
        ListView1.Focus()
        ListView1.EnsureVisible(r - 1)
    End Sub

    ''' <summary>
    ''' The default answer is the last record number; Cancel or text gives Val 0, which is clamped
    ''' to 1.
    ''' </summary>
    Private Sub gotorecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gotorecord.Click
        Dim answer As String
        Dim recNo As Integer
        r = ListView1.Items.Count
        If r <= 0 Then Exit Sub
        answer = InputBox("Enter Record Number", "GO To Record Number", r.ToString)
        ' CInt rounds, so "3.7" becomes 4; 250 with 40 rows is then clamped to 40.
        recNo = CInt(Val(answer))
        If recNo > r Then recNo = r
        If recNo <= 0 Then recNo = 1
        ListView1.Items(recNo - 1).Selected = True
        gp1.Text = " Record No. : " & LTrim(recNo.ToString) & " of " & Trim(r.ToString)
        ListView1.Focus()
        ListView1.EnsureVisible(recNo - 1)
    End Sub

    Private Sub Sort_Cost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Invalidate()
        r = ListView1.Items.Count
        ' Clears rows left from an earlier load so rows are not added twice.
        If r > 0 Then
            ListView1.Items.Clear()
        End If
        fname.Text = "File Name : " & file_name
        fdate.Text = "Date : " & Format(Date.Today, "dd MMMM yyyy")
        ' Drops the last three characters of file_name, so "job.dat" gives "job." and src
        ' "job.st1".
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        Dim src As String
        src = ax & "st1"
        p1 = "" : p2 = "" : p3 = ""
        p4 = "" : p5 = "" : p6 = ""
        ' A missing settings file ends the load with an empty list and no header text.
        If Not File.Exists(src) Then
            MsgBox("The source file does not exist!", MsgBoxStyle.Exclamation, src)
            Exit Sub
        End If
        parser = My.Computer.FileSystem.OpenTextFieldParser(src)
        parser.Delimiters = delimiters
        ' Each line overwrites p1 to p6, so only the last line counts, and every line needs at
        ' least six fields or indexing Data(5) throws.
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
        ' Val turns non-numeric text into 0, which leaves the label empty and, below, turns that
        ' marker off.
        If CSng(Val(p1)) > 0 Then
            Label1.Text = "### Cost Greater than " & p1 & " % of STD."
        Else
            Label1.Text = ""
        End If
        If CSng(Val(p2)) > 0 Then
            Label2.Text = "$$$ Cost Less than " & p2 & " % of STD."
        Else
            Label2.Text = ""
        End If
        Dim z As Single = 0.0
        Dim y As Single = 0.0
        Dim x As Single = 0.0
        axb = Directory.GetCurrentDirectory
        ' tempx.txt is read from the current directory, not from the folder of file_name.
        tempx = axb + "/tempx.txt"
        parser = My.Computer.FileSystem.OpenTextFieldParser(tempx)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            a3 = Data(2)
            a4 = Data(3)
            a5 = Data(4)
            ' Any remark in the file is thrown away; the remark is worked out again below.
            a5 = ""
            ' A row whose first field is "0" sets the reference cost z; later rows compare against
            ' the latest z, and rows before any such row compare against 0.
            If a1 = "0" Then
                z = Math.Round(Val(a4), 2)
            End If
            If a1 <> "0" Then
                y = Math.Round(Val(a4), 2)
                ' With p1 = 10 and z = 200 the limit is 220, so a cost of 230 is marked ###; p1
                ' must be above 0.
                If y >= Math.Round(CSng((Val(p1) / 100#) + 1) * z, 2) And Math.Round(CSng(Val(p1)), 2) > 0 Then
                    a5 = "###"
                End If
            End If
            If a1 <> "0" Then
                x = Math.Round(Val(a4), 2)
                ' With p2 = 10 and z = 200 the limit is 180, so 170 is marked $$$. Being written
                ' last, $$$ wins when both tests pass, e.g. z = 0 and a cost of 0.
                If x <= Math.Round(CSng(1 - (Val(p2) / 100#)) * z, 2) And Math.Round(CSng(Val(p2)), 2) > 0 Then
                    a5 = "$$$"
                End If
            End If
            ' Five columns: the four fields plus the remark at sub-item 4, the cell clearx
            ' empties.
            Litem = ListView1.Items.Add(a1)
            Litem.SubItems.Add(a2)
            Litem.SubItems.Add(a3)
            Litem.SubItems.Add(a4)
            Litem.SubItems.Add(a5)
        End While
        parser.Close()
        parser = Nothing
        r = ListView1.Items.Count
        ' With no rows the load stops here and the header text t1 is never built.
        If r <= 0 Then Exit Sub
        ListView1.Items(0).Selected = True
        xxx = 1
        gp1.Text = " Record No. : " & LTrim(xxx.ToString) & " of " & Trim(r.ToString)
        ListView1.Focus()
        ListView1.EnsureVisible(0)
        Litem = Nothing
        Dim print_text As String = ""
        Dim flen As Integer
        Dim fpath As String
        Dim aq, bq As String
        Dim separate As String
        flen = Len(file_name)
        flen = flen - 3
        ' Same name stem as src, now with "00X"; each line becomes "Bidder no. <first> is
        ' <second>".
        fpath = Strings.Left(file_name, flen)
        fpath = fpath & "00X"
        parser3 = My.Computer.FileSystem.OpenTextFieldParser(fpath)
        parser3.Delimiters = delimiters
        While Not parser3.EndOfData
            Data = parser3.ReadFields()
            aq = Data(0)
            bq = Data(1)
            print_text = print_text & "Bidder no. " & aq & " is " & bq & vbCrLf
        End While
        parser3.Close()
        parser3 = Nothing
        ' A dashed line separates the bidder list from the section list read from the "sec" file.
        separate = " ----------------------------------------------------------------" & vbCrLf
        print_text = print_text & separate
        flen = Len(file_name)
        flen = flen - 3
        fpath = Strings.Left(file_name, flen)
        fpath = fpath & "sec"
        parser3 = My.Computer.FileSystem.OpenTextFieldParser(fpath)
        parser3.Delimiters = delimiters
        While Not parser3.EndOfData
            Data = parser3.ReadFields()
            aq = Data(0)
            bq = Data(1)
            print_text = print_text & "Section " & aq & " : " & bq & vbCrLf
        End While
        parser3.Close()
        parser3 = Nothing
        ' These lines are also printed, after an added blank line, by PrintDocument1_PrintPage.
        t1.Text = print_text
    End Sub

    Private Sub helpme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpme.Click
        Dim msg1, msg2, msg3, msg4, msg5, msg6, msg7, msg8 As String
        msg1 = "* Click Column Header to Sort Cost in A/D Order." & vbCrLf
        msg2 = "* Any other Column can be sorted similarly." & vbCrLf
        msg3 = "  ### Indicates Cost Greater than Standard cost," & vbCrLf
        msg4 = "  by % amount selected in Settings Option." & vbCrLf
        msg5 = "  $$$ Indicates Cost Less than Standard cost," & vbCrLf
        msg6 = "  by % amount selected in Settings Option." & vbCrLf
        msg7 = "* Remove Button Deletes selected Row." & vbCrLf
        msg8 = "* Clear Remark removes *** and $$$ markers." & vbCrLf
        MsgBox(msg1 & msg2 & msg3 & msg4 & msg5 & msg6 & msg7 & msg8, MsgBoxStyle.OkOnly, "Please Note:")
        ListView1.Focus()

    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        Dim ListViewColumnSorter1 As New ListViewColumnSorter
        ' Column and order are Shared, so this new sorter still sees those of the previous click.
        ' A click on the same header toggles between ascending and descending, and a click on
        ' another header starts ascending.
        If e.Column = ListViewColumnSorter1.SortColumn Then
            ' At first use the Shared values are column 0 and SortOrder.None, so a first click on
            ' column 0 takes the Else below and sorts ascending.
            If ListViewColumnSorter1.Order = SortOrder.Ascending Then
                ListViewColumnSorter1.Order = SortOrder.Descending
            Else
                ListViewColumnSorter1.Order = SortOrder.Ascending
            End If
        Else
            ListViewColumnSorter1.SortColumn = e.Column
            ListViewColumnSorter1.Order = SortOrder.Ascending
        End If
        ' Sorting reorders rows but leaves the record label as it was.
        ListView1.ListViewItemSorter = ListViewColumnSorter1
        ListView1.Sort()
    End Sub
    ''' <summary>
    ''' After removal the row before the removed one is selected, or the first row if the first was
    ''' removed. Removing index 3 selects index 2, shown as record 3.
    ''' </summary>
    Private Sub removerec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removerec.Click
        r = ListView1.Items.Count
        If r > 0 Then
            Dim idx As Integer
            If ListView1.SelectedItems.Count > 0 Then
                xxx = ListView1.SelectedItems.Item(0).Index
                ListView1.Items.Remove(ListView1.SelectedItems.Item(0))
            End If
            r = ListView1.Items.Count
            ' Stops once the list is empty, so no row is selected and the label keeps its old
            ' text.
            If r = 0 Then Exit Sub
            idx = xxx - 1
            If idx < 0 Then
                idx = 0
            End If
            If idx >= 0 Then
                ListView1.Items(idx).Selected = True
                r = ListView1.Items.Count
                xxx = ListView1.SelectedItems(0).Index + 1
                gp1.Text = " Record No. : " & LTrim(xxx.ToString) & " of " & Trim(r.ToString)
            End If
        End If
        ListView1.Focus()
    End Sub

    Private Sub printx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printx.Click
        ' Resetting pn to 1 and itm to 0 makes each print start at page one and the first row.
        X1 = 45 : X2 = 100 : X3 = 300 : X4 = 360 : X5 = 445
        pn = 1
        itm = 0
        print_doc(PrintDialog1, PrintDocument1)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Raised once per page; the header is the title, file name, date and both threshold
        ' labels, and the bidder and section lines follow a leading blank line.
        print_page(e, New String() {lb1.Text, fname.Text, fdate.Text, Label1.Text, Label2.Text}, ListView1, New String() {""}.Concat(t1.Lines).ToArray(), New Integer() {X1, X2, X3, X4, X5}, itm, pn)
    End Sub

    ''' <summary>
    ''' Compares two list rows by the Shared column and order for ListView.Sort.
    ''' </summary>
    Public Class ListViewColumnSorter
        Implements IComparer
        ''' <summary>
        ''' Shared, so every sorter instance and every open form sees the column and order of the
        ''' last click.
        ''' </summary>
        Private Shared ColumnToSort As Integer
        Private Shared OrderOfSort As SortOrder
        Private ObjectCompare As CaseInsensitiveComparer
        Public Sub New()
            ObjectCompare = New CaseInsensitiveComparer()
        End Sub
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim compareResult As Integer
            Dim listviewX As ListViewItem
            Dim listviewY As ListViewItem
            listviewX = CType(x, ListViewItem)
            listviewY = CType(y, ListViewItem)
            ' Both cells go through Val, so sorting is numeric. "20" sorts before "100", and text
            ' such as bidder names compares as 0, so cells that tie that way sort as text.
            compareResult = ObjectCompare.Compare(Val(listviewX.SubItems(ColumnToSort).Text), Val(listviewY.SubItems(ColumnToSort).Text))
            ' Equal numbers fall back to a case-insensitive text compare, so "Abc" and "abc" tie
            ' but "abc" and "xyz" do not.
            If compareResult = 0 Then compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)
            If (OrderOfSort = SortOrder.Ascending) Then
                Return compareResult
            ElseIf (OrderOfSort = SortOrder.Descending) Then
                Return (-compareResult)
            Else
                ' With SortOrder.None every pair ties, leaving the row order unspecified.
                Return 0
            End If
        End Function
        ''' <summary>
        ''' Reads and writes the Shared field, so setting it on one sorter changes all of them.
        ''' </summary>
        Public Property SortColumn() As Integer
            Set(ByVal Value As Integer)
                ColumnToSort = Value
            End Set
            Get
                Return ColumnToSort
            End Get
        End Property
        ''' <summary>
        ''' Also Shared; Descending negates every result of Compare.
        ''' </summary>
        Public Property Order() As SortOrder
            Set(ByVal Value As SortOrder)
                OrderOfSort = Value
            End Set
            Get
                Return OrderOfSort
            End Get
        End Property
    End Class
End Class
