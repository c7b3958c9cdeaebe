''' <summary>
''' Lists the sections of the open job and opens one for editing. On load it reads the file named
''' like file_name with its last three characters replaced by "sec", and shows each row's first two
''' fields as "code : name". A double-click turns the chosen entry's code into the section item path
''' fxy and stores the whole entry in SEC, both shared module variables. It then hides itself and
''' shows items_default modally.
''' </summary>
Public Class Menu_Item
    Private Sub Menu_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        ax = ax & "sec"
        parser = My.Computer.FileSystem.OpenTextFieldParser(ax)
        parser.Delimiters = delimiters
        Do While Not parser.EndOfData
            Data = parser.ReadFields()
            a1 = Data(0)
            a2 = Data(1)
            Me.List1.Items.Add(a1 & " : " & a2)
        Loop
        ' A section file with no rows leaves nothing to select.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
        parser.Close()
        parser = Nothing
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub List1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.DoubleClick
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
        ' Dropping three characters keeps the dot, so file_name "job.prj" and code "A1" give fxy
        ' "job.A1".
        fxy = ax & Section
        SEC = Text

        If Not IO.File.Exists(fxy) Then
            MsgBox("Item File not Found : " & fxy)
            Exit Sub
        Else
            Me.Visible = False
            items_default.ShowDialog()
        End If
    End Sub
End Class
