' Main menu form for the bid analysis program. Most menu handlers follow the same path: an
' optional Yes/No confirmation, then a shared OpenFileDialog1 limited to *.bid files, then storing
' the chosen path in file_name before opening another form modally. Some handlers first run a
' report routine such as report_default or report_bidder_A. Four handlers open the same
' R_Menu_Item form and tell it apart only by the value they put in report_counter first.
' Cancelling the file dialog clears file_name and ends the handler before any later form or
' routine runs.
Imports bid_ana.Module1
''' <summary>
''' Startup form whose menu items each lead to one stage of the work, from setting up sections and
''' items, through importing and exporting bidder files, to cost and rating reports.
''' </summary>
Public Class bid

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Closes and then disposes the main form; Button1_Click does the same.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Creating a new .bid file is not offered from here; the message only sends the user to the
    ''' existing-file options.
    ''' </summary>
    Private Sub CreateNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewToolStripMenuItem.Click
        MsgBox("New File Cannot be Created.", MsgBoxStyle.OkOnly, "Download & Use Existing Example")
    End Sub

    ''' <summary>
    ''' Edit entry point: picks a .bid file and opens projectedit modally, with no confirmation
    ''' prompt first.
    ''' </summary>
    Private Sub UseExistingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseExistingToolStripMenuItem.Click
        ' Asks for a repaint of the main form before the dialog appears.
        Me.Invalidate()
        OpenFileDialog1.Title = "Edit Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        ' Any result other than Cancel is taken as a chosen file, and FileName then holds its full
        ' path.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            ' file_name is cleared on cancel, so it does not keep the path from an earlier choice.
            ' The "File not found" message is shown even though the user only cancelled.
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Edit Existing Project File")
            Exit Sub
        End If
        ' The dialog is disposed only after FileName has been copied into file_name.
        OpenFileDialog1.Dispose()
        ' projectedit opens only after file_name is set, and this call blocks until that form
        ' closes.
        projectedit.ShowDialog()

    End Sub

    ''' <summary>
    ''' Runs once when the form loads, before any menu handler can run.
    ''' </summary>
    Private Sub bid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both variables get the process's current working directory at load time, which need not
        ' be the folder the program was started from.
        apppathx = System.IO.Directory.GetCurrentDirectory
        apppath = IO.Directory.GetCurrentDirectory

    End Sub

    ''' <summary>
    ''' Sections option: picks a .bid file and opens the sections form, with no confirmation prompt.
    ''' </summary>
    Private Sub SectionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionsToolStripMenuItem.Click
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        sections.ShowDialog()
    End Sub

    ''' <summary>
    ''' Default item options: same file pick as the other handlers, then opens Menu_Item modally.
    ''' </summary>
    Private Sub DefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultToolStripMenuItem.Click
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        Menu_Item.ShowDialog()
    End Sub

    ''' <summary>
    ''' Default standard report: confirms, picks a file, builds the default report and then shows
    ''' Report_Form.
    ''' </summary>
    Private Sub DefaultStandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultStandardToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Default Item Options and"
        str2 = "Added / Deleted / Edited Items /Quantities / Rates ??"
        qstr = str1 & vbCrLf & str2
        ' MsgBox with YesNo returns Yes or No, and only No stops the handler.
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        ' report_default runs after a file has been chosen and before Report_Form opens.
        ' Report_Form is also opened after report_bidder and report_rating.
        report_default()
        Report_Form.ShowDialog()

    End Sub

    ''' <summary>
    ''' Default settings: confirms that sections were set up, then opens settings_default for the
    ''' chosen file.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you Created Bid File and"
        str2 = "Added / Deleted / Edited Sections ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        settings_default.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sectional cost report for bidders: confirms, picks a file, runs report_bidder and then shows
    ''' Report_Form.
    ''' </summary>
    Private Sub SectionalCostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionalCostToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Bidders Item Options and"
        str2 = "Added / Deleted / Edited Items Rates ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        ' report_bidder is called only on this path; the report form shown afterwards is the same
        ' one the default and rating reports use.
        report_bidder()
        Report_Form.ShowDialog()
        ' Repaints the main form once the modal report form has closed.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Item cost report: one of four handlers that open R_Menu_Item, and this one sets
    ''' report_counter to 0.
    ''' </summary>
    Private Sub ItemCostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemCostToolStripMenuItem.Click
        ' report_counter is set before the confirmation prompt, so it keeps the value 0 even if
        ' the user answers No or cancels the file dialog.
        report_counter = 0
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Bidders Item Options and"
        str2 = "Added / Deleted / Edited Items Rates ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        R_Menu_Item.ShowDialog()
    End Sub

    ''' <summary>
    ''' Bidders option for clients: confirms, picks a file, hides the main form and opens C_Menu.
    ''' </summary>
    Private Sub BiddersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BiddersToolStripMenuItem1.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Default Item Options and"
        str2 = "Added / Deleted / Edited Items /Quantities ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation for Clients Only")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        ' The main form is hidden before C_Menu opens, and nothing in this handler shows it again
        ' after C_Menu closes.
        Me.Visible = False
        C_Menu.ShowDialog()
    End Sub

    ''' <summary>
    ''' Ascending cost report: runs report_bidder_A and then opens Sort_Cost.
    ''' </summary>
    Private Sub CostAscendingOrderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CostAscendingOrderToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Bidders Item Options and"
        str2 = "Added / Deleted / Edited Items Rates ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        ' report_bidder_A is also called by the increase/decrease handler below, before a
        ' different form (change_cost) opens.
        report_bidder_A()
        Sort_Cost.ShowDialog()
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Second R_Menu_Item entry, marked with report_counter = 1. It uses the same confirmation text
    ''' as the report_counter = 0 entry.
    ''' </summary>
    Private Sub ItemCostToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemCostToolStripMenuItem1.Click
        report_counter = 1
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Bidders Item Options and"
        str2 = "Added / Deleted / Edited Items Rates ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        R_Menu_Item.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sectional cost adjustment: runs report_bidder_A and then opens change_cost modally, then
    ''' repaints this form.
    ''' </summary>
    Private Sub IncreaseDecreaseSecCostToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncreaseDecreaseSecCostToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you run the Bidders Item Options and"
        str2 = "Added / Deleted / Edited Items Rates ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        ' Like the ascending-order handler, report_bidder_A runs before the form opens; only the
        ' form differs (change_cost instead of Sort_Cost).
        report_bidder_A()
        change_cost.ShowDialog()
        Me.Refresh()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Evaluation parameters: third R_Menu_Item entry, marked with report_counter = 2, with a
    ''' prompt about having studied the technical and financial parts of the bids.
    ''' </summary>
    Private Sub EditEvaluationParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditEvaluationParametersToolStripMenuItem.Click
        report_counter = 2
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you Studied the Technical and"
        str2 = "Financial Parts of Bids received ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        R_Menu_Item.ShowDialog()

    End Sub

    ''' <summary>
    ''' Rating report: confirms that ratings were edited, picks a file, runs report_rating and then
    ''' shows Report_Form.
    ''' </summary>
    Private Sub RatingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RatingToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Have you Edit the Bidders Rating"
        str2 = "and Other Relevant Parameters ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        report_rating()
        Report_Form.ShowDialog()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Import of a bidder's file: only a confirmation prompt, then bidder_file opens. There is no
    ''' file dialog here, so file_name is not changed.
    ''' </summary>
    Private Sub ImportBiddersFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportBiddersFileToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2 As String
        str1 = "Is the Bidder has Added / Deleted "
        str2 = " / Edited Items Rate in his File ??"
        qstr = str1 & vbCrLf & str2
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        bidder_file.ShowDialog()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Export of a bidder file: the four-line prompt warns that rates should be removed first, then
    ''' ex_bidder_file opens. file_name is not changed here.
    ''' </summary>
    Private Sub ExportBiddersFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportBiddersFileToolStripMenuItem.Click
        Dim answer As Integer
        Dim qstr, str1, str2, str3, str4 As String
        str1 = "Have you run the Default Item Options and" & vbCrLf
        str2 = "Added / Deleted / Edited Items /Quantities ??" & vbCrLf
        str3 = " Delete Any Rates from Bidders File in Order" & vbCrLf
        str4 = " to Avoid Giving any Hint to the Bidder." & vbCrLf
        ' Each part already ends in vbCrLf, so the parts are joined directly and the message ends
        ' with a line break.
        qstr = str1 & str2 & str3 & str4
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        ex_bidder_file.ShowDialog()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Bidder-side sectional cost: fourth R_Menu_Item entry, marked with report_counter = 3. The
    ''' longer prompt says this path is meant for a bidder who received an exported tender file.
    ''' </summary>
    Private Sub SectionalCostBidderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SectionalCostBidderToolStripMenuItem.Click
        report_counter = 3
        Dim answer As Integer
        Dim qstr, str1, str2, str3, str4, str5, str6, str7 As String
        str1 = "Have you run the Item Options and"
        str2 = "Added / Deleted / Edited Items Rates ??" & vbCrLf
        str3 = "Basically this Option is for Bidder," & vbCrLf
        str4 = "to whom the Client has Exported the" & vbCrLf
        str5 = "Tender File for Adding Item Rates." & vbCrLf
        str6 = "Bidder can find out the Tender Cost after" & vbCrLf
        str7 = "adding Rates of all Items having QTYs." & vbCrLf

        ' An extra vbCrLf is added only after str1, because str1 is the one part without its own
        ' line break.
        qstr = str1 & vbCrLf & str2 & str3 & str4 & str5 & str6 & str7
        answer = MsgBox(qstr, MsgBoxStyle.YesNo, "Confirmation")
        If answer = vbNo Then Exit Sub
        OpenFileDialog1.Title = "Open Existing Project File"
        OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            file_name = OpenFileDialog1.FileName
        Else
            file_name = ""
            MsgBox("File not found", MsgBoxStyle.OkOnly, "Open Existing Project File")
            Exit Sub
        End If
        OpenFileDialog1.Dispose()
        R_Menu_Item.ShowDialog()

    End Sub

    ''' <summary>
    ''' Button1 ends the program in the same way as the Exit menu item: close, then dispose.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()

    End Sub

End Class
