Public Class ReportsTests

    <Fact>
    Public Sub StandardCostReportListsSectionsTotalAndCostPerSft()
        Example.Open()
        report_default()
        Assert.Contains(" Total Cost of Section 02 : Concrete Works = 4695000", axb)
        Assert.Contains(" Total Cost of Standard BID = 6475000", axb)
        Assert.Contains(" Estimated Cost is Less than Tender Cost by 7.92 %", axb)
        Assert.Contains(" Tender Cost in Rs/sft = 323.75", axb)
    End Sub

End Class
