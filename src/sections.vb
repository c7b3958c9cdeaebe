' Loads two comma-separated files into a two-column list and lets the user browse and edit the
' rows through the t1 and t2 boxes, then print them. On load, the main file's fields are read into
' a1 to a18, and the companion ".sec" file fills the list with code and description rows. The
' navigation handlers (first, previous, next, last, go-to, list clicks and keys) follow one
' pattern: select a row, copy its text into t1 and t2, then update the record label gp1. Because
' t1 and t2 write back into the selected row as they change, every assignment to them also
' rewrites that row. No handler here writes the rows back to disk. Printing keeps its state in pn
' and itm across PrintPage calls.
Imports Microsoft.VisualBasic.FileIO
Imports System.Drawing.Printing

''' <summary>
''' Editor for section or group codes and their descriptions. The list holds the working rows. t1
''' and t2 edit the selected row in place through their TextChanged handlers, and every handler below
''' that reads the selected row does nothing while no row is selected.
''' </summary>
Public Class sections
    ''' <summary>
    ''' Clipboard for one row, filled by copyr_Click and read by paster_Click; both stay Nothing
    ''' until copyr is clicked.
    ''' </summary>
    Dim copyx As String
    Dim copys As String
    ''' <summary>
    ''' Row count cache, recomputed at the start of nearly every handler before use.
    ''' </summary>
    Dim r As Integer
    ''' <summary>
    ''' Holds a 0-based index in some handlers and a 1-based record number in others, so read it
    ''' only where it was just set.
    ''' </summary>
    Dim xxx As Integer
    Dim Litem As New ListViewItem
    Dim s1() As String
    Dim tableFont As Font
    Dim Font2 As Font
    ''' <summary>
    ''' X1 and X2 are the x positions of the two printed columns, set in printx_Click.
    ''' </summary>
    Dim X1 As Integer, X2 As Integer, X3 As Integer, X4 As Integer, X5 As Integer
    Dim X6 As Integer, X7 As Integer, X8 As Integer, X9 As Integer, X10 As Integer
    Dim X11 As Integer, X12 As Integer, X13 As Integer, X14 As Integer
    ''' <summary>
    ''' Y is the current print line in points; pn is the page number and itm the next list row to
    ''' print, and both survive from one PrintPage call to the next.
    ''' </summary>
    Dim Y As Integer, pn As Integer, itm As Integer


    Private Sub sections_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim currentRecord As String()
        Dim sep() As String
        sep = {","}
        ' First pass over the main file: each record must have at least 18 fields or the indexing
        ' throws, and every record overwrites a1 to a18, so afterwards they hold only the last
        ' record's values.
        Dim parser As FileIO.TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = sep
        While Not parser.EndOfData
            currentRecord = parser.ReadFields
            a1 = currentRecord(0)
            a2 = currentRecord(1)
            a3 = currentRecord(2)
            a4 = currentRecord(3)
            a5 = currentRecord(4)
            a6 = currentRecord(5)
            a7 = currentRecord(6)
            a8 = currentRecord(7)
            a9 = currentRecord(8)
            a10 = currentRecord(9)
            a11 = currentRecord(10)
            a12 = currentRecord(11)
            a13 = currentRecord(12)
            a14 = currentRecord(13)
            a15 = currentRecord(14)
            a16 = currentRecord(15)
            a17 = currentRecord(16)
            a18 = currentRecord(17)
        End While
        parser.Close()
        parser = Nothing
        ' Empties the list before filling it, so a second load does not append to rows already
        ' present.
        r = ListView1.Items.Count()
        If r > 0 Then
            ListView1.Items.Clear()
        End If

        fname.Text = "File Name : " & file_name
        fdate.Text = "Date : " & Format(Date.Today, "dd MMMM yyyy")

        ' Builds the companion path by dropping the last three characters and appending "sec".
        ' Example: "job.dat" has length 7, so aa is 4, giving "job." and then "job.sec".
        aa = Len(file_name)
        aa = aa - 3
        ax = Microsoft.VisualBasic.Left(file_name, aa)
        ax = ax & "sec"

        parser = My.Computer.FileSystem.OpenTextFieldParser(ax)
        parser.Delimiters = sep
        ' Each companion record gives a row: field 0 is the code and field 1 the description, so
        ' each record needs at least two fields.
        While Not parser.EndOfData
            currentRecord = parser.ReadFields
            a1 = currentRecord(0)
            a2 = currentRecord(1)
            Litem = ListView1.Items.Add(a1)
            Litem.SubItems.Add(a2)
        End While
        parser.Close()
        parser = Nothing

        ' An empty companion file leaves no record to select.
        If ListView1.Items.Count = 0 Then Exit Sub
        ' Setting t1 and t2 raises their TextChanged handlers, which write the same text back into
        ' the selected row. xxx becomes the 1-based record number shown in gp1.
        ListView1.Items(0).Selected = True
        t1.Text = ListView1.Items(0).Text
        t2.Text = ListView1.Items(0).SubItems(1).Text
        xxx = ListView1.SelectedItems(0).Index + 1
        gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        ' Closes the form without saving; the edited rows exist only in ListView1.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the code box into the selected row on each keystroke, which is how edits reach the
    ''' list. r is refreshed but not used here.
    ''' </summary>
    Private Sub t1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.TextChanged
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems(0).Text = t1.Text
        End If
    End Sub

    ''' <summary>
    ''' Same as t1_TextChanged, but for the description column (SubItems(1)).
    ''' </summary>
    Private Sub t2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t2.TextChanged
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems(0).SubItems(1).Text = t2.Text
        End If
    End Sub


    ''' <summary>
    ''' Shows the clicked row's number and loads its texts into the boxes, which rewrite the same
    ''' values back into the row.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Click
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
        End If
    End Sub
    ''' <summary>
    ''' KeyDown fires before the list handles the key, so the boxes show the row that was selected
    ''' before an arrow key moved it; KeyUp below then shows the new row.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
        End If
    End Sub

    ''' <summary>
    ''' Runs after the key has been processed, so after arrow navigation the boxes and label match
    ''' the row that is now selected.
    ''' </summary>
    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
        End If
    End Sub
    Private Sub next_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_rec.Click
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            ' Moves one row down and stops at the last row. Example: with r = 5 and index 4
            ' selected, idx becomes 5, is clamped to 4, and the label stays at 5.
            xxx = ListView1.SelectedItems(0).Index
            Dim idx As Integer = xxx + 1
            If idx > r - 1 Then
                idx = r - 1
            End If
            ListView1.Items(idx).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ' Writes the row back with leading spaces removed, so moving onto a row strips its
            ' leading blanks; t1 and t2 still show the untrimmed text.
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            gp1.Text = " Edit Record No. : " & LTrim((idx + 1).ToString) & " "
            t1.Focus()
        End If
    End Sub

    Private Sub previous_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previous_record.Click
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            ' Moves one row up and stops at the first. Example: from index 0, idx becomes -1, is
            ' clamped to 0, and the label shows 1.
            xxx = ListView1.SelectedItems(0).Index
            Dim idx As Integer = xxx - 1
            If idx < 0 Then
                idx = 0
            End If
            ListView1.Items(idx).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            t1.Focus()
            gp1.Text = " Edit Record No. : " & LTrim((idx + 1).ToString) & " "
        End If
    End Sub

    ''' <summary>
    ''' Blanks both columns of every row but keeps the rows, so the count and record numbers stay
    ''' the same.
    ''' </summary>
    Private Sub clearx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearx.Click
        r = ListView1.Items.Count()
        If r > 0 Then
            For i As Integer = 0 To r - 1
                ' Each row is selected before it is written because the writes go through
                ' SelectedItems(0).
                ListView1.Items(i).Selected = True
                ListView1.SelectedItems(0).Text = ""
                ListView1.SelectedItems(0).SubItems(1).Text = ""
            Next
            t1.Text = ""
            t2.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Selects row 0, reloads the boxes and trims leading blanks from that row, as next_rec_Click
    ''' does.
    ''' </summary>
    Private Sub firstx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstx.Click
        r = ListView1.Items.Count()
        If r > 0 Then
            ListView1.Items(0).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            t1.Focus()
            gp1.Text = " Edit Record No. : 1 "
        End If
    End Sub

    ''' <summary>
    ''' Selects the last row; the label uses r directly because the last row's 1-based number equals
    ''' the count.
    ''' </summary>
    Private Sub lastx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastx.Click
        r = ListView1.Items.Count()
        If r > 0 Then
            ListView1.Items(r - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            t1.Focus()
            gp1.Text = " Edit Record No. : " & LTrim(r.ToString) & "  "
        End If
    End Sub

    Private Sub gotorecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gotorecord.Click
        r = ListView1.Items.Count()
        If r > 0 Then
            ' Val reads only a leading number, so an empty answer (including Cancel) or text such
            ' as "abc" gives 0 and lands on record 1. Anything above r is clamped to r: with r =
            ' 10, "25" goes to record 10.
            Dim answer As String = InputBox("Enter Record Number", "GO To Record Number", r.ToString)
            Dim recNo As Integer = CInt(Val(answer))
            If recNo > r Then
                recNo = r
            End If
            If recNo <= 0 Then
                recNo = 1
            End If
            ListView1.Items(recNo - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).Text
            t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).Text = LTrim(t1.Text)
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t2.Text)
            t1.Focus()
            gp1.Text = " Record No. : " & LTrim(recNo.ToString) & "  "
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row's code and description into every row. The values are read before
    ''' the loop because the loop changes the selection. The label then shows the count r rather
    ''' than a position.
    ''' </summary>
    Private Sub copy_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copy_all.Click
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            Dim cpya As String
            Dim cpyb As String
            cpya = ListView1.SelectedItems(0).Text
            cpyb = ListView1.SelectedItems(0).SubItems(1).Text
            For i As Integer = 0 To r - 1
                ListView1.Items(i).Selected = True
                ListView1.SelectedItems(0).Text = cpya
                ListView1.SelectedItems(0).SubItems(1).Text = cpyb
            Next
            t1.Text = cpya
            t2.Text = cpyb
            gp1.Text = " Record No. : " & LTrim(r.ToString) & "  "
        End If
    End Sub

    ''' <summary>
    ''' Saves the selected row into copyx and copys for a later paste; it does nothing when no row
    ''' is selected.
    ''' </summary>
    Private Sub copyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyr.Click
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            copyx = ListView1.SelectedItems(0).Text
            copys = ListView1.SelectedItems(0).SubItems(1).Text
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the selected row with the saved pair; before any copy, both columns become empty
    ''' text.
    ''' </summary>
    Private Sub paster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paster.Click
        r = ListView1.Items.Count()
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems(0).Text = copyx
            ListView1.SelectedItems(0).SubItems(1).Text = copys
            ' Setting t1 and t2 rewrites the record that was just pasted, leaving it unchanged.
            t1.Text = copyx
            t2.Text = copys
            t2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected row and then selects the row above it, or the first row when the
    ''' deleted one was first. Example: deleting index 3 of 6 leaves 5 rows, selects index 2, and
    ''' shows "Record No. : 3 of 5".
    ''' </summary>
    Private Sub removerec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles removerec.Click
        r = ListView1.Items.Count()
        If r > 0 Then
            If ListView1.SelectedItems.Count > 0 Then
                xxx = ListView1.SelectedItems(0).Index
                ListView1.Items.Remove(ListView1.SelectedItems(0))
            End If
            r = ListView1.Items.Count()
            ' Stops once the list is empty, since there is no row left to select.
            If r = 0 Then
                Exit Sub
            End If
            Dim idx As Integer = xxx - 1
            If idx < 0 Then
                idx = 0
            End If
            If idx >= 0 Then
                ListView1.Items(idx).Selected = True
                t1.Text = ListView1.SelectedItems(0).Text
                t2.Text = ListView1.SelectedItems(0).SubItems(1).Text
                r = ListView1.Items.Count
                xxx = ListView1.SelectedItems(0).Index + 1
                gp1.Text = " Record No. : " & LTrim(xxx.ToString) & " of " & Trim(r.ToString)
            End If
        End If
        ListView1.Focus()
    End Sub

    Private Sub addrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addrec.Click
        ' The new row is selected first, so the cleared boxes write into it as the user types.
        Litem = ListView1.Items.Add("")
        Litem.SubItems.Add("")
        Litem.Selected = True
        t1.Text = ""
        t2.Text = ""
        r = ListView1.Items.Count()
        ' Scrolls the list so the appended last row is in view.
        ListView1.EnsureVisible(r - 1)
        gp1.Text = " Edit Record No. : " & LTrim(r.ToString) & " "
        t1.Focus()
    End Sub

    ''' <summary>
    ''' Shows usage notes only; no handler here checks for repeated codes or descriptions.
    ''' </summary>
    Private Sub helpme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpme.Click
        Dim msg1 As String, msg2 As String, msg3 As String, msg4 As String, msg5 As String
        Dim msg6 As String, msg7 As String, msg8 As String, msg9 As String
        msg1 = "1. Section Name Should not be repeated." & vbCrLf
        msg2 = "2. Do not Repeat Description, to avoid Confusion." & vbCrLf
        msg3 = "3. Use Add Button to Append Record." & vbCrLf
        msg4 = "4. A User can Delete all Sections & Add New Ones." & vbCrLf
        msg5 = "5. We have given Default Sections usually used" & vbCrLf
        msg6 = "   in Civil Engineering Construction." & vbCrLf
        msg7 = "6. The Material Sections shall be used, if Material" & vbCrLf
        msg8 = "   is Supplied by Client OR Materials required for" & vbCrLf
        msg9 = "   Purchase are to be Compared / Analyzed."
        MsgBox(msg1 & msg2 & msg3 & msg4 & msg5 & msg6 & msg7 & msg8 & msg9, MsgBoxStyle.OkOnly, "Please Note:")
        ListView1.Focus()
    End Sub

    Private Sub printx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printx.Click
        ' Resetting pn and itm before each print starts every job at page 1 and the first row,
        ' because PrintPage keeps them between calls.
        X1 = 45 : X2 = 145
        pn = 1
        itm = 0
        print_doc(PrintDialog1, PrintDocument1)
    End Sub

    ''' <summary>
    ''' Called once per page. Each page redraws the title, file name, date and column headings, then
    ''' prints rows from itm until the page fills or the rows run out.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Y = 100
        ' Mono draws a printer page in points whatever PageUnit says, so the page is laid out in
        ' points, and the paper size (hundredths of an inch) is turned into points below.
        e.Graphics.PageUnit = GraphicsUnit.Point
        e.Graphics.DrawString("ADD / EDIT / DELETE SECTIONS :", _
        New Font("Times New Roman", 16), Brushes.Black, X1, Y)
        Dim a As String, b As String, C As String
        a = "File Name : " & file_name
        b = "Date : " & Format(Date.Today, "dd MMMM yyyy")
        ' Header spacing in points: the title is at Y 100, the file name at 150, the date at 190,
        ' the column headings at 230, and the first row at 270.
        Y = Y + 50
        e.Graphics.DrawString(a, _
        New Font("Arial", 10), Brushes.Black, X1, Y)
        Y = Y + 40
        e.Graphics.DrawString(b, _
        New Font("Arial", 10), Brushes.Black, X1, Y)
        tableFont = New Font("Arial", 8)
        Font2 = New Font("Arial", _
        8, FontStyle.Bold)
        Y = Y + 40
        e.Graphics.DrawString("Section", Font2, _
        Brushes.Black, X1, Y)
        e.Graphics.DrawString("Description", Font2, _
        Brushes.Black, X2, Y)
        Y = Y + 40
        While itm < ListView1.Items.Count
            C = ListView1.Items(itm).Text
            e.Graphics.DrawString(C, _
            tableFont, Brushes.Black, X1, Y)
            C = ListView1.Items(itm).SubItems(1).Text
            e.Graphics.DrawString(C, _
            tableFont, Brushes.Black, X2, Y)
            ' Each row moves down by the font's line height plus a 5-point gap.
            Y = Y + tableFont.Height + 5
            With PrintDocument1.DefaultPageSettings
                ' PaperSize and Margins are in hundredths of an inch. Example: a height of 1100
                ' and a bottom margin of 100 break once Y passes 0.9 × 720 = 648 points.
                If Y > 0.9 * (.PaperSize.Height - .Margins.Bottom) * 0.72 Then
                    ' The page number is drawn at the bottom margin, converted to points by the
                    ' factor 0.72. Example: (1100 − 100) × 0.72 = 720.
                    Y = (PrintDocument1. _
                       DefaultPageSettings. _
                       PaperSize.Height - PrintDocument1. _
                       DefaultPageSettings.Margins.Bottom) * 0.72
                    C = "Page No. : " & pn.ToString
                    e.Graphics.DrawString(C, _
                    New Font("Arial", 10), Brushes.Black, X1, Y)
                    pn = pn + 1
                    ' The row just drawn is counted here because Return skips the increment at the
                    ' end of the loop; HasMorePages makes the printing framework call this handler
                    ' again for the next page.
                    itm = itm + 1
                    e.HasMorePages = True
                    Return
                End If
            End With
            itm = itm + 1
        End While
        ' The last page gets its number at the same bottom position, and HasMorePages = False ends
        ' the job.
        C = "Page No. : " & pn.ToString
        Y = (PrintDocument1.DefaultPageSettings.PaperSize.Height _
         - PrintDocument1.DefaultPageSettings.Margins.Bottom) * 0.72
        e.Graphics.DrawString(C, _
        New Font("Arial", 10), Brushes.Black, X1, Y)
        e.HasMorePages = False

    End Sub
End Class
