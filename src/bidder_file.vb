''' <summary>
''' Collects paths to two bid analysis files: a project file goes into t1 and a bidder's file into
''' t2. Both are picked through the same OpenFileDialog1, which is limited to *.bid files. Button3
''' clears t1, t2 and a third box, t3, together. Button1 only reports that its feature is disabled,
''' and Button2 shows a note on exchanging bidders' files. exitx closes and then disposes the form.
''' </summary>
Public Class bidder_file

    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenFile.Click
        Me.OpenFileDialog1.Title = "Open Existing Project File"
        Me.OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        Me.OpenFileDialog1.FilterIndex = 1
        ' Any result other than Cancel takes the chosen name. Cancelling empties t1, so no path
        ' from an earlier pick stays behind.
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            t1.Text = Me.OpenFileDialog1.FileName
        Else
            t1.Text = ""
        End If

        ' The shared dialog is disposed after each pick. Each click handler sets the title, filter
        ' and filter index again before showing it.
        Me.OpenFileDialog1.Dispose()

    End Sub

    Private Sub exitx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitx.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub t2x_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t2x.Click
        Me.OpenFileDialog1.Title = "Open Existing Bidder's File"
        Me.OpenFileDialog1.Filter = "Bid Analysis Files|*.bid"
        Me.OpenFileDialog1.FilterIndex = 1
        If (Me.OpenFileDialog1.ShowDialog() <> DialogResult.Cancel) Then
            ' Same flow as the project-file picker, but the result goes into t2.
            t2.Text = Me.OpenFileDialog1.FileName
        Else
            t2.Text = ""
        End If

        Me.OpenFileDialog1.Dispose()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        t1.Text = ""
        t2.Text = ""
        t3.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The caption is the third argument; the empty second argument keeps the default OK-only
        ' buttons.
        MsgBox("Feature Disabled", , "Bid Ana")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' In a single Dim with one As clause, all ten names are typed String.
        Dim str1, str2, str3, str4, str5, str6, str7, str8, str9, str10 As String
        str1 = "* Exporting & Importing of Bidder's File are" & vbCrLf
        str2 = "  very Important Features of Bid Analysis." & vbCrLf
        str3 = "* Instead of Filling the Rates of a Bidder by" & vbCrLf
        str4 = "  User (Client), the File Pertaing to the Bidder" & vbCrLf
        str5 = "  can be exported to Bidder by Email or by Storing" & vbCrLf
        str6 = "  in Bidder's Pen Drive. After Filling the Item Rates" & vbCrLf
        str7 = "  the Bidder can send his File by Email or in Pen Drive." & vbCrLf
        str8 = "* Now Import the Bidders File & carry out Bid Analysis." & vbCrLf
        str9 = "* There is no restriction of Number of Bidders." & vbCrLf
        str10 = "* While Exporting & Importing Bidder's File through" & vbCrLf
        Dim str11 As String = "  Email, care should be taken to ZIP Files at both ends." & vbCrLf
        Dim str12 As String = "* Before sending Files to Bidders, camouflage the Names" & vbCrLf
        Dim str13 As String = "  of other Contractors by using Edit Project File Option." & vbCrLf
        Dim str14 As String = "*  In order to avoid any confusion, A user (Client)" & vbCrLf
        Dim str15 As String = "   should Create Seperate Folder / Directory for" & vbCrLf
        Dim str16 As String = "   Exporting to and Importing from Each Bidder's Files." & vbCrLf

        ' Every piece ends in vbCrLf, so the box shows sixteen separate lines.
        MsgBox(str1 & str2 & str3 & str4 & str5 & str6 & str7 & str8 & str9 & str10 & str11 & str12 & str13 & str14 & str15 & str16, , "Please Note:")
        ' Returns focus to the form once the message box is dismissed.
        Me.Focus()


    End Sub
End Class
