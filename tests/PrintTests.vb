''' <summary>
''' Prints through real forms to a PDF printer and checks the text extracted from the result, so
''' these tests need that printer and pdftotext. The last test instead copies a report to the
''' clipboard.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Clicks a Print button, answers its PrintDialog OK from a timer and returns the text of the
    ''' PDF that the CUPS PDF printer writes to ~/PDF.
    ''' </summary>
    Private Function PrintedText(ByVal print As Button) As String
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        Dim before As String() = Directory.GetFiles(folder)
        ' The timer sets OK on the single PrintDialog, which closes it as a user's confirmation
        ' would.
        Assert.Equal(1, Modals.CloseEach(Sub() print.PerformClick(), Sub(f) f.DialogResult = DialogResult.OK))
        Dim pdf As String = Nothing
        ' Polls up to 60 times, 500 ms apart (about 30 seconds), until a new non-empty file
        ' appears; the extra half second afterwards lets the printer finish writing.
        For k As Integer = 1 To 60
            pdf = Directory.GetFiles(folder).Except(before).FirstOrDefault()
            If pdf IsNot Nothing AndAlso New FileInfo(pdf).Length > 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(pdf)
        Threading.Thread.Sleep(500)
        Dim text As New Diagnostics.Process()
        text.StartInfo = New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        text.Start()
        Dim result As String = text.StandardOutput.ReadToEnd()
        text.WaitForExit()
        Return result
    End Function

    <Fact>
    Public Sub ReportPrintsItsLines()
        Example.Open()
        report_default()
        Dim f As bid_ana.Report_Form = Forms.Report_Form
        f.Show()
        Dim text As String = PrintedText(f.printz)
        f.Close()
        Assert.Contains("Sectional and Total Cost of Standard Tender", text)
        Assert.Contains("Total Cost of Standard BID = 6475000", text)
        Assert.Contains("Tender Cost in Rs/sft = 323.75", text)
        Assert.Contains("Page No. : 1", text)
    End Sub

    <Fact>
    Public Sub LongListPrintsOnTwoPages()
        Dim stem As String = Example.Open()
        fxy = stem & "01"
        SEC = "01 : Excavation and Earthwork"
        ' Thirty rows at 10 × 100 each cost 1000, for a total of 30000, enough to need a second
        ' page but not a third.
        File.WriteAllLines(fxy, Enumerable.Range(1, 30).Select(Function(k) "Trench item " & k & ",1." & k & ",M3,10,100,1000,,,,,,,,,,,,,,"))
        Dim f As bid_ana.items_default = Forms.items_default
        f.Show()
        Dim text As String = PrintedText(f.printx)
        f.Close()
        Assert.Contains("DEFAULT ITEMS", text)
        Assert.Contains("Trench item 1 ", text)
        Assert.Contains("Trench item 30 ", text)
        Assert.Contains("Total Cost of this Section : 30000", text)
        Assert.Contains("Page No. : 2", text)
        Assert.DoesNotContain("Page No. : 3", text)
    End Sub

    <Fact>
    Public Sub WideHeadingPrintsWholeAndHiddenColumnIsLeftOut()
        Example.Open()
        report_bidder_A()
        Dim f As bid_ana.change_cost = Forms.change_cost
        f.Show()
        Dim text As String = PrintedText(f.printx)
        f.Close()
        Assert.Matches("INCREASE / DECREASE IN SECTIONAL COSTS\s+AS PER SETTINGS", text)
        Assert.Contains("Beta Constructions", text)
        ' The hidden Remark column must not be printed.
        Assert.DoesNotContain("Remark", text)
    End Sub

    <Fact>
    Public Sub CopyTextPutsTheReportOnTheClipboard()
        Example.Open()
        report_rating()
        Dim f As bid_ana.Report_Form = Forms.Report_Form
        f.Show()
        f.copyx.PerformClick()
        f.Close()
        ' copyx must place exactly the report text held in axb.
        Assert.Equal(axb, Clipboard.GetText())
    End Sub

End Class
