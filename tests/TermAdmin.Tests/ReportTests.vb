Imports System.IO
Imports System.Reflection

' The reports, each asked for through its button and date prompt, its preview's pages counted.
Public Class ReportTests
    ''' <summary>
    ''' The default range that Pages passes when a test names no dates: all of November 2026.
    ''' </summary>
    Const First As String = "2026-11-01", Last As String = "2026-11-30"

    ''' <summary>
    ''' Ui.Start returns at once after the first test has started the program, so every test shares
    ''' one main form and whatever state earlier tests left in it.
    ''' </summary>
    Public Sub New()
        Ui.Start()
    End Sub

    ' The organisation alone is selected, so a report covers all its venues.
    Private Function Pages(ByVal button As Buttons.Buttons, Optional ByVal from As String = First, Optional ByVal upto As String = Last) As Integer
        ' The count stays -1 if no preview showed, but then Run fails first, because the expected
        ' preview is left unhandled.
        Dim count As Integer = -1
        ' Expectations are queued before the clicks, in the order the dialogs appear: first the
        ' date prompt, then the preview.
        AnswerDates(from, upto)
        CountPages(Sub(n) count = n)
        Run(Sub()
                main.btnOrg.PerformClick()
                button.PerformClick()
            End Sub)
        Return count
    End Function

    <Fact>
    Public Sub TheRegisterListsTheDaysCashTransfers()
        ' Only today is asked for, the date of the deposit made just before, so exactly one
        ' transfer is expected.
        Dim today As String = Date.Today.ToString("yyyy-MM-dd")
        Run(Sub()
                Pick("North Shore", "Pier Pub")
                main.btn5.PerformClick()
                main.btnDeposit.PerformClick()
            End Sub)
        Dim count As Integer = -1
        AnswerDates(today, today)
        CountPages(Sub(n) count = n)
        Run(Sub() main.btnRegister.PerformClick())
        Assert.Equal(1, count)
        ' Both zx and pnt are non-public, so reflection reads zx from the main form's report
        ' object to check that its ntx is 1.
        Assert.Equal(1, CType(GetType(PrintReport).GetField("zx", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Report()), wsSOLVARA.cashTransfer).ntx)
    End Sub

    <Fact>
    Public Sub ARegisterWithoutTransfersSaysSo()
        AnswerDates("2020-01-01", "2020-01-31")
        ' Answer handles the message prompt shown after the date prompt, so Prompts(1) holds that
        ' message's text.
        Answer()
        Run(Sub() main.btnRegister.PerformClick())
        Assert.Equal("NO CASH TRANSFERS RETURNED!", Prompts(1))
    End Sub

    <Fact>
    Public Sub TheTransactionRegisterRunsToTwoPages()
        Assert.Equal(2, Pages(main.btnTransactions))
    End Sub

    ' The day report checks only the reply's status, so a day without tickets prints an empty page.
    <Fact>
    Public Sub ReportsWithoutRowsSaySo()
        ' Each button gets its own Run, which clears Prompts and checks the queue for that report
        ' alone.
        For Each button As Buttons.Buttons In {main.btnTransactions, main.btnDateSummary, main.btnTransactionsVenue}
            AnswerDates("2020-01-01", "2020-01-31")
            Answer()
            Run(Sub() button.PerformClick())
            Assert.Equal("NO TRANSACTIONS RETURNED!", Prompts(1))
        Next
        Assert.Equal(1, Pages(main.btnDayReport, "2020-01-01", "2020-01-31"))
    End Sub

    <Fact>
    Public Sub ACancelledDatePromptPrintsNothing()
        ' Cancelling the date prompt must end the report: Assert.Single proves no message prompt
        ' followed.
        Answer(ok:=False)
        Run(Sub() main.btnTransactions.PerformClick())
        Assert.Single(Prompts)
    End Sub

    <Fact>
    Public Sub TheDateSummaryFitsOnePage()
        Assert.Equal(1, Pages(main.btnDateSummary))
    End Sub

    <Fact>
    Public Sub TheDayReportPutsTheTracksOnALaterPage()
        Assert.Equal(2, Pages(main.btnDayReport))
        ' A single day, 2 November, fits on one page, while the whole month needs two.
        Assert.Equal(1, Pages(main.btnDayReport, "2026-11-02", "2026-11-02"))
    End Sub

    <Fact>
    Public Sub TheVenueSummaryFitsOnePage()
        Assert.Equal(1, Pages(main.btnTransactionsVenue))
    End Sub

    <Fact>
    Public Sub TheTrackReportPrintsTheTrackTable()
        Dim count As Integer = -1
        ' No date prompt is expected here: the dates go straight into sDt and eDt before
        ' PrintTrackReport is called.
        CountPages(Sub(n) count = n)
        Run(Sub()
                main.btnOrg.PerformClick()
                sDt = First
                eDt = Last
                Report().PrintTrackReport()
            End Sub)
        Assert.Equal(1, count)
    End Sub

    <Fact>
    Public Sub TheVenueListIsWrittenAsAPdf()
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "test.pdf")
        ' The stale file is deleted first so that an earlier run's output cannot pass the check.
        File.Delete(pdf)
        Run(Sub() main.btnVenueList.PerformClick())
        Assert.Equal("%PDF", File.ReadAllText(pdf).Substring(0, 4))
        File.Delete(pdf)
        ' A folder at the PDF's path makes the write fail, which drives the failure prompt that
        ' Answer then handles.
        Directory.CreateDirectory(pdf)
        Answer()
        Try
            Run(Sub() main.btnVenueList.PerformClick())
        Finally
            ' The folder is removed even if Run throws, so later runs can write the file again.
            Directory.Delete(pdf)
        End Try
        Assert.StartsWith("VENUE LIST FAILED!", Prompts.Single())
    End Sub

    Private Function Report() As PrintReport
        Return CType(GetType(TermAdminMain).GetField("pnt", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), PrintReport)
    End Function
End Class
