Public Class ItemsTests

    <Fact>
    Public Sub DefaultItemsUpdateSavesTheSectionAndEveryBiddersFile()
        Dim stem As String = Example.Open()
        fxy = stem & "01"
        SEC = "01 : Excavation and Earthwork"
        Dim f As bid_ana.items_default = Forms.items_default
        f.Show()
        Assert.Equal(3, f.ListView1.Items.Count)
        Assert.Equal("94000", f.t6.Text)
        f.t4.Text = "600"
        f.updaterec.PerformClick()
        f.Close()
        Assert.Equal("106000", f.t6.Text)
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,120,72000,,,,,,,,,,,,,,", File.ReadAllLines(stem & "01")(0))
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,125,,,,,,,,,,,,,,,", File.ReadAllLines(stem & "011")(0))
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,100,,,,,,,,,,,,,,,", File.ReadAllLines(stem & "012")(0))
        Assert.Equal("Excavation in ordinary soil,1.1,M3,600,140,,,,,,,,,,,,,,,", File.ReadAllLines(stem & "013")(0))
    End Sub

End Class
