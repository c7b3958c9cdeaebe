''' <summary>
''' Edits one row through the item forms that the menus open by double-click, and checks the total
''' shown after Update and the lines written to the project's files.
''' </summary>
Public Class ItemsTests

    <Fact>
    Public Sub DefaultItemsUpdateSavesTheSectionAndEveryBiddersFile()
        Dim stem As String = Example.Open()
        Dim menu As bid_ana.Menu_Item = Forms.Menu_Item
        menu.Show()
        Assert.Equal(3, menu.List1.Items.Count)
        Dim listed, total As String
        listed = Nothing : total = Nothing
        Modals.DoubleClick(menu.List1, Sub(f)
            Dim items As bid_ana.items_default = CType(f, bid_ana.items_default)
            listed = items.ListView1.Items.Count & " " & items.t6.Text
            ' Quantity 600 at rate 120 costs 72000, raising the section total from 94000 to
            ' 106000; each bidder file 011 to 013 takes the new quantity but keeps its own rate
            ' and a blank cost.
            items.t4.Text = "600"
            items.updaterec.PerformClick()
            total = items.t6.Text
        End Sub)
        menu.Close()
        Assert.Equal(stem & "01", fxy)
        Assert.Equal("3 94000", listed)
        Assert.Equal("106000", total)
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,120,72000,,,,,,,,,,,,,,", File.ReadAllLines(stem & "01")(0))
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,125,,,,,,,,,,,,,,,", File.ReadAllLines(stem & "011")(0))
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,100,,,,,,,,,,,,,,,", File.ReadAllLines(stem & "012")(0))
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,140,,,,,,,,,,,,,,,", File.ReadAllLines(stem & "013")(0))
    End Sub

    <Fact>
    Public Sub BidderRateUpdateSavesTheCostsThatTheReportsRead()
        Dim stem As String = Example.Open()
        ' As C_Menu leaves them after a double-click on bidder 2.
        counter = 2
        axd = "2 : Beta Constructions"
        Dim menu As bid_ana.C_Menu_Item = Forms.C_Menu_Item
        menu.Show()
        menu.List1.SelectedIndex = 0
        Dim listed, total As String
        listed = Nothing : total = Nothing
        Modals.DoubleClick(menu.List1, Sub(f)
            Dim items As bid_ana.C_Items = CType(f, bid_ana.C_Items)
            listed = items.ListView1.Items.Count & " " & items.t6.Text
            ' Bidder 2's rate goes from 100 to 110 on quantity 500, adding 5000, so 80000 becomes
            ' 85000, and the item report then reads a cost of 55000.
            items.t5.Text = "110"
            items.updaterec.PerformClick()
            total = items.t6.Text
        End Sub)
        menu.Close()
        Assert.Equal(stem & "012", fxy)
        Assert.Equal("3 80000", listed)
        Assert.Equal("85000", total)
        Assert.Equal("Excavation in ordinary soil,1.1,M3,500,110,55000,,,,,,,,,,,,,,", File.ReadAllLines(stem & "012")(0))
        report_bidder_Items()
        Assert.Contains(" Cost of Item No. 1.1 For Bidder no. 2 = 55000", axb)
    End Sub

End Class
