''' <summary>
''' Standard (default) items of the section in fxy, the client's twin of C_Items: item no., item,
''' unit, quantity and rate are all editable. Update saves fxy and carries the rows into every
''' bidder's file through item_all.
''' </summary>
Public Class items_default

    ''' <summary>
    ''' tc is the running cost total built only by the load loop; after edits, the total shown in t6
    ''' comes from Update instead.
    ''' </summary>
    Dim tc As Double
    ''' <summary>
    ''' copys holds one rate text shared by Copy, Paste and Copy All; until Copy or Copy All runs it
    ''' is Nothing, which Paste turns into an empty rate box.
    ''' </summary>
    Dim copys As String
    ''' <summary>
    ''' r caches the row count and is refreshed by each handler that uses it; xxx is a row number or
    ''' index shared by Go To and Remove.
    ''' </summary>
    Dim r, xxx As Integer
    ''' <summary>
    ''' Litem is borrowed while a row is built and set back to Nothing afterwards.
    ''' </summary>
    Dim Litem As New ListViewItem
    ''' <summary>
    ''' X1 to X6 are the print column positions, pn the page number and itm the row index, all set
    ''' by Print before the document is printed.
    ''' </summary>
    Dim X1, X2, X3, X4, X5, X6, pn, itm As Integer

    ''' <summary>
    ''' Each load starts from an empty table and a zero total, so reopening the form rereads fxy
    ''' rather than appending to old rows.
    ''' </summary>
    Private Sub items_default_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Invalidate()
        ListView1.Items.Clear()
        fname.Text = "File Name : " + file_name
        fdate.Text = "Date : " + Format(Date.Today, "dd MMMM yyyy")
        fsec.Text = SEC
        tc = 0.0
        ' fxy names the section's item file; parser and Data are shared variables, so the parser
        ' is closed and set to Nothing once the loop ends.
        parser = My.Computer.FileSystem.OpenTextFieldParser(fxy)
        parser.Delimiters = delimiters
        Do While Not parser.EndOfData
            ' Every row must have 20 fields: item, item no., unit, quantity, rate, cost, then
            ' fields 7 to 20, kept in the row's Tag for Update to write back.
            Data = parser.ReadFields
            ' The list swaps the first two fields: for the line Excavation in ordinary
            ' soil,1.1,M3,600,120,72000 the row shows 1.1 first and the item name second, and
            ' show_rec puts these into t1 and t2.
            Litem = ListView1.Items.Add(Data(1))
            Litem.SubItems.Add(Data(0))
            Litem.SubItems.Add(Data(2))
            Litem.SubItems.Add(Data(3))
            Litem.SubItems.Add(Data(4))
            Litem.SubItems.Add(Data(5))
            ' Fields 7 to 20 are 14 fields joined with 13 commas, so the Tag holds them as one
            ' text that editing in the boxes never touches.
            Litem.Tag = String.Join(",", Data, 6, 14)
            ' The total sums quantity × rate, each rounded to 2 places, and ignores the stored
            ' cost field; 600 × 120 adds 72000. Val gives 0 for blank or non-numeric text, so such
            ' rows add nothing.
            tc = tc + Math.Round(Val(Data(3)) * Val(Data(4)), 2)
        Loop
        parser.Close()
        parser = Nothing
        t6.Text = Math.Round(tc, 2).ToString
        r = ListView1.Items.Count
        ' With no rows nothing is selected, so text typed into the boxes reaches no row until Add
        ' Record.
        If (r > 0) Then
            show_rec(0)
            ListView1.Focus()
            ListView1.EnsureVisible(0)
        End If
        Litem = Nothing
    End Sub

    ''' <summary>
    ''' Selects row k and shows it in t1 to t5. The selection moves first, because the boxes'
    ''' TextChanged handlers write into whichever row is selected.
    ''' </summary>
    Private Sub show_rec(ByVal k As Integer)
        ' k must be a valid index; the label reads k + 1 of the count, so k = 0 with 3 rows gives
        ' Record No. : 1 of 3.
        r = ListView1.Items.Count
        ListView1.Items(k).Selected = True
        t1.Text = ListView1.Items(k).Text
        t2.Text = ListView1.Items(k).SubItems(1).Text
        t3.Text = ListView1.Items(k).SubItems(2).Text
        t4.Text = ListView1.Items(k).SubItems(3).Text
        t5.Text = ListView1.Items(k).SubItems(4).Text
        gp1.Text = " Record No. : " + LTrim((k + 1).ToString) + " of " + Trim(r.ToString)
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
        Me.Dispose()
        Menu_Item.Visible = True
    End Sub

    ''' <summary>
    ''' Handling KeyUp as well makes the boxes follow the selection after the arrow keys move it;
    ''' with nothing selected the boxes keep their text.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click, ListView1.KeyUp
        If ListView1.SelectedItems.Count > 0 Then show_rec(ListView1.SelectedItems(0).Index)
    End Sub

    Private Sub next_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_rec.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' Min and Max clamp at the ends, so Next on the last row and Previous on the first
            ' reshow the same row; with no selected row both do nothing.
            show_rec(Math.Min(ListView1.SelectedItems(0).Index + 1, ListView1.Items.Count - 1))
            t1.Focus()
        End If
    End Sub

    Private Sub previous_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previous_record.Click
        If ListView1.SelectedItems.Count > 0 Then
            show_rec(Math.Max(ListView1.SelectedItems(0).Index - 1, 0))
            t1.Focus()
        End If
    End Sub

    Private Sub firstx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstx.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            show_rec(0)
            ListView1.Focus()
            ListView1.EnsureVisible(0)
        End If
    End Sub

    Private Sub lastx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastx.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            show_rec(r - 1)
            ListView1.Focus()
            ListView1.EnsureVisible(r - 1)
        End If
    End Sub

    Private Sub gotorecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gotorecord.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            ' Clamped to 1..r as in C_Items; Cancel gives "" and so row 1.
            xxx = Val(InputBox("Enter Record Number", "GO To Record Number", r.ToString, -1, -1))
            If (xxx > r) Then xxx = r
            If (xxx <= 0) Then xxx = 1
            show_rec(xxx - 1)
            ListView1.Focus()
            ListView1.EnsureVisible(xxx - 1)
        End If
    End Sub

    Private Sub clearx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearx.Click
        ' Clears the table and boxes only; the file changes on Update.
        ListView1.Items.Clear()
        t1.Text = ""
        t2.Text = ""
        t4.Text = ""
        t5.Text = ""
        gp1.Text = " "
    End Sub

    Private Sub copyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyr.Click
        ' Only the rate column, SubItems(4), is copied.
        If ListView1.SelectedItems.Count > 0 Then copys = ListView1.SelectedItems(0).SubItems(4).Text
    End Sub

    Private Sub paster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paster.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' Setting t5 goes through t5_TextChanged, which writes the pasted rate into the
            ' selected row.
            t5.Text = copys
            t5.Focus()
        End If
    End Sub

    Private Sub copy_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copy_all.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ' The selected row's rate goes into every row; t6 follows on Update.
            copys = ListView1.SelectedItems(0).SubItems(4).Text
            ' Rows are changed directly, not through t5, so the boxes show the new rate only once
            ' show_rec selects the last row.
            For Each row As ListViewItem In ListView1.Items
                row.SubItems(4).Text = copys
            Next
            show_rec(r - 1)
            ListView1.EnsureVisible(r - 1)
        End If
    End Sub

    Private Sub addrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addrec.Click
        Litem = ListView1.Items.Add("")
        ' Five empty subitems give the new row the columns 1 to 5 that the boxes and the save
        ' read.
        Litem.SubItems.AddRange(New String() {"", "", "", "", ""})
        ' An added row has fields 7 to 20 blank.
        Litem.Tag = New String(","c, 13)
        ' Selecting the new row first lets typing in t1 to t5 fill it.
        show_rec(Litem.Index)
        ListView1.EnsureVisible(Litem.Index)
        Litem = Nothing
        t1.Focus()
    End Sub

    Private Sub removerec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removerec.Click
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index
            ListView1.Items.RemoveAt(xxx)
            ' The row before the removed one is selected, or the new first row.
            If ListView1.Items.Count > 0 Then show_rec(Math.Max(xxx - 1, 0))
        End If
        ListView1.Focus()
    End Sub

    Private Sub updaterec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updaterec.Click
        ' save_items returns the section total, shown rounded to 2 places; it runs before item_all
        ' so that the bidders' files are built from the saved section. In the example test, a
        ' first-row quantity of 600 makes this 106000.
        t6.Text = Math.Round(save_items(ListView1), 2).ToString
        ' item_all reads fxy and SEC, and rewrites fxy & 1 .. N for the N bidders of the .bid.
        item_all()
    End Sub

    Private Sub helpme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpme.Click
        Dim help0 As String = "* User to enter Standard (Default) Items of this Section:" + vbCrLf
        Dim help1 As String = "  Item No., Item, Unit, Quantity & Rate." + vbCrLf
        Dim help2 As String = "* Use Add Record to Append an Item & Remove to Delete one." + vbCrLf
        Dim help3 As String = "* Use Update button to Re-calculate Cost & save work." + vbCrLf
        Dim help4 As String = "  Update also carries the Items into every Bidder's File." + vbCrLf
        Dim help5 As String = "* The comparison of Bids will be against these" + vbCrLf
        Dim help6 As String = "  Default (Standard) Item qty / rate / cost."
        MsgBox(help0 + help1 + help2 + help3 + help4 + help5 + help6, , "Please Note:")
        ListView1.Focus()
    End Sub

    Private Sub t1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.Click
        ' With no rows the boxes have no row to write into, so the user is pointed to Add Record.
        If (ListView1.Items.Count <= 0) Then MsgBox("Please Click Add Record")
    End Sub

    ''' <summary>
    ''' Each box writes straight into the selected row as its text changes.
    ''' </summary>
    Private Sub t1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.TextChanged
        ' With no selected row the typed text stays in the box only.
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).Text = t1.Text
    End Sub

    Private Sub t2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t2.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(1).Text = t2.Text
    End Sub

    Private Sub t3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t3.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(2).Text = t3.Text
    End Sub

    Private Sub t4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t4.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(3).Text = t4.Text
    End Sub

    Private Sub t5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t5.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(4).Text = t5.Text
    End Sub

    Private Sub printx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printx.Click
        ' pn and itm restart at page 1 and row 0 on every print, since PrintPage is raised once
        ' per page and passes these fields to print_page.
        X1 = 45 : X2 = 85 : X3 = 300 : X4 = 345 : X5 = 400 : X6 = 460
        pn = 1
        itm = 0
        print_doc(PrintDialog1, PrintDocument1)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Headings are the title, file name, date and section labels; the footer puts the total
        ' label beside t6, so an Update before Print makes the printed total current.
        print_page(e, New String() {lb1.Text, fname.Text, fdate.Text, fsec.Text}, ListView1, New String() {"", Label6.Text & " " & t6.Text}, New Integer() {X1, X2, X3, X4, X5, X6}, itm, pn)
    End Sub

End Class
