''' <summary>
''' Data-entry form with one list row per contractor. MultiSelect is False, so SelectedItems(0) is
''' the current record while a row is selected, and selecting an item moves the selection to it.
''' </summary>
Public Class Lv1

    Dim copys As String
    Dim r As Integer
    Dim xxx As Integer
    Dim Litem As New ListViewItem
    Private tableFont As Font
    Private Font2 As Font
    Dim X1, X2, X3, X4, X5, X6, X7, X8, X9, X10, X11, X12, X13, X14 As Integer
    Dim Y As Integer
    Dim pn, itm As Integer
    Private Sub Lv1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing the list first means that when this form is shown again, Load rebuilds the rows
        ' without duplicating the ones already there.
        r = ListView1.Items.Count
        If r > 0 Then
            ListView1.Items.Clear()
        End If
        fname.Text = "File Name : " & file_name
        fdate.Text = "Date : " & Format(Date.Today, "dd MMMM yyyy")
        Dim parser As Microsoft.VisualBasic.FileIO.TextFieldParser
        parser = My.Computer.FileSystem.OpenTextFieldParser(file_name)
        parser.Delimiters = New String() {","}
        Dim currentRow As String()
        ' Each row overwrites a1 to a18, so after the loop they hold only the last row's fields.
        ' The a18 value from that row is the row count used further down. A row with fewer than 18
        ' fields makes the indexing throw.
        While Not parser.EndOfData
            currentRow = parser.ReadFields()
            a1 = currentRow(0)
            a2 = currentRow(1)
            a3 = currentRow(2)
            a4 = currentRow(3)
            a5 = currentRow(4)
            a6 = currentRow(5)
            a7 = currentRow(6)
            a8 = currentRow(7)
            ' Fields 8 and 9 must parse as month/day/year dates, or Date.Parse throws.
            a9 = CStr(Date.Parse(currentRow(8), Globalization.CultureInfo.InvariantCulture))
            a10 = CStr(Date.Parse(currentRow(9), Globalization.CultureInfo.InvariantCulture))
            a11 = currentRow(10)
            a12 = currentRow(11)
            a13 = currentRow(12)
            a14 = currentRow(13)
            a15 = currentRow(14)
            a16 = currentRow(15)
            a17 = currentRow(16)
            a18 = currentRow(17)
        End While
        parser.Close()
        parser = Nothing
        Dim lxx As Integer
        ' The companion file name is file_name with its last three characters replaced by "00X".
        ' For example, "job.csv" has length 7, so Left keeps 4 characters, "job.", and the result
        ' is "job.00X".
        lxx = Len(file_name)
        lxx = lxx - 3
        Dim ffx As String
        ffx = Strings.Left(file_name, lxx)
        ffx = ffx & "00X"
        ' When the companion file exists, its rows decide the list and a18 is ignored. a1 and a2
        ' end up holding that file's last row.
        If System.IO.File.Exists(ffx) Then
            parser = My.Computer.FileSystem.OpenTextFieldParser(ffx)
            parser.Delimiters = New String() {","}
            Dim cuXX As String()
            While Not parser.EndOfData
                cuXX = parser.ReadFields()
                a1 = cuXX(0)
                a2 = cuXX(1)
                ' The row label uses the number stored in the file, not a running counter.
                Litem = ListView1.Items.Add("Contractor No. " & a1)
                Litem.SubItems.Add(a2)

            End While
            parser.Close()
            parser = Nothing
        Else
            ' Without a companion file, Val(a18) blank rows are created. For example, "5" gives
            ' Contractor No. 1 to 5 with empty names. Text that does not start with a number gives
            ' 0, so no rows are created.
            For k As Integer = 1 To Val(a18)
                Litem = ListView1.Items.Add("Contractor No. " & k.ToString)
                Litem.SubItems.Add("")
            Next
        End If
        ' An empty companion file or a zero count in a18 leaves the list empty, with no row to
        ' select.
        If ListView1.Items.Count = 0 Then Exit Sub
        ListView1.Items(0).Selected = True
        ' Setting t1.Text raises t1_TextChanged, which writes the same text back into the selected
        ' row, so the row is unchanged.
        t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
        xxx = ListView1.SelectedItems(0).Index + 1
        gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
    End Sub

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Litem = Nothing
        Dim lxx As Integer
        lxx = Len(file_name)
        lxx = lxx - 3
        Dim myf As String
        ' The name is derived the same way as in Lv1_Load, so the saved file is the one Load reads
        ' next time.
        myf = Strings.Left(file_name, lxx)
        Dim filetxt2 As String
        r = ListView1.Items.Count
        Dim k As Integer
        ' Every name is checked before CreateText replaces the companion file, so a blank name
        ' leaves the file as it was.
        For k = 0 To r - 1
            ' Selecting row k makes it SelectedItems(0). The blank row stays selected.
            ListView1.Items(k).Selected = True
            ' A name made only of spaces is not empty, so it passes this check.
            If ListView1.SelectedItems(0).SubItems(1).Text = "" Then
                MsgBox("Please Enter Name of Bidder.")
                ListView1.Focus()
                ' Clearing t1 raises t1_TextChanged on the blank row that is still selected, so
                ' that row stays blank.
                t1.Text = ""
                Exit Sub
            End If
        Next
        ' CreateText replaces any existing companion file with the rows written below.
        Dim sr As IO.StreamWriter = IO.File.CreateText(myf & "00X")
        If r > 0 Then
            For k = 0 To r - 1

                ' After the loop, the last row stays selected.
                ListView1.Items(k).Selected = True

                ' Each line is written as "number,name", numbered from 1, which is the same shape
                ' Lv1_Load reads back into a1 and a2; a name holding a comma goes in quotes.
                filetxt2 = (k + 1).ToString & "," & csv_field(ListView1.SelectedItems(0).SubItems(1).Text)
                sr.WriteLine(filetxt2)
            Next
            sr.Close()
            sr = Nothing
        End If

        ' After saving, this form and projectedit are both closed.
        MsgBox("File Creation / Editing is Over.", , "Bid Ana")
        Me.Close()
        Me.Dispose()
        projectedit.Close()
    End Sub

    ''' <summary>
    ''' Every keystroke is copied into the selected row; with no row selected it goes nowhere.
    ''' </summary>
    Private Sub t1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t1.TextChanged
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ' Other handlers select a row and then set t1.Text, so this handler copies that row's
            ' own text back into it. Only typing in t1 actually changes a name.
            ListView1.SelectedItems(0).SubItems(1).Text = t1.Text
        End If
    End Sub

    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ' Click is raised after the selection has moved to the clicked row, so the label and
            ' t1 follow the new row.
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
        End If
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ' KeyDown runs before the list handles the key, so an arrow key still shows the old
            ' row here. KeyUp, below, refreshes to the row the key moved to.
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
        End If
    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            xxx = ListView1.SelectedItems(0).Index + 1
            gp1.Text = " Edit Record No. : " & LTrim(xxx.ToString) & " "
        End If
    End Sub

    Private Sub next_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_rec.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ' Here xxx holds the 0-based index, not the 1-based record number that the other
            ' handlers store in it.
            xxx = ListView1.SelectedItems(0).Index
            Dim pxn As Integer
            pxn = xxx + 1
            ' This clamps at the last row. For example, with 5 rows and index 4 selected, pxn is
            ' 5, which exceeds 4, so it is set to 4 and the selection stays put.
            If pxn > r - 1 Then
                pxn = r - 1
            End If
            ListView1.Items(pxn).Selected = True
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ' Setting t1.Text on the line above already copied the untrimmed name into the row.
            ' This line then stores it without leading spaces.
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t1.Text)
            gp1.Text = " Edit Record No. : " & LTrim((pxn + 1).ToString) & " "
            t1.Focus()
        End If
    End Sub

    Private Sub previous_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previous_record.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            xxx = ListView1.SelectedItems(0).Index
            Dim pxn As Integer
            pxn = xxx - 1
            ' This clamps at the first row. On index 0, pxn becomes -1 and is reset to 0.
            If pxn < 0 Then
                pxn = 0
            End If
            ListView1.Items(pxn).Selected = True
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t1.Text)
            t1.Focus()
            gp1.Text = " Edit Record No. : " & LTrim((pxn + 1).ToString) & " "
        End If
    End Sub

    Private Sub clearx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearx.Click
        r = ListView1.Items.Count
        If r > 0 Then
            Dim k As Integer
            For k = 0 To r - 1
                ' Each row is selected in turn so that SelectedItems(0) is that row. The last row
                ' stays selected, and clearing t1 then writes "" into it through t1_TextChanged.
                ListView1.Items(k).Selected = True
                ListView1.SelectedItems(0).SubItems(1).Text = ""
            Next
            t1.Text = ""
        End If
    End Sub

    Private Sub firstx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles firstx.Click
        r = ListView1.Items.Count
        If r > 0 Then
            ListView1.Items(0).Selected = True
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t1.Text)
            t1.Focus()
            gp1.Text = " Edit Record No. : 1 "
        End If
    End Sub

    Private Sub lastx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lastx.Click
        r = ListView1.Items.Count
        If r > 0 Then
            ListView1.Items(r - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t1.Text)
            t1.Focus()
            gp1.Text = " Edit Record No. : " & LTrim(r.ToString) & "  "
        End If
    End Sub

    Private Sub gotorecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gotorecord.Click
        r = ListView1.Items.Count
        If r > 0 Then
            Dim answer As String
            Dim recNo As Integer
            answer = InputBox("Enter Record Number", "GO To Record Number", r.ToString)
            ' Val turns the reply into a number, and out-of-range values are clamped. For example,
            ' "12" with 5 rows gives 5. Text that does not start with a number, an empty reply or
            ' a cancelled box gives 0, which becomes record 1.
            recNo = Val(answer)
            If recNo > r Then
                recNo = r
            End If
            If recNo <= 0 Then
                recNo = 1
            End If
            ListView1.Items(recNo - 1).Selected = True
            t1.Text = ListView1.SelectedItems(0).SubItems(1).Text
            ListView1.SelectedItems(0).SubItems(1).Text = LTrim(t1.Text)
            t1.Focus()
            gp1.Text = " Record No. : " & LTrim(recNo.ToString) & "  "
        End If
    End Sub

    Private Sub copy_all_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copy_all.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            Dim k As Integer
            Dim s1 As String
            ' The name is read before the loop because the loop moves the selection to every row
            ' in turn.
            s1 = ListView1.SelectedItems(0).SubItems(1).Text
            For k = 0 To r - 1
                ListView1.Items(k).Selected = True
                ListView1.SelectedItems(0).SubItems(1).Text = s1
            Next
            t1.Text = s1
            ' The loop leaves the last row selected, so the label shows r to match it.
            gp1.Text = " Edit Record No. : " & LTrim(r.ToString) & "  "
        End If
    End Sub

    Private Sub copyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyr.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ' copys keeps this text across clicks until the next copy, and paster_Click writes it
            ' into whichever row is selected then.
            copys = ListView1.SelectedItems(0).SubItems(1).Text
        End If
    End Sub

    ''' <summary>
    ''' Pasting stores copys in the selected row. Setting t1.Text then raises t1_TextChanged, which
    ''' writes the same text again.
    ''' </summary>
    Private Sub paster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paster.Click
        r = ListView1.Items.Count
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.SelectedItems(0).SubItems(1).Text = copys
            t1.Text = copys
            t1.Focus()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Ending this dialog gives the input back to projectedit. Its Next Page shows this form
        ' again, and Load reads the rows back from the companion file.
        Me.DialogResult = DialogResult.Cancel
        projectedit.Visible = True
    End Sub
    Private Sub printx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printx.Click
        ' Only X1 and X2 are set here, and they are the two integers handed to print_page. pn and
        ' itm are reset to 1 and 0 so that each print run starts over.
        X1 = 45 : X2 = 185
        pn = 1
        itm = 0
        ' print_doc is given the dialog and the document, and PrintDocument1 raises PrintPage for
        ' each page it prints.
        print_doc(PrintDialog1, PrintDocument1)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The header strings are the lb1 caption and the file name and date labels filled in by
        ' Lv1_Load. The list itself is passed along with the X1, X2 array, itm and pn.
        print_page(e, New String() {lb1.Text, fname.Text, fdate.Text}, ListView1, New String() {}, New Integer() {X1, X2}, itm, pn)
    End Sub

End Class
