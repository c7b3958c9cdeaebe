''' <summary>
''' Runs the bid-analysis report routines against the example project that Example.Open sets up, and
''' checks the text they leave in axb, in Report_Form or in tempx.txt. Routines called directly
''' write to the shared axb. Per-bidder reports go through R_Menu_Item instead, with report_counter
''' set beforehand to pick which report the double-click builds. Several tests change or remove
''' project files after opening to reach edge cases: a missing bidder file, missing limits,
''' half-cent costs and a zero-cost section.
''' </summary>
Public Class ReportsTests

    ''' <summary>Double-clicks bidder n in R_Menu_Item and returns the text Report_Form shows.</summary>
    Private Function BidderReport(ByVal which As Integer, ByVal n As Integer) As String
        ' The menu's double-click reads report_counter, so it must be set before the click; the
        ' tests use 0 for item costs, 1 for item flags and 3 for sectional costs.
        report_counter = which
        Dim shown As String = Nothing
        Dim menu As bid_ana.R_Menu_Item = Forms.R_Menu_Item
        menu.Show()
        ' SelectedIndex is zero-based, so bidder 1 is row 0.
        menu.List1.SelectedIndex = n - 1
        ' shown stays Nothing unless a Report_Form reaches the callback.
        Assert.Equal(1, Modals.DoubleClick(menu.List1, Sub(f) shown = CType(f, bid_ana.Report_Form).tb1.Text))
        menu.Close()
        Return shown
    End Function

    <Fact>
    Public Sub StandardCostReportListsSectionsTotalAndCostPerSft()
        Example.Open()
        report_default()
        Assert.Contains(" Total Cost of Section 02 : Concrete Works = 4695000", axb)
        Assert.Contains(" Total Cost of Standard BID = 6475000", axb)
        Assert.Contains(" Estimated Cost is Less than Tender Cost by 7.92 %", axb)
        Assert.Contains(" Tender Cost in Rs/sft = 323.75", axb)
    End Sub

    <Fact>
    Public Sub BidderSectionalCostReport()
        Example.Open()
        Dim text As String = BidderReport(3, 1)
        Assert.Contains(" Sectional & Total Cost of Bidder No. 1 : Alpha Builders", text)
        Assert.Contains(" Total Cost of Section 01 : Excavation and Earthwork = 99000", text)
        Assert.Contains(" Total Cost of BID = 6517000", text)
    End Sub

    <Fact>
    Public Sub AllBiddersSectionalCostReportGivesTheGapToTheStandard()
        Example.Open()
        report_bidder()
        Assert.Contains(" Total Cost of Standard Section 01 : Excavation and Earthwork = 94000", axb)
        ' The gap is taken against the standard: (94000 − 80000) / 94000 = 14.89 %, and for bidder
        ' 3, (109000 − 94000) / 94000 = 15.96 %.
        Assert.Contains(" Total Sectional Cost of Section 01 For Bidder no. 2 = 80000  { Bidder Cost is < 14.89 % } ", axb)
        Assert.Contains(" Total Sectional Cost of Section 01 For Bidder no. 3 = 109000  { Bidder Cost is > 15.96 % } ", axb)
        ' Same rule on whole tenders: (6475000 − 5641000) / 6475000 = 12.88 %.
        Assert.Contains(" Total Cost of Tender For Bidder no. 2 = 5641000  { Bidder Cost is < 12.88 % } ", axb)
        Assert.Contains("Bidder no. 3 is Gamma Contractors", axb)
    End Sub

    <Fact>
    Public Sub ItemCostReportSetsEachItemBesideTheStandard()
        Example.Open()
        Dim text As String = BidderReport(0, 1)
        Assert.Contains(" Standard Cost of Item No. 1.2 = 24000" & vbCrLf & " Cost of Item No. 1.2 For Bidder no. 1 = 28500", text)
        Assert.Contains(" Cost of Item No. 3.3 For Bidder no. 1 = 370000", text)
    End Sub

    <Fact>
    Public Sub ItemFlagReportFlagsOnlyItemsBeyondTheLimits()
        Example.Open()
        Dim text As String = BidderReport(1, 1)
        Assert.Contains(" ### : Item Cost Greater than 15 % of STD.", text)
        ' 28500 / 24000 = 1.1875, which is 18.75 % over the standard and above the 15 % limit.
        Assert.Contains(" Cost of Item No. 1.2 For Bidder no. 1 = 28500 : ###", text)
        Assert.Contains(" Cost of Item No. 1.3 For Bidder no. 1 = 8000 : $$$", text)
        ' The trailing space keeps these from matching longer item numbers such as 1.10, so only
        ' items inside the limits are proven absent.
        Assert.DoesNotContain("Item No. 1.1 ", text)
        Assert.DoesNotContain("Item No. 2.1 ", text)
    End Sub

    <Fact>
    Public Sub MissingBidderFileLeavesNoSumsForTheNextRun()
        Dim stem As String = Example.Open()
        File.Move(stem & "033", stem & "033.away")
        ' With the file gone, each run must raise exactly one modal, which is closed.
        Assert.Equal(1, Modals.CloseEach(Sub() report_bidder()))
        Assert.Equal(1, Modals.CloseEach(Sub() report_bidder_A()))
        File.Move(stem & "033.away", stem & "033")
        report_bidder()
        ' 6517000 equals the total from an untouched project, so the failed runs left nothing
        ' added to this run's sums.
        Assert.Contains(" Total Cost of Tender For Bidder no. 1 = 6517000", axb)
        report_bidder_A()
        Assert.Contains("1,Alpha Builders,ALL,6517000,", File.ReadAllText("tempx.txt"))
    End Sub

    <Fact>
    Public Sub ItemFlagReportWithoutLimitsShowsNoEarlierReport()
        Dim stem As String = Example.Open()
        report_rating()
        ' report_rating first fills axb with an unrelated report, and deleting st1 removes the
        ' limits the flag report needs.
        File.Delete(stem & "st1")
        report_counter = 1
        Dim menu As bid_ana.R_Menu_Item = Forms.R_Menu_Item
        menu.Show()
        Dim shown As New List(Of String)
        Modals.DoubleClick(menu.List1, Sub(f) shown.Add(f.Text & If(TypeOf f Is bid_ana.Report_Form, "|" & CType(f, bid_ana.Report_Form).tb1.Text, "")))
        menu.Close()
        ' Distinct and ordinal sorting make the check ignore order and repeats: a form titled with
        ' the missing path, a Bid Ana form, and a Report_Form whose text is empty rather than the
        ' earlier report.
        Assert.Equal({stem & "st1", "Bid Ana", "Report_Form|"}, shown.Distinct().OrderBy(Function(s) s, StringComparer.Ordinal).ToArray())
    End Sub

    <Fact>
    Public Sub RatingReportListsEachParameterForEachBidder()
        Example.Open()
        report_rating()
        Assert.Contains(" Commencement Date : 1/3/2027", axb)
        Assert.Contains(" < Bidder No 2 > Technical Capability : 7", axb)
        Assert.Contains(" < Bidder No 3 > Business Registration / License No. : REG-3315", axb)
        Assert.Contains(" Bidders Rating :" & vbCrLf & vbCrLf & " < Bidder No 1 > Rating : 83", axb)
        Assert.Contains("Bidder no. 2 is Beta Constructions", axb)
    End Sub

    <Fact>
    Public Sub CostsAreRoundedBeforeTheyAreSummed()
        Dim stem As String = Example.Open()
        ' Each item costs 1 × 0.125; rounding each to 0.12 (half to even) and then summing gives
        ' 0.24, while summing first would give 0.25.
        File.WriteAllText(stem & "03", "Joint filler,3.1,M,1,0.125,0.13,,,,,,,,,,,,,," & vbLf & "Joint sealer,3.2,M,1,0.125,0.13,,,,,,,,,,,,,," & vbLf)
        report_default()
        Assert.Contains(" Total Cost of Section 03 : Masonry Works = 0.24", axb)
    End Sub

    <Fact>
    Public Sub SectionWithZeroStandardCostIsLeftOut()
        Dim stem As String = Example.Open()
        File.WriteAllText(stem & "01", File.ReadAllText(stem & "01").Replace(",M3,500,", ",M3,0,").Replace(",M3,300,", ",M3,0,").Replace(",M3,200,", ",M3,0,"))
        report_default()
        Assert.DoesNotContain("Section 01", axb)
        ' 6475000 − 94000 = 6381000, so zeroing section 01 drops exactly its standard cost from
        ' the total.
        Assert.Contains(" Total Cost of Standard BID = 6381000", axb)
        report_bidder()
        Assert.DoesNotContain("Section 01", axb)
        Assert.Contains(" Total Cost of Standard Tender = 6381000", axb)
    End Sub

End Class
