''' <summary>
''' Collects two file paths for exchanging bidder rate files in the .bid format. The open dialog
''' puts an existing project file's path in t1, and the save dialog puts the path of the bidder file
''' to create in t2. Both dialogs use the same .bid filter, and cancelling either one blanks its
''' text box rather than keeping the earlier path. Button1 only shows a disabled-feature notice,
''' Button2 shows usage notes, and Button3 clears all three text boxes.
''' </summary>
Public Class ex_bidder_file

    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFile.Click
        Me.OpenFileDialog1.Title = "Open Existing Project File"
        Me.OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        Me.OpenFileDialog1.FilterIndex = 1

        ' Any result other than Cancel counts as a chosen file, so t1 gets the full path from
        ' FileName; cancelling clears t1 so an older path does not stay behind.
        If Me.OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Me.t1.Text = Me.OpenFileDialog1.FileName
        Else
            Me.t1.Text = ""
        End If
        Me.OpenFileDialog1.Dispose()
    End Sub

    ''' <summary>
    ''' Close ends the form, and the Dispose that follows releases its resources straight away.
    ''' </summary>
    Private Sub exitx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitx.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub t2x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t2x.Click
        Me.SaveFileDialog1.Title = "Create Bidder's File"
        Me.SaveFileDialog1.Filter = "Bid Analysis Files|*.bid"
        Me.SaveFileDialog1.FilterIndex = 1

        ' This follows the open-dialog pattern: a confirmed choice puts the target .bid path in
        ' t2, and Cancel empties it.
        If Me.SaveFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            Me.t2.Text = Me.SaveFileDialog1.FileName
        Else
            Me.t2.Text = ""
        End If
        Me.SaveFileDialog1.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the form's inputs, including t3, which no other handler in this class writes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.t1.Text = ""
        Me.t2.Text = ""
        Me.t3.Text = ""

    End Sub

    ''' <summary>
    ''' Shows a fixed notice and takes no other action.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("Feature Disabled", , "Bid Ana")
    End Sub

    Private Sub ex_bidder_file_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The notes are built as eighteen CRLF-terminated lines and then joined into a single
        ' message.
        Dim line1, line2, line3, line4, line5, line6, line7, line8, line9, line10, line11, line12, line13, line14, line15, line16, line17 As String

        line1 = "* Exporting & Importing of Bidder's File are" & vbCrLf
        line2 = "  very Important Features of Bid Analysis." & vbCrLf
        line3 = "* Instead of Filling the Rates of a Bidder by" & vbCrLf
        line4 = "  User (Client), the File Pertaining to the Bidder" & vbCrLf
        line5 = "  can be exported to Bidder by Email or by Storing" & vbCrLf
        line6 = "  in Bidder's Pen Drive. After Filling the Item Rates" & vbCrLf
        line7 = "  the Bidder can send his File by Email or in Pen Drive." & vbCrLf
        line8 = "* Now Client can Import the Bidders File & carry out" & vbCrLf
        line9 = "  Bid Analysis. There is no restriction on no. of Bidders." & vbCrLf
        line10 = "* While Exporting & Importing Bidder's File through" & vbCrLf
        line11 = "  Email, care should be taken to ZIP Files at both ends." & vbCrLf
        line12 = "* Before sending Files to Bidders, camouflage the Names" & vbCrLf
        line13 = "  of other Contractors by using Edit Project File Option." & vbCrLf
        line14 = "*  In order to avoid any confusion, A user (Client)" & vbCrLf
        line15 = "   should Create Separate Folder / Directory for" & vbCrLf
        line16 = "   Exporting to and Importing from Each Bidder's Files." & vbCrLf
        line17 = "* Delete Any Rates from Bidders File in Order" & vbCrLf
        Dim line18 As String = "  to Avoid Giving any Hint to the Bidder." & vbCrLf

        ' OkOnly gives the box a single button, and focus then returns to this form.
        MsgBox(line1 & line2 & line3 & line4 & line5 & line6 & line7 & line8 & line9 & line10 & line11 & line12 & line13 & line14 & line15 & line16 & line17 & line18, MsgBoxStyle.OkOnly, "Please Note:")
        Me.Focus()


    End Sub
End Class
