''' <summary>
''' Lists the rows of the sec file beside the current file and, on a double-click, opens the item
''' file that the row points to. The item path joins the base name, the row's leading field and the
''' counter set by C_Menu, so C_Menu must run first; SEC keeps the chosen text for C_Items. Closing
''' reshows C_Menu.
''' </summary>
Public Class C_Menu_Item

    Private Sub Menu_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        ax = ax & "sec"
        parser = My.Computer.FileSystem.OpenTextFieldParser(ax)
        parser.Delimiters = delimiters
        While Not (parser.EndOfData)
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            List1.Items.Add(a1 & " : " & a2)
        End While
        ' A sec file with no rows leaves nothing to select.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
        parser.Close()
        parser = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        C_Menu.Visible = True
    End Sub

    Private Sub List1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.DoubleClick
        ' An empty list has no entry to open.
        If List1.Items.Count = 0 Then Exit Sub
        Dim Position As Integer
        Dim Section As String
        Dim Text As String

        Text = List1.Text
        Position = Text.IndexOf(":")
        Section = Trim(Strings.Left(Text, Position))
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        ' With base auction., a row A : Lots and counter 12, the path is auction.A12.
        fxy = ax & Section & counter.ToString
        SEC = Text
        ' A missing item file keeps this form visible so another row can be chosen.
        If Not (System.IO.File.Exists(fxy)) Then
            MsgBox("Item File not Found : " & fxy)
            Exit Sub
        End If
        Me.Visible = False
        C_Items.ShowDialog()
    End Sub

End Class
