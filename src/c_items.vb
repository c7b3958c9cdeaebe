' Loads a comma-separated file of item records into ListView1, shows the selected row's first five
' columns in the edit boxes t1 to t5, and keeps a rounded total of quantity times rate in t6. On
' load, each record's first six fields become visible columns, with the item number first and the
' serial number second, and fields 7 to 20 are joined into the row's Tag. Text typed into the
' boxes is written straight back into the selected row by the change handlers. The list view
' therefore always holds the current values, and the Update button hands the whole list to
' save_items. The navigation and copy handlers all start from SelectedItems(0), which the load
' handler sets up by selecting row 0, while printing resets column positions and page counters
' before print_doc runs.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO

Public Class C_Items


    Dim s1() As String
    ''' <summary>
    ''' ccc is one row's quantity times rate and tc is the running total of those values; both are
    ''' reset at the start of each load.
    ''' </summary>
    Dim ccc, tc As Double
    Dim copys, copyx, copyz As String
    ''' <summary>
    ''' r is refreshed from ListView1.Items.Count at the top of most handlers, so it is only current
    ''' inside the handler that set it. xxx is a row position, 1-based when shown to the user, and
    ''' rorigin keeps the row count seen right after loading.
    ''' </summary>
    Dim r, rorigin, xxx, h1, h2, i, xmax As Integer
    ''' <summary>
    ''' Litem holds the row just added during load and is set to Nothing once loading finishes.
    ''' </summary>
    Dim Litem As New ListViewItem
    Dim tableFont As Drawing.Font
    Dim Font2 As Font

    ''' <summary>
    ''' X1 to X6 are the horizontal positions of the printed columns, set in printx_Click; pn and
    ''' itm are the page and item counters passed to print_page on every page.
    ''' </summary>
    Dim X1, X2, X3, X4, X5, X6, X7, X8, X9, X10, X11, X12, X13, X14, Y As Integer
    Dim pn, itm As Integer


    ''' <summary>
    ''' The form is closed and disposed first, then the menu form is made visible again.
    ''' </summary>
    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
        Me.Dispose()
        C_Menu_Item.Visible = True
    End Sub
    ''' <summary>
    ''' The column mapping is t1 for the item number (the row Text), t2 for the serial number, t3
    ''' for the unit, t4 for the quantity and t5 for the rate. Every loaded row has six columns, so
    ''' SubItems(1) to SubItems(4) always exist.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
        End If
    End Sub

    ''' <summary>
    ''' For an arrow key, KeyDown is raised before the list view moves its selection, so this pass
    ''' shows the row being left; the KeyUp handler below catches the row that becomes selected.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
        End If
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
        End If
    End Sub


    ''' <summary>
    ''' Moves one row down and clamps at the last row. With 10 rows and index 9 selected, xxy
    ''' becomes 10, which is greater than 9, so the selection stays on row 9.
    ''' </summary>
    Private Sub next_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_rec.Click
        r = ListView1.Items.Count            ' total Records
        If (ListView1.SelectedItems.Count > 0) Then
            xxx = ListView1.SelectedItems(0).Index      ' last record
            Dim xxy As Integer = xxx + 1
            If (xxy > (r - 1)) Then xxy = r - 1
            ListView1.Items(xxy).Selected = True
            ' Setting each box fires its change handler, which writes the same value back into the
            ' newly selected row.
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            ' Writing the LTrim results back strips leading spaces from the row's cells, so moving
            ' through rows also tidies them.
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            ListView1.SelectedItems(0).SubItems(2).Text = LTrim(t3.Text)
            ListView1.SelectedItems(0).SubItems(3).Text = LTrim(t4.Text)
            ListView1.SelectedItems(0).SubItems(4).Text = LTrim(t5.Text)
            gp1.Text = " Record No. : " + LTrim((xxy + 1).ToString) + " of " + Trim(r.ToString)
            t1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Moves one row up and clamps at row 0. At index 0, xxy becomes -1 and is reset to 0.
    ''' </summary>
    Private Sub previous_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previous_record.Click
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            xxx = ListView1.SelectedItems(0).Index
            Dim xxy As Integer = xxx - 1
            If (xxy < 0) Then xxy = 0
            ListView1.Items(xxy).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            ListView1.SelectedItems(0).SubItems(2).Text = LTrim(t3.Text)
            ListView1.SelectedItems(0).SubItems(3).Text = LTrim(t4.Text)
            ListView1.SelectedItems(0).SubItems(4).Text = LTrim(t5.Text)
            t1.Focus()
            gp1.Text = " Record No. : " + LTrim((xxy + 1).ToString) + " of " + Trim(r.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Only the on-screen list and boxes are emptied. The source file is left untouched until the
    ''' next load or update.
    ''' </summary>
    Private Sub clearx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearx.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            ListView1.Items.Clear()
            t1.Text = ""
            t2.Text = ""
            t3.Text = ""
            t4.Text = ""
            t5.Text = ""
            gp1.Text = " "
        End If
    End Sub

    ''' <summary>
    ''' Jumps to row 0, and EnsureVisible scrolls the list back to the top.
    ''' </summary>
    Private Sub firstx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstx.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            ListView1.Items(0).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            ListView1.SelectedItems(0).SubItems(2).Text = LTrim(t3.Text)
            ListView1.SelectedItems(0).SubItems(3).Text = LTrim(t4.Text)
            ListView1.SelectedItems(0).SubItems(4).Text = LTrim(t5.Text)
            gp1.Text = " Record No. : " + "1" + " of " + Trim(r.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(0)
        End If
    End Sub

    ''' <summary>
    ''' Jumps to row r - 1, the last row; the shown record number equals the count.
    ''' </summary>
    Private Sub lastx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastx.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            ListView1.Items(r - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            ListView1.SelectedItems(0).SubItems(2).Text = LTrim(t3.Text)
            ListView1.SelectedItems(0).SubItems(3).Text = LTrim(t4.Text)
            ListView1.SelectedItems(0).SubItems(4).Text = LTrim(t5.Text)
            gp1.Text = " Record No. : " + LTrim(r.ToString) + " of " + Trim(r.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(r - 1)
        End If
    End Sub

    ''' <summary>
    ''' The prompt defaults to the row count. Val turns text that does not start with a number, or
    ''' the empty string returned by Cancel, into 0, and 0 clamps to record 1. With 10 rows, an
    ''' entry of 25 clamps to 10, and "3abc" gives 3.
    ''' </summary>
    Private Sub gotorecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gotorecord.Click
        r = ListView1.Items.Count
        If (r > 0) Then
            Dim answer As String = ""
            Dim recNo As Integer = 0
            answer = InputBox("Enter Record Number", "GO To Record Number", r.ToString, -1, -1)
            recNo = Val(answer)
            If (recNo > r) Then recNo = r
            If (recNo <= 0) Then recNo = 1
            ListView1.Items(recNo - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            t3.Text = ListView1.SelectedItems(0).SubItems(2).Text
            t4.Text = ListView1.SelectedItems(0).SubItems(3).Text
            t5.Text = ListView1.SelectedItems(0).SubItems(4).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            ListView1.SelectedItems(0).SubItems(2).Text = LTrim(t3.Text)
            ListView1.SelectedItems(0).SubItems(3).Text = LTrim(t4.Text)
            ListView1.SelectedItems(0).SubItems(4).Text = LTrim(t5.Text)
            gp1.Text = " Record No. : " + LTrim(recNo.ToString) + " of " + Trim(r.ToString)
            ListView1.Focus()
            ListView1.EnsureVisible(recNo - 1)
        End If

    End Sub

    ''' <summary>
    ''' Takes the rate (column 4) of the selected row and writes it into every row. It selects each
    ''' row in turn and writes through SelectedItems(0), then leaves the last row selected.
    ''' </summary>
    Private Sub copy_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copy_all.Click
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            ' a5 is shared state, also written by copyr and by the load loop. It keeps the copied
            ' rate available for paster afterwards.
            a5 = ListView1.SelectedItems(0).SubItems(4).Text
            For i = 0 To (r - 1)
                ListView1.Items(i).Selected = True
                ListView1.SelectedItems(0).SubItems(4).Text = a5
            Next
            t5.Text = a5
            gp1.Text = " Record No. : " + LTrim(r.ToString) + " of " + Trim(r.ToString)
            ListView1.Items(r - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            ListView1.Focus()
            ListView1.EnsureVisible(r - 1)
        End If
    End Sub

    ''' <summary>
    ''' Stores only the selected row's rate in a5; nothing is changed until paster runs.
    ''' </summary>
    Private Sub copyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyr.Click
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            a5 = ListView1.SelectedItems(0).SubItems(4).Text
        End If
    End Sub

    ''' <summary>
    ''' Pastes the rate last put into a5. If nothing was copied since loading, that is the rate of
    ''' the file's last record, because the load loop leaves a5 there.
    ''' </summary>
    Private Sub paster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paster.Click
        r = ListView1.Items.Count
        If (ListView1.SelectedItems.Count > 0) Then
            ListView1.SelectedItems(0).SubItems(4).Text = a5
            t5.Text = a5
            t1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Any rows left over are cleared before the file is parsed again, so reloading never appends
    ''' duplicates.
    ''' </summary>
    Private Sub c_items_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Invalidate()
        r = ListView1.Items.Count                          ' Records to be deleted
        If (r > 0) Then
            ListView1.Items.Clear()
        End If
        fname.Text = "File Name : " + file_name
        fdate.Text = "Date : " + Format(Date.Today, "dd MMMM yyyy")
        fsec.Text = SEC
        fbid.Text = axd
        tc = 0.0
        ccc = 0.0
        ' The path comes from fxy and the separators from delimiters. Each record must have at
        ' least 20 fields, because Data(19) is read unconditionally.
        parser = My.Computer.FileSystem.OpenTextFieldParser(fxy)   'parser 
        parser.Delimiters = delimiters                             ' reads .csv data
        Do While Not parser.EndOfData
            Data = parser.ReadFields                           ' add items list in 1st column
            a1 = Data(0)                                       ' S no
            a2 = Data(1)                                       ' item no.
            a3 = Data(2)                                       ' unit
            a4 = Data(3)                                       ' quant
            a5 = Data(4)                                       ' rate / unit
            a6 = Data(5)                                       ' cost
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
            ' The item number becomes the row Text and the serial number the first subitem, so the
            ' visible column order differs from the file's field order.
            Litem = ListView1.Items.Add(a2)
            Litem.SubItems.Add(a1)
            Litem.SubItems.Add(a3)
            Litem.SubItems.Add(a4)
            Litem.SubItems.Add(a5)
            Litem.SubItems.Add(a6)
            ' Fields 7 to 20 ride along in the row's Tag, for Update to write back.
            Litem.Tag = String.Join(",", Data, 6, 14)
            ' Val gives 0 for non-numeric text, so such a row adds nothing. For example, quantity
            ' "3" and rate "2.5" give 7.5, which is added to tc.
            ccc = Val(a4) * Val(a5)
            ccc = Math.Round(ccc, 2)                               ' round at 2 decimal places
            tc = tc + ccc
            ' i counts the records read; it is the same field later used as the loop index in
            ' copy_all_Click.
            i = i + 1
        Loop

        parser.Close()
        parser = Nothing
        r = ListView1.Items.Count
        If (r > 0) Then
            rorigin = r                        ' total records in table
            ' The first row is selected so the navigation buttons find a SelectedItems(0) to start
            ' from.
            ListView1.Items(0).Selected = True
            xxx = 1
            gp1.Text = " Record No. : " + LTrim(xxx.ToString) + " of " + Trim(r.ToString)
            t1.Text = ListView1.Items(0).Text
            t2.Text = ListView1.Items(0).SubItems(1).Text
            t3.Text = ListView1.Items(0).SubItems(2).Text
            t4.Text = ListView1.Items(0).SubItems(3).Text
            t5.Text = ListView1.Items(0).SubItems(4).Text
            ' The total is rounded again after summing the per-row rounded costs, which keeps
            ' floating-point residue out of the display.
            t6.Text = Math.Round(tc, 2).ToString
            ListView1.Focus()
            ListView1.EnsureVisible(0)
            Litem = Nothing
        End If
    End Sub

    Private Sub updaterec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updaterec.Click
        ' The whole list view is passed to save_items, and its returned value, rounded to two
        ' places, replaces the load-time total in t6.
        t6.Text = Math.Round(save_items(ListView1), 2).ToString
    End Sub

    ''' <summary>
    ''' Only shows fixed guidance text; no data is read or changed.
    ''' </summary>
    Private Sub helpme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpme.Click
        Dim help0 As String = "* User to enter Items Rates of Respective Bidders." + vbCrLf
        Dim help1, help2, help3 As String
        Dim help4 As String = "* The comparison of Bids will be against" + vbCrLf
        Dim help5 As String = "  Default (Standard) Item qty / rate / cost." + vbCrLf
        Dim help6 As String = "* If Rate is entered in Bidder's item but there" + vbCrLf
        Dim help7 As String = "  is no corresponding Quantity & Rate in Standard" + vbCrLf
        Dim help8 As String = "  Item, then Bidder's item rate will be ignored." + vbCrLf
        Dim help9 As String = "* All the item numbers, description & quantities" + vbCrLf
        Dim help10 As String = "  cannot be edited / deleted from this Bidders File." + vbCrLf
        Dim help11 As String = "* Only rates can be entered or edited." + vbCrLf
        help1 = "* Use Update button to Re-calculate Cost & save work." + vbCrLf
        help2 = "* Rates should include discount, rebate, installation, freight," + vbCrLf
        help3 = "  delivery, taxes, duties & costs during maintenance period etc."
        MsgBox(help0 + help4 + help5 + help6 + help7 + help8 + help9 + help10 + help11 _
            + help1 + help2 + help3, , "Please Note:")
        ' Focus goes back to the list so the arrow keys keep moving between rows.
        ListView1.Focus()
    End Sub

    ''' <summary>
    ''' Warns when the list is empty, since the boxes then have no row to write into.
    ''' </summary>
    Private Sub t1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.Click
        r = ListView1.Items.Count
        If (r <= 0) Then
            MsgBox("Please Click Add Record")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Each change handler writes its box into the matching column of the selected row; with no
    ''' selection the edit goes nowhere.
    ''' </summary>
    Private Sub t1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).Text = t1.Text
    End Sub

    Private Sub t2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t2.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(1).Text = t2.Text
    End Sub

    Private Sub t4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t4.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(3).Text = t4.Text
    End Sub

    Private Sub t5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t5.TextChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(4).Text = t5.Text
    End Sub

    ''' <summary>
    ''' t3 raises SelectedIndexChanged, so the unit column updates only when a different entry is
    ''' chosen.
    ''' </summary>
    Private Sub t3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t3.SelectedIndexChanged
        If (ListView1.SelectedItems.Count > 0) Then ListView1.SelectedItems(0).SubItems(2).Text = t3.Text
    End Sub


    ''' <summary>
    ''' The column positions and counters are reset here, before print_doc starts the job, so every
    ''' print begins on page 1 at the first item.
    ''' </summary>
    Private Sub printx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printx.Click
        X1 = 45 : X2 = 85 : X3 = 300 : X4 = 345 : X5 = 400 : X6 = 460
        pn = 1
        itm = 0
        print_doc(PrintDialog1, PrintDocument1)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The header passes the title, file name, date, and the section and bid labels joined on
        ' one line. The footer pairs an empty string with the total from t6, so the printed total
        ' is whatever was last shown there.
        print_page(e, New String() {lb1.Text, fname.Text, fdate.Text, fsec.Text & "    " & fbid.Text}, ListView1, New String() {"", Label6.Text & " " & t6.Text}, New Integer() {X1, X2, X3, X4, X5, X6}, itm, pn)
    End Sub

End Class
