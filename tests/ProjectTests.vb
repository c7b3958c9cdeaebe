''' <summary>
''' Exercises the project form projectedit and the bidder-name form Lv1 on a fresh example copy. It
''' covers the fields they show from the .bid and 00X files, what next page and OK write back, and
''' the way back from Lv1. It also covers commas inside names, day-first cultures, printing and the
''' area check. Clicks that open dialogs run inside Modals.CloseEach, whose count says how many
''' boxes appeared.
''' </summary>
Public Class ProjectTests

    <Fact>
    Public Sub ProjectFormShowsTheBidLineAndNextPageWritesItBack()
        Dim stem As String = Example.Open()
        Dim f As bid_ana.projectedit = Forms.projectedit
        f.Show()
        Assert.Equal("City Development Authority", f.a1.Text)
        Assert.Equal(New Date(2027, 12, 31), f.a10.Value.Date)
        Assert.Equal("3", f.a18.Text)
        f.a8.Text = "25000"
        ' a12 follows the area: with the cost 6000000 from the bid line, an area of 25000 gives
        ' 6000000 / 25000 = 240.
        Assert.Equal("240", f.a12.Text)
        Dim names As Integer = 0
        Assert.Equal(1, Modals.CloseEach(Sub() f.next_page.PerformClick(), Sub(lv) names = CType(lv, bid_ana.Lv1).ListView1.Items.Count))
        Assert.Equal(3, names)
        ' The bid line is written back in field order, with dates as month/day/year and the %%%%
        ' and *** fields kept in place.
        Assert.StartsWith("City Development Authority,Residential Block A,Civil Works,Plumbing,Electrical Works,PRJ-101,BLK-A,25000,3/1/2027,12/31/2027,6000000,240,A. Khan,Project Manager,Habib Consultants,S. Ahmed,%%%%,3,***,", File.ReadAllText(stem & "bid"))
        f.Close()
    End Sub

    <Fact>
    Public Sub PreviousPageGivesBackAWorkingProjectFormAndNextPageComesBack()
        Dim stem As String = Example.Open()
        Dim main As bid_ana.bid = Forms.bid
        main.Show()
        Dim pe As bid_ana.projectedit = Forms.projectedit
        Dim lv As bid_ana.Lv1 = Forms.Lv1
        Dim working As Boolean = False
        Dim tick As Integer = 0
        ' One step a tick, each click posted so that the dialog it opens runs outside the tick.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               tick = tick + 1
                               If tick = 1 Then pe.BeginInvoke(New MethodInvoker(AddressOf pe.next_page.PerformClick))
                               If tick = 2 Then lv.BeginInvoke(New MethodInvoker(AddressOf lv.Button1.PerformClick))
                               If tick = 3 Then
                                   ' Tick 3 checks that Lv1's Button1 took the user back to a
                                   ' usable project form with Lv1 hidden; tick 4 then saves a new
                                   ' first bidder name.
                                   working = pe.Visible AndAlso pe.Enabled AndAlso Not lv.Visible
                                   pe.BeginInvoke(New MethodInvoker(AddressOf pe.next_page.PerformClick))
                               End If
                               If tick = 4 Then
                                   lv.t1.Text = "Alpha Works"
                                   lv.BeginInvoke(New MethodInvoker(AddressOf lv.ok.PerformClick))
                               End If
                               ' After 50 ticks, about 5 seconds, both forms are closed, so a
                               ' stuck step fails the test instead of hanging it.
                               If tick > 50 Then lv.Close() : pe.Close()
                           End Sub
        t.Start()
        ' True leaves the program's own forms to the timer above, so the count of 1 is one box
        ' from outside the program.
        Assert.Equal(1, Modals.CloseEach(Sub() pe.ShowDialog(), Nothing, True))
        t.Dispose()
        Assert.True(working)
        Assert.True(main.Enabled)
        Assert.Equal("1,Alpha Works", File.ReadAllLines(stem & "00X")(0))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub CommasInNamesStayInTheirFields()
        Dim stem As String = Example.Open()
        Dim pe As bid_ana.projectedit = Forms.projectedit
        pe.Show()
        ' A comma in a name must survive writing and rereading the bid line, and must shift none
        ' of the later fields such as a7 and a18.
        pe.a1.Text = "Smith, Jones & Co"
        Modals.CloseEach(Sub() pe.next_page.PerformClick())
        pe.Close()
        pe = Forms.projectedit
        pe.Show()
        Assert.Equal({"Smith, Jones & Co", "BLK-A", "3"}, {pe.a1.Text, pe.a7.Text, pe.a18.Text})
        pe.Close()
        Dim lv As bid_ana.Lv1 = Forms.Lv1
        lv.Show()
        ' The same holds for the bidder list and for the names carried into the sorted cost list.
        lv.t1.Text = "Alpha, Sons"
        Modals.CloseEach(Sub() lv.ok.PerformClick())
        lv = Forms.Lv1
        lv.Show()
        Assert.Equal("Alpha, Sons", lv.t1.Text)
        lv.Close()
        report_bidder_A()
        Dim f As bid_ana.Sort_Cost = Forms.Sort_Cost
        f.Show()
        Assert.Contains("1|Alpha, Sons|01|99000", f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text & "|" & x.SubItems(1).Text & "|" & x.SubItems(2).Text & "|" & x.SubItems(3).Text))
        f.Close()
    End Sub

    <Fact>
    Public Sub DatesAreReadAsMonthDayYearInADayFirstCulture()
        Example.Open()
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' Under en-GB the stored dates are still read as month/day/year, so 12/31/2027 gives 31
        ' December, while the report prints them day first.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Dim f As bid_ana.projectedit = Forms.projectedit
            f.Show()
            Assert.Equal(New Date(2027, 12, 31), f.a10.Value.Date)
            f.Close()
            Forms.Lv1.Show()
            Forms.Lv1.Close()
            report_default()
            Assert.Contains(" Commencement Date : 1/3/2027" & vbCrLf & " Expected Completion Date : 31/12/2027", axb)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub PrintGivesItsButtonsBackAtAnySecond()
        Example.Open()
        Dim f As bid_ana.projectedit = Forms.projectedit
        f.Show()
        ' From second 54 the clock can never pass sec + 5 before the minute wraps.
        Do Until Date.Now.Second = 54
            Threading.Thread.Sleep(20)
        Loop
        Assert.Equal(1, Modals.CloseEach(Sub() f.printy.PerformClick()))
        ' Both buttons must be visible again once Print returns.
        Assert.True(f.printy.Visible And f.next_page.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub BlankOrZeroAreaIsRefused()
        Example.Open()
        Dim f As bid_ana.projectedit = Forms.projectedit
        f.Show()
        f.a8.Focus()
        f.a8.Text = ""
        ' Moving focus away from a blank or zero area raises one box and keeps focus on a8; 20000
        ' passes with no box.
        Assert.Equal(1, Modals.CloseEach(Sub() f.a11.Focus()))
        Assert.Same(f.a8, f.ActiveControl)
        f.a8.Text = "0"
        Assert.Equal(1, Modals.CloseEach(Sub() f.a11.Focus()))
        Assert.Same(f.a8, f.ActiveControl)
        f.a8.Text = "20000"
        Assert.Equal(0, Modals.CloseEach(Sub() f.a11.Focus()))
        Assert.Same(f.a11, f.ActiveControl)
        f.Close()
    End Sub

    <Fact>
    Public Sub BidderNamesOkWritesTheBidderList()
        Dim stem As String = Example.Open()
        Dim f As bid_ana.Lv1 = Forms.Lv1
        f.Show()
        Assert.Equal(3, f.ListView1.Items.Count)
        Assert.Equal("Alpha Builders", f.t1.Text)
        f.next_rec.PerformClick()
        f.t1.Text = "Beta Builders"
        ' OK writes the list to 00X as number,name lines, one per bidder.
        Assert.Equal(1, Modals.CloseEach(Sub() f.ok.PerformClick()))
        Assert.Equal({"1,Alpha Builders", "2,Beta Builders", "3,Gamma Contractors"}, File.ReadAllLines(stem & "00X"))
    End Sub

    <Fact>
    Public Sub BlankBidderNameLeavesTheBidderListAsItWas()
        Dim stem As String = Example.Open()
        Dim before As String = File.ReadAllText(stem & "00X")
        Dim f As bid_ana.Lv1 = Forms.Lv1
        f.Show()
        f.next_rec.PerformClick()
        f.t1.Text = ""
        ' A blank name makes OK show one box and leave 00X exactly as it was.
        Assert.Equal(1, Modals.CloseEach(Sub() f.ok.PerformClick()))
        f.Close()
        Assert.Equal(before, File.ReadAllText(stem & "00X"))
    End Sub

End Class
