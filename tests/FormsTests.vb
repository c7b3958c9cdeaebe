''' <summary>
''' Drives forms of the bid_ana program against a fresh copy of the example project per test, by
''' clicking buttons, raising list events and typing into boxes, then checks list rows, box texts
''' and shared results such as axb. Modals.CloseEach closes modal boxes from a timer, and its count
''' tells how many boxes the action opened, so asserting the count also checks that no unexpected
''' message appeared. Passing True as its last argument closes only boxes from outside the program's
''' assembly, so a program form shown with ShowDialog returns only if it leaves by itself. Tests of
''' the sectional cost lists call report_bidder_A before showing them.
''' </summary>
Public Class FormsTests

    <Fact>
    Public Sub SettingsShowTheLimitsAndSectionChoicesAndSummaryBuildsTheirText()
        Example.Open()
        Dim f As bid_ana.settings_default = Forms.settings_default
        f.Show()
        ' The checked index 1 of t6 and index 2 of t8 are sections 02 and 03, which the summary
        ' names under the 10 % increase and 5 % decrease.
        Assert.Equal({"10", "10", "15", "15", "10", "5"}, {f.t1.Text, f.t2.Text, f.t3.Text, f.t4.Text, f.t5.Text, f.t7.Text})
        Assert.Equal({1}, f.t6.CheckedIndices.Cast(Of Integer)().ToArray())
        Assert.Equal({2}, f.t8.CheckedIndices.Cast(Of Integer)().ToArray())
        ' display opens one box and leaves the summary text in axb, which is checked after the
        ' form closes.
        Assert.Equal(1, Modals.CloseEach(Sub() f.display.PerformClick()))
        f.Close()
        Assert.Contains(" Report If Cost of Following Sections are Increased by 10 % " & vbCrLf & vbCrLf & " Section 02" & vbCrLf, axb)
        Assert.Contains(" Deccreased by 5 % " & vbCrLf & vbCrLf & " Section 03" & vbCrLf, axb)
    End Sub

    <Fact>
    Public Sub SettingsLeaveAfterAFileErrorAndOpenAgainAfresh()
        Dim stem As String = Example.Open()
        Dim main As bid_ana.bid = Forms.bid
        main.Show()
        For Each ext As String In {"st1", "st3"}
            Dim kept As String = File.ReadAllText(stem & ext)
            File.WriteAllText(stem & ext, "")
            Dim title As String = Nothing
            ' With st1 or st3 blanked, the form shows a single File Error and returns from
            ' ShowDialog by itself, since True keeps the timer off program forms, and main stays
            ' enabled.
            Assert.Equal(1, Modals.CloseEach(Sub() Forms.settings_default.ShowDialog(), Sub(f) title = f.Text, True))
            Assert.Equal("File Error", title)
            Assert.True(main.Enabled)
            File.WriteAllText(stem & ext, kept)
            Dim sections As Integer = 0
            ' After the file is restored the same form opens afresh with three sections, so the
            ' failed open left no state behind.
            Modals.CloseEach(Sub() Forms.settings_default.ShowDialog(), Sub(f) sections = CType(f, bid_ana.settings_default).t6.Items.Count)
            Assert.Equal(3, sections)
            Forms.settings_default.Dispose()
        Next
        For Each ext As String In {"st2", "st3"}
            ' A missing st2 or st3 is refused the same way as an empty one.
            File.Move(stem & ext, stem & "away")
            Dim title As String = Nothing
            Assert.Equal(1, Modals.CloseEach(Sub() Forms.settings_default.ShowDialog(), Sub(f) title = f.Text, True))
            Assert.Equal("File Error", title)
            File.Move(stem & "away", stem & ext)
        Next
        main.Dispose()
    End Sub

    <Fact>
    Public Sub RatingOfABidderWithoutRecordsGivesTheBidderListBack()
        Dim stem As String = Example.Open()
        ' Bidder 1's file is emptied, so the first double-click reports a File Error and leaves
        ' the menu shown; index 1 then opens rating for bidder 2.
        File.WriteAllText(stem & "_1", "")
        report_counter = 2
        Dim menu As bid_ana.R_Menu_Item = Forms.R_Menu_Item
        menu.Show()
        Dim title As String = Nothing
        Assert.Equal(1, Modals.CloseEach(Sub() Example.Raise(menu.List1, "OnDoubleClick", EventArgs.Empty), Sub(f) title = f.Text, True))
        Assert.Equal("File Error", title)
        Assert.True(menu.Visible)
        menu.List1.SelectedIndex = 1
        Dim shown As String = Nothing
        Assert.Equal(1, Modals.DoubleClick(menu.List1, Sub(f) shown = CType(f, bid_ana.rating).bidder.Text))
        menu.Close()
        Assert.Equal("Bidder : 2 : Beta Constructions", shown)
    End Sub

    <Fact>
    Public Sub RatingShowsTheChosenBiddersValues()
        Example.Open()
        report_counter = 2
        Dim menu As bid_ana.R_Menu_Item = Forms.R_Menu_Item
        menu.Show()
        ' Index 2 gives bidder 3, whose stored values fill bidder, t2, t13 and t48.
        menu.List1.SelectedIndex = 2
        Dim shown As String = Nothing
        Assert.Equal(1, Modals.DoubleClick(menu.List1, Sub(f)
            Dim r As bid_ana.rating = CType(f, bid_ana.rating)
            shown = r.bidder.Text & "|" & r.t2.Text & "|" & r.t13.Text & "|" & r.t48.Text
        End Sub))
        menu.Close()
        Assert.Equal("Bidder : 3 : Gamma Contractors|9|REG-3315|15", shown)
    End Sub

    <Fact>
    Public Sub SectionsListRemoveAndAddRecord()
        Example.Open()
        Dim f As bid_ana.sections = Forms.sections
        f.Show()
        Assert.Equal({"01", "02", "03"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text).ToArray())
        ' Next selects 02 and Remove deletes it; the row before it, 01, is then shown in t1.
        f.next_rec.PerformClick()
        f.removerec.PerformClick()
        Assert.Equal({"01", "03"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text).ToArray())
        Assert.Equal("01", f.t1.Text)
        ' Add Record appends a third row labelled for editing; t1 and t2 then type into it, and
        ' the rows are read after Close.
        f.addrec.PerformClick()
        Assert.Equal(3, f.ListView1.Items.Count)
        Assert.Equal(" Edit Record No. : 3 ", f.gp1.Text)
        f.t1.Text = "04"
        f.t2.Text = "Finishes"
        f.Close()
        Assert.Equal("04 Finishes", f.ListView1.Items(2).Text & " " & f.ListView1.Items(2).SubItems(1).Text)
        Assert.Equal("01 Excavation and Earthwork", f.ListView1.Items(0).Text & " " & f.ListView1.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ListsTakeKeysAndButtonsWithNoRowSelected()
        Dim stem As String = Example.Open()
        ' fxy points at file 012, bidder 2's items for section 01, so that C_Items has rows to
        ' show.
        fxy = stem & "012"
        report_bidder_A()
        For Each f As Form In New Form() {Forms.sections, Forms.Lv1, Forms.C_Items, Forms.change_cost, Forms.Sort_Cost}
            f.Show()
            Dim list As ListView = CType(f.Controls.Find("ListView1", True)(0), ListView)
            Dim rows As String() = list.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text & "," & x.SubItems(1).Text).ToArray()
            ' As a click on the blank part of the list leaves it.
            list.SelectedItems.Clear()
            Example.Raise(list, "OnClick", EventArgs.Empty)
            Example.Raise(list, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Example.Raise(list, "OnKeyUp", New KeyEventArgs(Keys.Down))
            ' Each named button is clicked where the form has one, and t1 and t2 are typed into;
            ' with no selected row none of this may change the rows.
            For Each name As String In {"next_rec", "previous_record", "copyr", "paster", "copy_all"}
                For Each b As Button In f.Controls.Find(name, True)
                    b.PerformClick()
                Next
            Next
            For Each t As TextBox In f.Controls.Find("t1", True).Concat(f.Controls.Find("t2", True))
                t.Text = "typed"
            Next
            Assert.Equal(rows, list.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text & "," & x.SubItems(1).Text).ToArray())
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub EmptyBidderAndSectionListsOpenTheirForms()
        Dim stem As String = Example.Open()
        ' An empty bidder list and an empty section list must still let each form open, and
        ' double-clicking its empty List1 opens no box.
        File.WriteAllText(stem & "00X", "")
        File.WriteAllText(stem & "sec", "")
        For Each f As Form In New Form() {Forms.R_Menu_Item, Forms.C_Menu, Forms.Menu_Item, Forms.C_Menu_Item, Forms.Lv1, Forms.sections}
            f.Show()
            Assert.True(f.Visible)
            For Each list As ListBox In f.Controls.Find("List1", True)
                Assert.Equal(0, Modals.DoubleClick(list, Nothing))
            Next
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub SortedSectionCostsCarryTheFlagsAndSortByColumn()
        Example.Open()
        report_bidder_A()
        Dim f As bid_ana.Sort_Cost = Forms.Sort_Cost
        f.Show()
        Dim rows As String() = f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) String.Join(",", x.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text))).ToArray()
        ' The standard and three bidders, each with three sections plus an ALL row, give 16 rows;
        ' the last column carries the $$$ or ### flag.
        Assert.Equal(16, rows.Length)
        Assert.Equal("0,Standard,01,94000,", rows(0))
        Assert.Contains("2,Beta Constructions,01,80000,$$$", rows)
        Assert.Contains("3,Gamma Contractors,01,109000,###", rows)
        Assert.Contains("1,Alpha Builders,01,99000,", rows)
        Assert.Contains("3,Gamma Contractors,ALL,7183000,###", rows)
        ' A click on column 3 sorts the rows by cost, checked as ascending by value.
        Example.Raise(f.ListView1, "OnColumnClick", New ColumnClickEventArgs(3))
        Dim costs As Double() = f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) Val(x.SubItems(3).Text)).ToArray()
        Assert.Equal(costs.OrderBy(Function(c) c).ToArray(), costs)
        f.ok.PerformClick()
    End Sub

    <Fact>
    Public Sub IncreaseDecreaseAppliesTheFactorsAndAddsAllTotals()
        Example.Open()
        report_bidder_A()
        Dim f As bid_ana.change_cost = Forms.change_cost
        f.Show()
        Dim rows As String() = f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text & "," & x.SubItems(1).Text & "," & x.SubItems(2).Text & "," & x.SubItems(3).Text).ToArray()
        Assert.Equal("0,Standard,01,94000", rows(0))
        Assert.Contains("0,Standard,02,5164500", rows)
        Assert.Contains("0,Standard,03,1601700", rows)
        Assert.Contains("2,Beta Constructions,02,4526500", rows)
        ' The four ALL rows follow the 12 section rows; Standard's is its section sum, 94000 +
        ' 5164500 + 1601700 = 6860200.
        Assert.Equal({"0,Standard,ALL,6860200", "1,Alpha Builders,ALL,6902600", "2,Beta Constructions,ALL,5980200", "3,Gamma Contractors,ALL,7618900"}, rows.Skip(12).ToArray())
        Assert.Equal("Increase in Sec. Costs by 10 % of STD.", f.Label1.Text)
        f.ok.PerformClick()
    End Sub

End Class
