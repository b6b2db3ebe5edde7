' Draws paged report pages for cash transfers, transactions, venue and date summaries, day reports
' and track reports, and writes a venue list to a PDF file. Each public Print method exits early
' when cmy is empty, calls a wsd.Get method, and keeps the result in a field. It then sets the
' shared paging fields, attaches one page handler to a new PrintDocument, and shows that document
' modally in a maximized PrintPreviewDialog. The handler draws the rows from StartItem to EndItem
' on each call and sets HasMorePages. On the last page it rewinds Page and StartItem, so a print
' started from the preview redraws from the first row. After the dialog closes, the method
' disposes both objects, zeroes the shared state with PrintVarsReset and detaches the handler, so
' reports must run one after another.
Imports Font = System.Drawing.Font
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Font
Imports System.Runtime.CompilerServices
Imports System.Drawing.Printing
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text

''' <summary>
''' A Form whose methods each produce one report; the only form event it handles is Load.
''' </summary>
Public Class PrintReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PDF document and its writer, used only by PrintVenueListForm; both are replaced on every
    ''' call.
    ''' </summary>
    Dim idoc As Document
    Dim wrt As PdfWriter

    Dim inkColor As Color = Color.Black
    ''' <summary>
    ''' Fonts reused by every page handler; the digits give the point size and a trailing b marks
    ''' bold, so f08b is 8 point bold.
    ''' </summary>
    Dim f05 As Font = New Font("Ariel", 5, FontStyle.Regular, GraphicsUnit.Point)
    Dim f06 As Font = New Font("Ariel", 6, FontStyle.Regular, GraphicsUnit.Point)
    Dim f07 As Font = New Font("Ariel", 7, FontStyle.Regular, GraphicsUnit.Point)
    Dim f07b As Font = New Font("Ariel", 7, FontStyle.Bold, GraphicsUnit.Point)
    Dim f08 As Font = New Font("Ariel", 8, FontStyle.Regular, GraphicsUnit.Point)
    Dim f08b As Font = New Font("Ariel", 8, FontStyle.Bold, GraphicsUnit.Point)
    Dim f10 As Font = New Font("Ariel", 10, FontStyle.Regular, GraphicsUnit.Point)
    Dim f10b As Font = New Font("Ariel", 10, FontStyle.Bold, GraphicsUnit.Point)
    Dim f12 As Font = New Font("Ariel", 12, FontStyle.Regular, GraphicsUnit.Point)
    Dim f12b As Font = New Font("Ariel", 12, FontStyle.Bold, GraphicsUnit.Point)
    Dim f14b As Font = New Font("Ariel", 14, FontStyle.Bold, GraphicsUnit.Point)

    ''' <summary>
    ''' Each field holds the latest web-service reply for one report. The entry method fills it
    ''' before the preview opens, and the page handler reads it on every page, so the reply must
    ''' stay unchanged while the dialog is showing.
    ''' </summary>
    Dim tx As New wsSOLVARA.Transactions
    Dim zx As New wsSOLVARA.cashTransfer
    Dim ar As New wsSOLVARA.BetReply
    Dim br As New wsSOLVARA.transactioninfo
    Dim vs As New wsSOLVARA.VenueSummary
    Dim cs As New wsSOLVARA.DateSummary
    Dim pp As New wsSOLVARA.DayReport

    Dim doc As PrintDocument
    Dim pvd As PrintPreviewDialog

    ''' <summary>
    ''' Paging cursor shared by all reports. Page counts pages drawn in the current pass, and
    ''' MaxPage is the number of pages the entry method expects.
    ''' </summary>
    Dim MaxPage As Integer = 0
    Dim Page As Integer = 0

    ''' <summary>
    ''' Row window for the current page. ItemCount is rows per page, and StartItem and EndItem are
    ''' the inclusive indexes drawn on this page. MaxItem is a row count in the transfer and
    ''' transaction reports but the last valid index in the summary, day and track reports, so the
    ''' clamp and last-row tests differ between them.
    ''' </summary>
    Dim MaxItem As Integer
    Dim StartItem As Integer
    Dim EndItem As Integer
    Dim ItemCount As Integer

    ''' <summary>
    ''' Currency label placed in the day and track report titles: exc when InLocale is set,
    ''' otherwise "US$".
    ''' </summary>
    Dim Currency As String
    Dim aList() As String
    ''' <summary>
    ''' Running or copied totals printed under the last row; PrintVarsReset zeroes them, together
    ''' with the counters below, after each preview.
    ''' </summary>
    Dim tAmt As Double
    Dim tPay As Double
    Dim tRfd As Double
    Dim tCnt As Double
    Dim tAvg As Double
    Dim gAmt As Double
    Dim gPay As Double
    Dim gRfd As Double
    Dim nOrg As Integer
    Dim nGrp As Integer
    Dim nVen As Integer
    Dim StartA As Integer
    Dim StartB As Integer
    Dim StartC As Integer
    Dim EndA As Integer
    Dim EndB As Integer
    Dim EndC As Integer

    ''' <summary>
    ''' Builds a landscape preview of the cash-transfer log at 50 rows per page. If the reply is not
    ''' "success" or holds no rows, it passes a message to qa.Answer instead of opening a preview.
    ''' </summary>
    Public Sub PrintTransferLog()
        ' Without a selected cmy value, no request is made and no message is shown.
        If cmy = "" Then Exit Sub
        zx = wsd.GetTransferlog(lid, org, grp, sDt, eDt)
        ' Or evaluates both sides, so ntx is read even when exm reports a failure.
        If zx.exm <> "success" Or zx.ntx = 0 Then
            ans = qa.Answer("NO CASH TRANSFERS RETURNED!", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        Else
            doc = New PrintDocument
            pvd = New PrintPreviewDialog
            AddHandler doc.PrintPage, AddressOf doc_PrintTransferlog
            ' StandardPrintController draws pages without the progress dialog that PrintDocument
            ' shows by default.
            doc.PrintController = New StandardPrintController
            doc.DefaultPageSettings.Landscape = True
            MaxItem = zx.ntx
            ItemCount = 50
            ' Rounds the page count up so a partial last page still prints, e.g. 120 transfers /
            ' 50 = 2.4, which gives 3 pages. Ceiling returns a whole Double, so the Integer
            ' assignment does not round it.
            MaxPage = Math.Ceiling(MaxItem / ItemCount)
            Page = 0
            ' Starts one page before row 0; the handler adds ItemCount before drawing, so page 1
            ' covers rows 0 to 49.
            StartItem = ItemCount * -1
            pvd.Document = doc
            pvd.WindowState = FormWindowState.Maximized
            pvd.PrintPreviewControl.BackColor = Color.Black
            pvd.PrintPreviewControl.Zoom = 1
            ' ShowDialog blocks until the preview is closed. The preview renders by raising
            ' PrintPage repeatedly, and printing from it raises the event again for a second pass.
            pvd.ShowDialog()
            doc.Dispose()
            pvd.Dispose()
            ' Runs after the preview closes, so the next report starts from zeroed counters and
            ' totals.
            PrintVarsReset()
            ' Detaches this handler from the old document; the next call creates a new
            ' PrintDocument and attaches its handler again.
            RemoveHandler doc.PrintPage, AddressOf doc_PrintTransferlog
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the transfer log: a title with the date range and the cmy, org, grp and
    ''' ven filters, a page number, column headings, then rows StartItem to EndItem. A total line is
    ''' added only after the final row.
    ''' </summary>
    Private Sub doc_PrintTransferlog(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws nothing when the expected pages are already done; the HasMorePages block below
        ' still runs.
        If Page < MaxPage Then
            Page += 1
            ' Slides the row window forward by one page, e.g. with 120 rows: page 1 covers 0–49,
            ' page 2 covers 50–99, and page 3 covers 100–119.
            StartItem += ItemCount
            EndItem = StartItem + ItemCount - 1
            ' MaxItem is a count here, so the last index is MaxItem - 1; 120 rows clamp the third
            ' page's end from 149 to 119.
            If EndItem >= MaxItem Then EndItem = MaxItem - 1
            ' On a printer, Display units are hundredths of an inch, so x = 1000 lies ten inches
            ' from the left edge of the drawing area.
            e.Graphics.PageUnit = GraphicsUnit.Display
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                Dim i As Integer
                Dim ds As SizeF
                Dim yp As Single
                Dim s As String
                yp = 70
                ' The title shows a single date when sDt equals eDt, otherwise "start thru end",
                ' followed by cmy and whichever of org, grp and ven are non-empty, joined with
                ' colons.
                s = exc & " CASH TRANSFERS Dated: "
                If eDt = sDt Then
                    s += sDt
                Else
                    s += sDt & " thru " & eDt
                End If
                s += " " & cmy
                If org <> "" Then s += ":" & org
                If grp <> "" Then s += ":" & grp
                If ven <> "" Then s += ":" & ven
                ds = .MeasureString(s, f12b)
                ' Centers the title on x = 575 by shifting left by half its measured width.
                .DrawString(s, f12b, Brushes.Black, 575 - ds.Width / 2, yp)
                s = "Page: " & Page.ToString
                ds = .MeasureString(s, f12b)
                ' Right-aligns the page label so it ends at x = 1000.
                .DrawString(s, f12b, Brushes.Black, 1000 - ds.Width, yp)

                yp += f12b.Height + 8
                .DrawLine(Pens.Black, 40, yp, 1000, yp)
                yp += 2
                .DrawString("DAT", f06, Brushes.Black, 40, yp)
                .DrawString("ORG", f06, Brushes.Black, 180, yp)
                .DrawString("GRP", f06, Brushes.Black, 240, yp)
                .DrawString("VEN", f06, Brushes.Black, 340, yp)
                .DrawString("LID", f06, Brushes.Black, 400, yp)
                .DrawString("VAC", f06, Brushes.Black, 760, yp)
                .DrawString("MAC", f06, Brushes.Black, 830, yp)
                .DrawString("AMT", f06, Brushes.Black, 910, yp)
                yp += f06.Height + 2
                .DrawLine(Pens.Black, 40, yp, 1000, yp)
                yp += 4
                ' Backs up one line height, because the loop adds a line height before each row;
                ' this puts the first row just below the heading rule.
                yp -= f08.Height
                For i = StartItem To EndItem
                    yp += f08.Height
                    s = zx.trx(i).dat
                    ds = .MeasureString(s, f06)
                    .DrawString(s, f08, Brushes.Black, 40, yp)
                    s = zx.trx(i).org
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 180, yp)
                    s = zx.trx(i).grp
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 240, yp)
                    s = zx.trx(i).ven
                    ds = .MeasureString(s, f07)
                    .DrawString(s, f08, Brushes.Black, 340, yp)
                    s = zx.trx(i).lid
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 400, yp)
                    s = zx.trx(i).vac
                    ds = .MeasureString(s, f07)
                    .DrawString(s, f08, Brushes.Black, 760, yp)
                    s = zx.trx(i).mac
                    ds = .MeasureString(s, f07)
                    .DrawString(s, f08, Brushes.Black, 830, yp)
                    s = zx.trx(i).amt
                    ds = .MeasureString(s, f07)
                    .DrawString(s, f08, Brushes.Black, 910, yp)

                    ' The total accumulates across pages, so it must be zeroed between passes, as
                    ' the last-page branch below does.
                    tAmt += zx.trx(i).amt

                    ' Only the row with the last index gets the total line, and it falls on the
                    ' final page.
                    If i = MaxItem - 1 Then
                        yp += ds.Height + 6
                        .DrawLine(Pens.Black, 40, yp, 1000, yp)
                        s = "Total " & EditDouble(tAmt)
                        ds = .MeasureString(s, f08)
                        .DrawString(s, f08, Brushes.Black, 950 - ds.Width, yp)
                        .DrawLine(Pens.Black, 40, yp, 1000, yp)
                    End If
                Next
            End With

        End If
        ' Asks for another page while fewer than MaxPage pages have been drawn. On the last page,
        ' it rewinds the cursor and clears the totals so the next rendering pass starts at row 0
        ' with zero totals.
        If MaxPage > Page Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
            StartItem = ItemCount * -1
            tAmt = 0
            tPay = 0
            tRfd = 0
        End If

    End Sub

    ''' <summary>
    ''' Writes every entry of cy as one row of an eight-column PDF table in the temp folder, then
    ''' opens the file. Any error during building is passed to qa.Answer, and the method stops
    ''' without opening anything.
    ''' </summary>
    Public Sub PrintVenueListForm()
        ' A fixed file name is used, so each run replaces the previous PDF; FileMode.Create
        ' truncates an existing file.
        Dim pdf As String = Path.Combine(Path.GetTempPath(), "test.pdf")
        Try
            'New Document
            idoc = New Document(iTextSharp.text.PageSize.LETTER, 10, 10, 10, 10)
            ' The Document set up on the previous line is Letter size with 10-point margins on
            ' every side. The writer binds it to the file stream, and Open must come before any
            ' content is added.
            wrt = PdfWriter.GetInstance(idoc, New FileStream(pdf, FileMode.Create))
            idoc.Open()

            ' Eight columns: org, grp, ven, lid, typ, acc, pin and flg.
            Dim tbl As New PdfPTable(8)
            Dim cel As PdfPCell
            ' The title cell spans all eight columns, so it fills the table's first row by itself.
            cel = New PdfPCell(New Phrase("Venue List"))
            cel.Colspan = 8
            ' Relative column widths totaling 20: each 4 gets 20% of the table width, each 2 gets
            ' 10%, and each 1 gets 5%.
            Dim wds(7) As Single
            wds(0) = 4
            wds(1) = 4
            wds(2) = 4
            wds(3) = 2
            wds(4) = 1
            wds(5) = 2
            wds(6) = 2
            wds(7) = 1
            tbl.SetWidths(wds)
            ' An alignment value of 1 centers the title text within its cell.
            cel.HorizontalAlignment = 1
            tbl.AddCell(cel)

            Dim i, j, m As Integer
            m = 0
            i = 0
            j = 0
            ' Walks three nested levels of cy, bounded by nog, then each org's ngp, then each
            ' grp's nvn. Empty levels add no rows.
            For m = 0 To cy.nog - 1
                For i = 0 To cy.org(m).ngp - 1
                    For j = 0 To cy.org(m).grp(i).nvn - 1
                        ' AddCell fills cells left to right and wraps after eight, so each
                        ' innermost entry, which adds exactly eight cells, becomes one table row.
                        tbl.AddCell(cy.org(m).grp(i).ven(j).org)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).grp)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).ven)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).lid.ToString)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).typ)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).acc)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).pin)
                        tbl.AddCell(cy.org(m).grp(i).ven(j).flg.ToString)
                        If j > 14 Then idoc.NewPage()
                    Next
                Next
            Next

            ' The table is added to the document in one step after all cells are built. Close
            ' completes the PDF so the file is readable before it is opened.
            idoc.Add(tbl)
            idoc.Close()

        Catch ex As Exception
            ans = qa.Answer("VENUE LIST FAILED!||" & ex.Message, Qax.Presets.onlyOK, "", 0, 0, 408, 496)
            Exit Sub
        End Try

        Try
            ' Opens the PDF with whatever the system associates with the file; a failure to launch
            ' is ignored by the empty Catch.
            Process.Start(pdf)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Builds a landscape transaction register at 50 rows per page, following the same setup,
    ''' preview and cleanup sequence as PrintTransferLog but reading tx.
    ''' </summary>
    Public Sub PrintTransactions()
        If cmy = "" Then Exit Sub
        tx = wsd.GetTransactions(lid, org, grp, sDt, eDt)
        If tx.exm <> "success" Or tx.ntx = 0 Then
            ans = qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        Else

            doc = New PrintDocument
            pvd = New PrintPreviewDialog
            AddHandler doc.PrintPage, AddressOf doc_PrintTransactions
            doc.PrintController = New StandardPrintController

            doc.DefaultPageSettings.Landscape = True
            MaxItem = tx.ntx
            ItemCount = 50
            ' For example, 51 transactions / 50 rounds up to 2 pages, and the second page holds
            ' only row 50.
            MaxPage = Math.Ceiling(MaxItem / ItemCount)
            Page = 0
            StartItem = ItemCount * -1
            pvd.Document = doc
            pvd.WindowState = FormWindowState.Maximized
            pvd.PrintPreviewControl.BackColor = Color.Black
            pvd.PrintPreviewControl.Zoom = 1
            pvd.ShowDialog()
            doc.Dispose()
            pvd.Dispose()
            PrintVarsReset()
            RemoveHandler doc.PrintPage, AddressOf doc_PrintTransactions

        End If

    End Sub

    ''' <summary>
    ''' Draws one landscape page of the transaction register: the title and page number, 19 column
    ''' headings, up to 50 rows with a 1-based row number at the far right, and, after the last row,
    ''' totals for amount, payout and refund.
    ''' </summary>
    Private Sub doc_PrintTransactions(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Page < MaxPage Then
            Page += 1
            StartItem += ItemCount
            EndItem = StartItem + ItemCount - 1
            If EndItem >= MaxItem Then EndItem = MaxItem - 1
            e.Graphics.PageUnit = GraphicsUnit.Display
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                Dim i As Integer
                Dim ds As SizeF
                Dim yp As Single
                Dim s As String
                yp = 70
                s = exc & " TRANSACTION REGISTER Dated: "
                If eDt = sDt Then
                    s += sDt
                Else
                    s += sDt & " thru " & eDt
                End If
                s += " " & cmy
                If org <> "" Then s += ":" & org
                If grp <> "" Then s += ":" & grp
                If ven <> "" Then s += ":" & ven
                ds = .MeasureString(s, f12b)
                .DrawString(s, f12b, Brushes.Black, 575 - ds.Width / 2, yp)
                s = "Page: " & Page.ToString
                ds = .MeasureString(s, f12b)
                .DrawString(s, f12b, Brushes.Black, 1000 - ds.Width, yp)

                yp += f12b.Height + 8
                .DrawLine(Pens.Black, 40, yp, 1000, yp)
                yp += 2
                'Column Headers
                .DrawString("TID", f06, Brushes.Black, 40, yp)
                .DrawString("TRK", f06, Brushes.Black, 90, yp)
                .DrawString("DAT", f06, Brushes.Black, 180, yp)
                .DrawString("SER", f06, Brushes.Black, 240, yp)
                .DrawString("RAC", f06, Brushes.Black, 300, yp)
                .DrawString("EXR", f06, Brushes.Black, 330, yp)
                .DrawString("BET", f06, Brushes.Black, 366, yp)
                .DrawString("TPS", f06, Brushes.Black, 394, yp)
                .DrawString("PST", f06, Brushes.Black, 440, yp)
                .DrawString("AMT", f06, Brushes.Black, 536, yp)
                .DrawString("PAY", f06, Brushes.Black, 584, yp)
                .DrawString("RFD", f06, Brushes.Black, 634, yp)
                .DrawString("CDT", f06, Brushes.Black, 675, yp)
                .DrawString("CTM", f06, Brushes.Black, 700, yp)
                .DrawString("STS", f06, Brushes.Black, 734, yp)
                .DrawString("FLG", f06, Brushes.Black, 768, yp)
                .DrawString("SPT", f06, Brushes.Black, 790, yp)
                .DrawString("VEN", f06, Brushes.Black, 820, yp)
                .DrawString("VNS", f06, Brushes.Black, 910, yp)

                yp += f06.Height + 2
                .DrawLine(Pens.Black, 40, yp, 1000, yp)
                yp += 4
                yp -= f08.Height
                For i = StartItem To EndItem
                    yp += f08.Height
                    s = tx.trx(i).tid
                    ds = .MeasureString(s, f06)
                    .DrawString(tx.trx(i).tid, f06, Brushes.Black, 40, yp)
                    ' Removes every "Mat" and "Eve" substring from the track value before drawing
                    ' it.
                    s = tx.trx(i).trk.Replace("Mat", "").Replace("Eve", "")
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 70, yp)
                    ' Keeps five characters starting at offset 5; for a value laid out as
                    ' yyyy-MM-dd this is the MM-dd part. The value needs at least ten characters.
                    s = tx.trx(i).dat.Substring(5, 5)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 170, yp)
                    s = tx.trx(i).ser
                    ' Values of 15 characters or more switch to the 7-point font so they fit
                    ' between x = 202 and the next column.
                    If Len(s) < 15 Then
                        ds = .MeasureString(s, f08)
                        .DrawString(tx.trx(i).ser, f08, Brushes.Black, 202, yp)
                    Else
                        ds = .MeasureString(s, f07)
                        .DrawString(tx.trx(i).ser, f07, Brushes.Black, 202, yp)
                    End If
                    s = tx.trx(i).rac.ToString
                    ds = .MeasureString(s, f08)
                    ' Numeric columns are right-aligned: the measured width is subtracted from the
                    ' column's right edge, so values of any width end at x = 320, 350, 388 and so
                    ' on.
                    .DrawString(s, f08, Brushes.Black, 320 - ds.Width, yp)
                    s = tx.trx(i).exr.ToString
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 350 - ds.Width, yp)
                    s = EditDouble(tx.trx(i).dol)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 388 - ds.Width, yp)
                    s = tx.trx(i).tps
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 390, yp)
                    s = tx.trx(i).txt
                    ' Caps the text at 20 characters plus "...", so a 25-character value prints as
                    ' 23 characters.
                    If Len(s) > 20 Then s = s.Substring(0, 20) + "..."
                    ds = .MeasureString(s, f07)
                    .DrawString(s, f07, Brushes.Black, 420, yp)
                    s = EditDouble(tx.trx(i).amt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 560 - ds.Width, yp)
                    s = EditDouble(tx.trx(i).pay)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 610 - ds.Width, yp)
                    s = EditDouble(tx.trx(i).rfd)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 660 - ds.Width, yp)
                    ' cdt is shortened to MM-dd only when IsDate accepts it; anything else,
                    ' including an empty value, prints as "-----".
                    If IsDate(tx.trx(i).cdt) Then
                        s = tx.trx(i).cdt.Substring(5, 5)
                    Else
                        s = "-----"
                    End If
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 660, yp)
                    ' An empty ctm prints as "-----"; otherwise "@" is placed in front of it.
                    If tx.trx(i).ctm <> "" Then
                        s = "@" & tx.trx(i).ctm
                    Else
                        s = "-----"
                    End If
                    ds = .MeasureString(s, f07)
                    .DrawString(s, f07, Brushes.Black, 690, yp)
                    s = tx.trx(i).sts
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 730, yp)
                    s = tx.trx(i).flg.ToString
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 770, yp)
                    s = tx.trx(i).spt
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 790, yp)
                    s = tx.trx(i).ven
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 810, yp)
                    s = tx.trx(i).vns
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 900, yp)
                    ' Row numbers are 1-based and continue across pages, e.g. the first row of
                    ' page 2 is 51.
                    s = (i + 1).ToString
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 1010 - ds.Width, yp)

                    ' The totals build up row by row over the whole pass and are printed only
                    ' after the row with index MaxItem - 1.
                    tAmt += tx.trx(i).amt
                    tPay += tx.trx(i).pay
                    tRfd += tx.trx(i).rfd

                    If i = MaxItem - 1 Then
                        yp += ds.Height + 6
                        .DrawLine(Pens.Black, 40, yp, 1000, yp)
                        s = EditDouble(tAmt)
                        ds = .MeasureString(s, f08)
                        .DrawString(s, f08, Brushes.Black, 560 - ds.Width, yp)
                        s = EditDouble(tPay)
                        ds = .MeasureString(s, f08)
                        .DrawString(s, f08, Brushes.Black, 610 - ds.Width, yp)
                        s = EditDouble(tRfd)
                        ds = .MeasureString(s, f08)
                        .DrawString(s, f08, Brushes.Black, 660 - ds.Width, yp)
                        ' Moves down one text line before the closing rule, so the totals sit
                        ' between two rules.
                        yp += ds.Height
                        .DrawLine(Pens.Black, 40, yp, 1000, yp)
                    End If
                Next
            End With

        End If
        ' Same end-of-pass handling as the transfer log: the cursor rewinds, and the three running
        ' totals are cleared for the next rendering pass.
        If MaxPage > Page Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
            StartItem = ItemCount * -1
            tAmt = 0
            tPay = 0
            tRfd = 0
        End If

    End Sub

    ''' <summary>
    ''' Builds a portrait venue summary at 60 rows per page from vs. Unlike the transaction reports,
    ''' MaxItem is set to the last index, and the page count uses the raw count.
    ''' </summary>
    Public Sub PrintTransactionVenue()
        If cmy = "" Then Exit Sub
        vs = wsd.GetVenueSummary(org, grp, sDt, eDt, InLocale)
        If vs.exm <> "success" Or vs.nvn = 0 Then
            ans = qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        Else
            ' For example, 130 venues give MaxItem 129 and MaxPage = Ceiling(130 / 60) = 3, with
            ' rows 0–59, 60–119 and 120–129.
            MaxItem = vs.nvn - 1
            ItemCount = 60
            MaxPage = Math.Ceiling(vs.nvn / ItemCount)
            Page = 0
            StartItem = ItemCount * -1
            doc = New PrintDocument
            pvd = New PrintPreviewDialog
            AddHandler doc.PrintPage, AddressOf doc_PrintTransactionVenue
            doc.PrintController = New StandardPrintController

            doc.DefaultPageSettings.Landscape = False
            pvd.Document = doc
            pvd.WindowState = FormWindowState.Maximized
            pvd.PrintPreviewControl.BackColor = Color.Black
            pvd.PrintPreviewControl.Zoom = 1
            pvd.ShowDialog()
            doc.Dispose()
            pvd.Dispose()
            PrintVarsReset()
            RemoveHandler doc.PrintPage, AddressOf doc_PrintTransactionVenue

        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the venue summary: a left-aligned title, five numeric column headings, the
    ''' rows for this page, and, after the row at index MaxItem, the totals taken from vs.
    ''' </summary>
    Private Sub doc_PrintTransactionVenue(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Page < MaxPage Then
            Page += 1
            StartItem += ItemCount
            EndItem = StartItem + ItemCount - 1
            ' MaxItem is already the last index here, so the test uses > rather than >=, and the
            ' clamp sets EndItem to MaxItem itself.
            If EndItem > MaxItem Then EndItem = MaxItem
            ' The totals are copied from the reply's own fields on every page instead of summed
            ' from the rows, so repeated passes cannot inflate them.
            tAmt = vs.amt
            tPay = vs.pay
            tCnt = vs.cnt
            tAvg = vs.avg
            tRfd = vs.rfd
            e.Graphics.PageUnit = GraphicsUnit.Display
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                Dim i As Integer
                Dim ds As SizeF
                Dim yp As Single
                Dim s As String
                yp = 70
                ' Titles use exc as the currency prefix when InLocale is set, otherwise "US$ ".
                If InLocale Then s = exc Else s = "US$ "
                s += "TRANSACTION VENUE SUMMARY Dated: "
                If eDt = sDt Then
                    s += sDt
                Else
                    s += sDt & " thru " & eDt
                End If
                s += " " & cmy
                If org <> "" Then s += ":" & org
                If grp <> "" Then s += ":" & grp
                If ven <> "" Then s += ":" & ven
                ds = .MeasureString(s, f10b)
                .DrawString(s, f10b, Brushes.Black, 50, yp)

                yp += f10b.Height + 8
                .DrawLine(Pens.Black, 50, yp, 750, yp)
                yp += 2
                'Column Headers
                .DrawString("Venue", f08b, Brushes.Black, 100, yp)
                s = "Amount"
                ' Headings are measured in regular f08 but drawn in bold f08b, so a bold heading
                ' can extend slightly past its column edge.
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 240 - ds.Width, yp)
                s = "Payout"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 340 - ds.Width, yp)
                s = "Counts"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                s = "Average"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                s = "Refund"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                yp += f08b.Height + 2
                .DrawLine(Pens.Black, 50, yp, 750, yp)

                yp += 4
                For i = StartItem To EndItem
                    s = vs.trx(i).ven
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 100, yp)
                    s = EditDouble(vs.trx(i).amt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 240 - ds.Width, yp)
                    s = EditDouble(vs.trx(i).pay)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 340 - ds.Width, yp)
                    s = vs.trx(i).cnt.ToString
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                    s = EditDouble(vs.trx(i).avg)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                    s = EditDouble(vs.trx(i).rfd)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                    ' Each row advances by the bold font's height even though rows are drawn in
                    ' f08.
                    yp += f08b.Height
                    ' Only the row at index MaxItem gets the totals block, which is framed by
                    ' rules above and below.
                    If i = MaxItem Then
                        yp += 4
                        .DrawLine(Pens.Black, 50, yp, 750, yp)
                        yp += 4
                        s = EditDouble(tAmt)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 240 - ds.Width, yp)
                        s = EditDouble(tPay)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 340 - ds.Width, yp)
                        ' tCnt is a Double, so the count total uses ToString, unlike the money
                        ' columns, which use EditDouble.
                        s = tCnt.ToString
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                        s = EditDouble(tAvg)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                        s = EditDouble(tRfd)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                        yp += f08b.Height + 4
                        .DrawLine(Pens.Black, 50, yp, 750, yp)
                    End If
                Next
            End With

        End If
        ' At the end of a pass only Page and StartItem are rewound; the totals are reloaded from
        ' vs on every page anyway.
        If MaxPage > Page Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
            StartItem = ItemCount * -1
        End If

    End Sub

    ''' <summary>
    ''' Builds a portrait date summary at 60 rows per page from cs, with the same paging rules as
    ''' the venue summary. Its request also passes lid.
    ''' </summary>
    Public Sub PrintTransactionDate()
        If cmy = "" Then Exit Sub
        cs = wsd.GetDateSummary(lid, org, grp, sDt, eDt, InLocale)
        If cs.exm <> "success" Or cs.nvn = 0 Then
            ans = qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        Else
            MaxItem = cs.nvn - 1
            ItemCount = 60
            MaxPage = Math.Ceiling(cs.nvn / ItemCount)
            Page = 0
            StartItem = ItemCount * -1
            doc = New PrintDocument
            pvd = New PrintPreviewDialog
            AddHandler doc.PrintPage, AddressOf doc_PrintTransactionDate
            doc.PrintController = New StandardPrintController

            doc.DefaultPageSettings.Landscape = False
            pvd.Document = doc
            pvd.WindowState = FormWindowState.Maximized
            pvd.PrintPreviewControl.BackColor = Color.Black
            pvd.PrintPreviewControl.Zoom = 1
            pvd.ShowDialog()
            doc.Dispose()
            pvd.Dispose()
            PrintVarsReset()
            RemoveHandler doc.PrintPage, AddressOf doc_PrintTransactionDate

        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the date summary. The layout matches the venue summary, except that the
    ''' first column shows each row's dat and the totals come from cs.
    ''' </summary>
    Private Sub doc_PrintTransactionDate(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Page < MaxPage Then
            Page += 1
            StartItem += ItemCount
            EndItem = StartItem + ItemCount - 1
            If EndItem > MaxItem Then EndItem = MaxItem
            tAmt = cs.amt
            tPay = cs.pay
            tCnt = cs.cnt
            tAvg = cs.avg
            tRfd = cs.rfd
            e.Graphics.PageUnit = GraphicsUnit.Display
            e.PageSettings.Margins.Top = 0
            e.PageSettings.Margins.Left = 0
            e.PageSettings.Margins.Bottom = 0
            e.PageSettings.Margins.Right = 0
            With e.Graphics
                Dim i As Integer
                Dim ds As SizeF
                Dim yp As Single
                Dim s As String
                yp = 70
                If InLocale Then s = exc Else s = "US$ "
                s += "TRANSACTION DATE SUMMARY Dated: "
                If eDt = sDt Then
                    s += sDt
                Else
                    s += sDt & " thru " & eDt
                End If
                s += " " & cmy
                If org <> "" Then s += ":" & org
                If grp <> "" Then s += ":" & grp
                If ven <> "" Then s += ":" & ven
                ds = .MeasureString(s, f10b)
                .DrawString(s, f10b, Brushes.Black, 50, yp)

                yp += f10b.Height + 8
                .DrawLine(Pens.Black, 50, yp, 750, yp)
                yp += 2
                'Column Headers
                .DrawString("Venue", f08b, Brushes.Black, 100, yp)
                s = "Amount"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 240 - ds.Width, yp)
                s = "Payout"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 340 - ds.Width, yp)
                s = "Counts"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                s = "Average"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                s = "Refund"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                yp += f08b.Height + 2
                .DrawLine(Pens.Black, 50, yp, 750, yp)

                yp += 4
                For i = StartItem To EndItem
                    ' The first column is filled from dat, under the heading drawn above.
                    s = cs.trx(i).dat
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 100, yp)
                    s = EditDouble(cs.trx(i).amt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 240 - ds.Width, yp)
                    s = EditDouble(cs.trx(i).pay)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 340 - ds.Width, yp)
                    s = cs.trx(i).cnt.ToString
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                    s = EditDouble(cs.trx(i).avg)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                    s = EditDouble(cs.trx(i).rfd)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                    yp += f08b.Height
                    If i = MaxItem Then
                        yp += 4
                        .DrawLine(Pens.Black, 50, yp, 750, yp)
                        yp += 4
                        s = EditDouble(tAmt)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 240 - ds.Width, yp)
                        s = EditDouble(tPay)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 340 - ds.Width, yp)
                        s = tCnt.ToString
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                        s = EditDouble(tAvg)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                        s = EditDouble(tRfd)
                        ds = .MeasureString(s, f08b)
                        .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                        yp += f08b.Height + 4
                        .DrawLine(Pens.Black, 50, yp, 750, yp)
                    End If
                Next
            End With

        End If
        If MaxPage > Page Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
            StartItem = ItemCount * -1
        End If

    End Sub

    ''' <summary>
    ''' Builds a portrait day report from pp. Page 1 holds the credit, debit and count grid and the
    ''' sport and pool tables, and the track rows follow at 40 per page. Only exm is checked, so a
    ''' successful reply with no rows still opens a preview.
    ''' </summary>
    Public Sub PrintDayReport()
        If cmy = "" Then Exit Sub
        pp = wsd.GetDayReport(lid, org, grp, sDt, eDt, InLocale)
        If pp.exm <> "success" Then
            ans = qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        Else

            If InLocale Then Currency = exc Else Currency = "US$"

            ItemCount = 40
            StartItem = -1 * ItemCount
            MaxItem = pp.ctid - 1
            ' A small report fits on one page. For example, 10 tracks + 5 sports + 6 pools = 21,
            ' which is under 25, so MaxPage is 1 and everything, including the tracks, goes on
            ' page 1.
            If pp.ctid + pp.cspt + pp.ctps < 25 Then
                MaxPage = 1
            Else
                ' Otherwise page 1 holds only the summary, and the tracks start on page 2. For
                ' example, 90 tracks give 1 + Ceiling(90 / 40) = 1 + 3 = 4 pages.
                MaxPage = 1 + Math.Ceiling(pp.ctid / ItemCount)
            End If
            Page = 0
            doc = New PrintDocument
            pvd = New PrintPreviewDialog
            AddHandler doc.PrintPage, AddressOf doc_PrintDayReport
            doc.PrintController = New StandardPrintController
            doc.DefaultPageSettings.Landscape = False
            pvd.Document = doc
            pvd.WindowState = FormWindowState.Maximized
            pvd.PrintPreviewControl.BackColor = Color.Black
            pvd.PrintPreviewControl.Zoom = 1
            pvd.ShowDialog()
            doc.Dispose()
            pvd.Dispose()
            PrintVarsReset()
            RemoveHandler doc.PrintPage, AddressOf doc_PrintDayReport

        End If

    End Sub

    ''' <summary>
    ''' Draws one page of the day report. Page 1 draws the summary grid and the sport and pool
    ''' tables. Track rows are drawn on every page when MaxPage is 1, otherwise only from page 2 on.
    ''' There is no Page &lt; MaxPage guard, so Page is always incremented.
    ''' </summary>
    Private Sub doc_PrintDayReport(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Page += 1
        e.Graphics.PageUnit = GraphicsUnit.Display
        e.PageSettings.Margins.Top = 0
        e.PageSettings.Margins.Left = 0
        e.PageSettings.Margins.Bottom = 0
        e.PageSettings.Margins.Right = 0
        With e.Graphics
            Dim i, y0, y1 As Integer
            Dim ds As SizeF
            Dim yp As Single
            Dim s As String
            yp = 50
            s = Currency & " DAY REPORT Dated: "
            If eDt = sDt Then
                s += sDt
            Else
                s += sDt & " thru " & eDt
            End If
            s += " " & cmy
            If org <> "" Then s += ":" & org
            If grp <> "" Then s += ":" & grp
            If ven <> "" Then s += ":" & ven
            ds = .MeasureString(s, f10b)
            .DrawString(s, f10b, Brushes.Black, 100, yp)

            yp += f10b.Height + 8
            ' The summary grid and the sport and pool tables appear only on the first page of a
            ' pass.
            If Page = 1 Then
                .DrawLine(Pens.Black, 100, yp, 750, yp)

                ' The grid is anchored at a fixed y = 100, whatever height the title occupies.
                yp = 100
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                yp += 2
                'Column Headers
                s = "Active"
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                s = "Resolved"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                s = "Settled"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                s = "Total"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)

                yp += f08.Height + 2
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                ' Skips a bold line height below the heading rule before the first grid row, so
                ' each grid row sits centered between two rules.
                yp += f08b.Height + 2
                ' Rows are labeled in the column starting at x = 260; values are right-aligned at
                ' 440, 540, 640 and 740 under Active, Resolved, Settled and Total.
                .DrawString("Credit", f08, Brushes.Black, 260, yp)
                s = EditDouble(pp.amtA)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                s = EditDouble(pp.amtR)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                s = EditDouble(pp.amtS)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                s = EditDouble(pp.amtT)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 740 - ds.Width, yp)

                yp += f08b.Height + 2 + 5
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                yp += f08b.Height + 2 + 5
                .DrawString("Debit", f08, Brushes.Black, 260, yp)
                s = EditDouble(pp.payA)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                s = EditDouble(pp.payR)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                s = EditDouble(pp.payS)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                s = EditDouble(pp.payT)
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 740 - ds.Width, yp)

                yp += f08b.Height + 7
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                yp += f08b.Height + 7
                .DrawString("Count", f08, Brushes.Black, 260, yp)
                s = pp.cntA.ToString
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 440 - ds.Width, yp)
                s = pp.cntR.ToString
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 540 - ds.Width, yp)
                s = pp.cntS.ToString
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 640 - ds.Width, yp)
                s = pp.cntT.ToString
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 740 - ds.Width, yp)

                yp += f08b.Height + 7
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                ' The grid's vertical rules use fixed coordinates from y = 100 to 232 and do not
                ' follow yp, so they line up only with the row spacing used above.
                .DrawLine(Pens.Black, 100, 100, 100, 232)
                .DrawLine(Pens.Black, 250, 100, 250, 232)
                .DrawLine(Pens.Black, 350, 100, 350, 232)
                .DrawLine(Pens.Black, 450, 100, 450, 232)
                .DrawLine(Pens.Black, 550, 100, 550, 232)
                .DrawLine(Pens.Black, 650, 100, 650, 232)
                .DrawLine(Pens.Black, 750, 100, 750, 232)

                yp += 10
                s = "SPORT"
                yp += 2
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 100, yp)
                yp += f08b.Height
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                yp += 2
                'Column Headers
                s = "Sport Name"
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08, Brushes.Black, 110, yp)
                s = "Sport Code"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 260, yp)
                s = "Amount"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                s = "Payout"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                s = "Count"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                s = "Average"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                yp += f08.Height + 2
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                ' Records where the sport rows begin, so the vertical rules drawn after the loop
                ' cover exactly the rows printed.
                y0 = CInt(yp)
                For i = 0 To pp.cspt - 1
                    yp += 5
                    ' The name column shows GetSport's result for the row's code; the next column
                    ' shows the raw code.
                    s = GetSport(pp.spt(i).spt)
                    ds = .MeasureString(s, f08b)
                    .DrawString(s, f08, Brushes.Black, 110, yp)
                    s = pp.spt(i).spt
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 260, yp)
                    s = EditDouble(pp.spt(i).amt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                    s = EditDouble(pp.spt(i).pay)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                    ' Counts go through EditDouble here, the same as the money columns.
                    s = EditDouble(pp.spt(i).cnt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                    s = EditDouble(pp.spt(i).avg)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                    yp += f08.Height + 5
                    .DrawLine(Pens.Black, 100, yp, 750, yp)
                Next
                ' Bottom of the last sport row; with no sports y1 equals y0, and the vertical
                ' rules collapse to points.
                y1 = CInt(yp)
                .DrawLine(Pens.Black, 100, y0, 100, y1)
                .DrawLine(Pens.Black, 250, y0, 250, y1)
                .DrawLine(Pens.Black, 350, y0, 350, y1)
                .DrawLine(Pens.Black, 450, y0, 450, y1)
                .DrawLine(Pens.Black, 550, y0, 550, y1)
                .DrawLine(Pens.Black, 650, y0, 650, y1)
                .DrawLine(Pens.Black, 750, y0, 750, y1)

                yp += 10
                s = "POOLS"
                yp += 2
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 100, yp)
                yp += f08b.Height
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                yp += 2
                'Column Headers
                s = "Pool"
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08, Brushes.Black, 110, yp)
                s = "Pool Code"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 260, yp)
                s = "Amount"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                s = "Payout"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                s = "Count"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                s = "Average"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                yp += f08.Height + 2
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                y0 = CInt(yp)
                ' Pools repeat the sport table's layout, using tpl for the name and tps for the
                ' code.
                For i = 0 To pp.ctps - 1
                    yp += 5
                    s = pp.tps(i).tpl
                    ds = .MeasureString(s, f08b)
                    .DrawString(s, f08, Brushes.Black, 110, yp)
                    s = pp.tps(i).tps
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 260, yp)
                    s = EditDouble(pp.tps(i).amt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                    s = EditDouble(pp.tps(i).pay)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                    s = EditDouble(pp.tps(i).cnt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                    s = EditDouble(pp.tps(i).avg)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                    yp += f08.Height + 5
                    .DrawLine(Pens.Black, 100, yp, 750, yp)
                Next
                y1 = CInt(yp)
                .DrawLine(Pens.Black, 100, y0, 100, y1)
                .DrawLine(Pens.Black, 250, y0, 250, y1)
                .DrawLine(Pens.Black, 350, y0, 350, y1)
                .DrawLine(Pens.Black, 450, y0, 450, y1)
                .DrawLine(Pens.Black, 550, y0, 550, y1)
                .DrawLine(Pens.Black, 650, y0, 650, y1)
                .DrawLine(Pens.Black, 750, y0, 750, y1)

                yp += 10
            End If

            ' Tracks are drawn when everything fits on one page, or on pages after the first. When
            ' page 1 carries only the summary, StartItem is not advanced there, so page 2 starts
            ' at track 0.
            If MaxPage = 1 Or Page > 1 Then
                ' For example, 90 tracks and MaxPage 4: page 2 covers 0–39, page 3 covers 40–79,
                ' and page 4 covers 80–89 after the clamp to MaxItem 89.
                StartItem += ItemCount
                EndItem = StartItem + ItemCount - 1
                ' MaxItem is ctid - 1 here, so with no tracks EndItem becomes -1 and the loop
                ' draws no rows.
                If EndItem > MaxItem Then EndItem = MaxItem
                s = "TRACKS"
                yp += 2
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08b, Brushes.Black, 100, yp)
                yp += f08b.Height
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                yp += 2
                'Column Headers
                s = "Trackname"
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08, Brushes.Black, 110, yp)
                s = "Track Code"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 260, yp)
                s = "Amount"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                s = "Payout"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                s = "Count"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                s = "Average"
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                yp += f08.Height + 2
                .DrawLine(Pens.Black, 100, yp, 750, yp)
                ' Marks the top of the track rows for the vertical column rules drawn after the
                ' loop.
                y0 = CInt(yp)
                For i = StartItem To EndItem
                    yp += 5
                    s = pp.tid(i).trk
                    ds = .MeasureString(s, f08b)
                    .DrawString(s, f08, Brushes.Black, 110, yp)
                    s = pp.tid(i).tid
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 260, yp)
                    s = EditDouble(pp.tid(i).amt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                    s = EditDouble(pp.tid(i).pay)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                    s = EditDouble(pp.tid(i).cnt)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                    s = EditDouble(pp.tid(i).avg)
                    ds = .MeasureString(s, f08)
                    .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                    yp += f08.Height + 5
                    .DrawLine(Pens.Black, 100, yp, 750, yp)
                Next
                y1 = CInt(yp)
                .DrawLine(Pens.Black, 100, y0, 100, y1)
                .DrawLine(Pens.Black, 250, y0, 250, y1)
                .DrawLine(Pens.Black, 350, y0, 350, y1)
                .DrawLine(Pens.Black, 450, y0, 450, y1)
                .DrawLine(Pens.Black, 550, y0, 550, y1)
                .DrawLine(Pens.Black, 650, y0, 650, y1)
                .DrawLine(Pens.Black, 750, y0, 750, y1)

            End If

        End With

        ' At the end of the pass, the cursor rewinds so a print started from the preview redraws
        ' page 1 with the summary and the first tracks.
        If MaxPage > Page Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
            StartItem = -1 * ItemCount
        End If

    End Sub

    Public Sub PrintTrackReport()
        ' The track report uses the same day-report call as PrintDayReport, but its handler draws
        ' only the tracks table, so tracks start on page 1.
        If cmy = "" Then Exit Sub
        pp = wsd.GetDayReport(lid, org, grp, sDt, eDt, InLocale)
        If pp.exm <> "success" Then
            ans = qa.Answer("NO TRANSACTIONS RETURNED!", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        Else
            If InLocale Then Currency = exc Else Currency = "US$"

            ItemCount = 40
            StartItem = -1 * ItemCount
            MaxItem = pp.ctid - 1
            ' For large reports the page count comes from the tracks alone, e.g. 90 tracks / 40
            ' rounds up to 3 pages. Sports and pools still count toward the 25-row threshold.
            If pp.ctid + pp.cspt + pp.ctps < 25 Then
                MaxPage = 1
            Else
                MaxPage = Math.Ceiling(pp.ctid / ItemCount)
            End If
            Page = 0
            doc = New PrintDocument
            pvd = New PrintPreviewDialog
            AddHandler doc.PrintPage, AddressOf doc_PrintTrackReport
            doc.PrintController = New StandardPrintController
            doc.DefaultPageSettings.Landscape = False
            pvd.Document = doc
            pvd.WindowState = FormWindowState.Maximized
            pvd.PrintPreviewControl.BackColor = Color.Black
            pvd.PrintPreviewControl.Zoom = 1
            pvd.ShowDialog()
            doc.Dispose()
            pvd.Dispose()
            PrintVarsReset()
            RemoveHandler doc.PrintPage, AddressOf doc_PrintTrackReport

        End If

    End Sub

    ''' <summary>
    ''' Draws one page of the track report: the same title line as the day report, then the track
    ''' table for this page's 40-row window, with vertical rules from the heading rule to the last
    ''' row.
    ''' </summary>
    Private Sub doc_PrintTrackReport(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Page += 1
        e.Graphics.PageUnit = GraphicsUnit.Display
        e.PageSettings.Margins.Top = 0
        e.PageSettings.Margins.Left = 0
        e.PageSettings.Margins.Bottom = 0
        e.PageSettings.Margins.Right = 0
        With e.Graphics
            Dim i, y0, y1 As Integer
            Dim ds As SizeF
            Dim yp As Single
            Dim s As String
            yp = 50
            s = Currency & " DAY REPORT Dated: "
            If eDt = sDt Then
                s += sDt
            Else
                s += sDt & " thru " & eDt
            End If
            s += " " & cmy
            If org <> "" Then s += ":" & org
            If grp <> "" Then s += ":" & grp
            If ven <> "" Then s += ":" & ven
            ds = .MeasureString(s, f10b)
            .DrawString(s, f10b, Brushes.Black, 100, yp)

            yp += f10b.Height + 8

            StartItem += ItemCount
            EndItem = StartItem + ItemCount - 1
            ' With 90 tracks, the third call's window of 80–119 is clamped to 80–89.
            If EndItem > MaxItem Then EndItem = MaxItem

            s = "TRACKS"
            yp += 2
            ds = .MeasureString(s, f08b)
            .DrawString(s, f08b, Brushes.Black, 100, yp)
            yp += f08b.Height
            .DrawLine(Pens.Black, 100, yp, 750, yp)
            yp += 2
            'Column Headers
            s = "Trackname"
            ds = .MeasureString(s, f08b)
            .DrawString(s, f08, Brushes.Black, 110, yp)
            s = "Track Code"
            ds = .MeasureString(s, f08)
            .DrawString(s, f08, Brushes.Black, 260, yp)
            s = "Amount"
            ds = .MeasureString(s, f08)
            .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
            s = "Payout"
            ds = .MeasureString(s, f08)
            .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
            s = "Count"
            ds = .MeasureString(s, f08)
            .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
            s = "Average"
            ds = .MeasureString(s, f08)
            .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
            yp += f08.Height + 2
            .DrawLine(Pens.Black, 100, yp, 750, yp)
            y0 = CInt(yp)
            ' Tracks start on page 1 here. StartItem advances by 40 on every call.
            For i = StartItem To EndItem
                yp += 5
                s = pp.tid(i).trk
                ds = .MeasureString(s, f08b)
                .DrawString(s, f08, Brushes.Black, 110, yp)
                s = pp.tid(i).tid
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 260, yp)
                s = EditDouble(pp.tid(i).amt)
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 440 - ds.Width, yp)
                s = EditDouble(pp.tid(i).pay)
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 540 - ds.Width, yp)
                s = EditDouble(pp.tid(i).cnt)
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 640 - ds.Width, yp)
                s = EditDouble(pp.tid(i).avg)
                ds = .MeasureString(s, f08)
                .DrawString(s, f08, Brushes.Black, 740 - ds.Width, yp)
                yp += f08.Height + 5
                .DrawLine(Pens.Black, 100, yp, 750, yp)
            Next
            y1 = CInt(yp)
            .DrawLine(Pens.Black, 100, y0, 100, y1)
            .DrawLine(Pens.Black, 250, y0, 250, y1)
            .DrawLine(Pens.Black, 350, y0, 350, y1)
            .DrawLine(Pens.Black, 450, y0, 450, y1)
            .DrawLine(Pens.Black, 550, y0, 550, y1)
            .DrawLine(Pens.Black, 650, y0, 650, y1)
            .DrawLine(Pens.Black, 750, y0, 750, y1)

        End With

        ' Once MaxPage pages are drawn, the cursor rewinds to one window before track 0 so the
        ' next pass starts at the first track.
        If MaxPage > Page Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            Page = 0
            StartItem = -1 * ItemCount
        End If

    End Sub

    ''' <summary>
    ''' Makes the form visible as soon as it loads.
    ''' </summary>
    Private Sub PrintReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
    End Sub

    ''' <summary>
    ''' Encodes the text as a Code 128 barcode with bars 70 units high and no added checksum. It
    ''' renders the barcode black on white, encodes it as PNG with SkiaSharp, and writes
    ''' "Barcode.png". The path is relative, so it resolves against the process's current directory
    ''' and replaces any earlier file.
    ''' </summary>
    Private Sub GenerateBarCode(ByVal BarCodeText As String)
        Dim brc As New Barcode128
        brc.Code = BarCodeText
        brc.StartStopText = True
        brc.GenerateChecksum = False
        brc.Extended = True
        brc.BarHeight = 70
        File.WriteAllBytes("Barcode.png", brc.CreateDrawingImage(Color.Black, Color.White).Encode(SkiaSharp.SKEncodedImageFormat.Png, 100).ToArray())
    End Sub

    ''' <summary>
    ''' Zeroes every paging field, total and counter after a preview closes, so the next report
    ''' cannot inherit a page number, row window or total. aList is left as a one-element array.
    ''' </summary>
    Private Sub PrintVarsReset()
        MaxPage = 0
        Page = 0
        MaxItem = 0
        StartItem = 0
        EndItem = 0
        ItemCount = 0
        ReDim aList(0)
        tAmt = 0
        tPay = 0
        tRfd = 0
        tCnt = 0
        tAvg = 0
        gAmt = 0
        gPay = 0
        gRfd = 0
        nOrg = 0
        nGrp = 0
        nVen = 0
        StartA = 0
        StartB = 0
        StartC = 0
        EndA = 0
        EndB = 0
        EndC = 0
    End Sub


End Class
