''' <summary>
''' Checks that features turned off in this edition answer with a message: New project shows one box
''' titled Download &amp; Use Existing Example, after which Button1 disposes the main form, and
''' export and import each show one Bid Ana box.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub NewProjectFileIsRefusedInThisEdition()
        Example.Open()
        Dim main As bid_ana.bid = Forms.bid
        main.Show()
        Dim title As String = Nothing
        Assert.Equal(1, Modals.CloseEach(Sub() main.CreateNewToolStripMenuItem.PerformClick(), Sub(f) title = f.Text))
        Assert.Equal("Download & Use Existing Example", title)
        main.Button1.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExportAndImportAnswerFeatureDisabled()
        Example.Open()
        Dim export As bid_ana.ex_bidder_file = Forms.ex_bidder_file
        Dim import As bid_ana.bidder_file = Forms.bidder_file
        export.Show()
        import.Show()
        Dim titles As String = ""
        Modals.CloseEach(Sub() export.Button1.PerformClick(), Sub(f) titles &= f.Text & ";")
        Modals.CloseEach(Sub() import.Button1.PerformClick(), Sub(f) titles &= f.Text & ";")
        Assert.Equal("Bid Ana;Bid Ana;", titles)
    End Sub

End Class
