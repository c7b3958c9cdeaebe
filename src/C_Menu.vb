''' <summary>
''' Lists the rows of a delimited file beside the current file, then opens the item form for the
''' chosen row. Picking a row stores its text in axd and its leading number in counter, shared
''' values that C_Menu_Item reads after ShowDialog; closing returns to the bid form.
''' </summary>
Public Class C_Menu

    Private Sub C_Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Drops the last three characters of file_name and appends 00X, so auction.dat becomes
        ' auction.00X.
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        ax = ax & "00X"
        parser = My.Computer.FileSystem.OpenTextFieldParser(ax)
        parser.Delimiters = delimiters
        While Not (parser.EndOfData)
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            List1.Items.Add(a1 & " : " & a2)
        End While
        ' An empty bidder file leaves nothing to select.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
        parser.Close()
        parser = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        bid.Visible = True
    End Sub

    Private Sub List1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.DoubleClick
        ' An empty list has no entry to open.
        If List1.Items.Count = 0 Then Exit Sub
        Dim Section As String
        Dim Text As String

        Text = List1.Text
        axd = Text
        ' For 12 : Smith the text before the colon trims to 12 and Val gives counter 12; a
        ' non-numeric prefix gives 0.
        counter = Text.IndexOf(":")
        Section = Trim(Strings.Left(Text, counter))
        counter = CInt(Val(Section))
        Me.Visible = False
        C_Menu_Item.ShowDialog()
    End Sub

End Class
