''' <summary>
''' Lists entries from a companion file and, on double-click, opens a rating dialog or a report for
''' the chosen entry. Load builds that file's path by swapping the last three characters of
''' file_name for "00X", then adds each record's first two fields to List1 as "first : second".
''' Double-click puts the number before the colon into counter, and report_counter picks what opens.
''' </summary>
Public Class R_Menu_Item

    Private Sub R_Menu_Item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        aa = Len(file_name)
        aa = aa - 3
        ax = Strings.Left(file_name, aa)
        ' For example, "sale.csv" becomes "sale." plus "00X", giving "sale.00X".
        ax = ax + "00X"
        parser = My.Computer.FileSystem.OpenTextFieldParser(ax)
        parser.Delimiters = delimiters
        While Not parser.EndOfData
            Data = parser.ReadFields
            a1 = Data(0)
            a2 = Data(1)
            List1.Items.Add(a1 + " : " + a2)
        End While
        ' Selecting the first entry gives List1.Text a value before any double-click.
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
        Dim Section As String
        Dim Text As String
        axd = List1.Text
        Text = axd
        ' Every entry built in Load contains " : ", so counter is the length of the text before
        ' the colon.
        counter = Text.IndexOf(":")
        Section = Trim(Strings.Left(Text, counter))
        ' For example, "12 : Lamp" leaves counter at 12.
        counter = Val(Section)

        If report_counter = 2 Then
            Me.Visible = False
            rating.ShowDialog()
        Else
            Me.Refresh()
            wait_pl.Show()
            ' The refresh paints the wait form before the report routine runs on the same thread.
            wait_pl.Refresh()
            If report_counter = 0 Then
                report_bidder_Items()
            End If
            If report_counter = 1 Then
                report_Items()
            End If
            If report_counter = 3 Then
                report_each_Bidder()
            End If

            wait_pl.Visible = False
            wait_pl.Close()
            wait_pl.Dispose()
            Me.Refresh()
            Report_Form.ShowDialog()
            Me.Refresh()
        End If
    End Sub
End Class
