Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Reflection

' The message center and SET POTS, each opened from its button on the main form.
Public Class DialogTests
    Public Sub New()
        Ui.Start()
    End Sub

    <Fact>
    Public Sub SendMessageTakesTheTextToTheService()
        Dim targets, ticker, status, count, cleared As String
        ' The ticks make the text differ on each run, so the settings assert at the end cannot
        ' pass on a value left by an earlier run.
        Dim kept As String = "Next time " & Date.Now.Ticks
        Expect(Of SndMsg)(Sub(m)
                              targets = m.labOrg.Text & "/" & m.labGrp.Text & "/" & m.labVen.Text
                              m.txtMessage.Text = "Jackpot tonight"
                              ' This is read right after the text is set: "Jackpot tonight" is 7 +
                              ' 1 + 7 = 15 characters, the count expected below.
                              count = m.labCharacterCount.Text
                              m.btnPreview.PerformClick()
                              ' The ticker is reachable only through the private field tic, so it
                              ' is read by reflection and its Text is taken through Control.
                              ticker = CType(GetType(SndMsg).GetField("tic", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m), Control).Text
                              m.btnSend.PerformClick()
                              status = m.SL.Text
                              m.btnClearText.PerformClick()
                              cleared = m.txtMessage.Text
                              m.txtMessage.Text = kept
                              m.btnClose.PerformClick()
                          End Sub)
        ' Closing with text in the box is expected to ask in a MessageBoxForm. Its Yes button is
        ' found by text with any & accelerator mark removed.
        Expect(Of Form)(Sub(box) box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick(), "MessageBoxForm")
        Run(Sub()
                Pick("Harbour")
                main.btnSendMessage.PerformClick()
            End Sub)
        Assert.Equal("Lakeside Club/Harbour/ALL", targets)
        Assert.Equal("N:- 15", count)
        Assert.Equal("Jackpot tonight", ticker)
        ' The hub's SendMessage names a GROUP target only when lid is not above zero and ven is
        ' empty, so this status shows that the form sent the group with no venue.
        Assert.Equal("MESSAGE SENT TO GROUP Harbour", status)
        Assert.Equal("", cleared)
        Assert.Equal(kept, Global.TermAdmin.My.MySettings.Default.txt)
    End Sub

    <Fact>
    Public Sub SetPotsPutsTheJackpotTable()
        Dim tracks() As String = Nothing
        Dim widths() As Integer = Nothing
        Dim dropped As Object = Nothing
        Dim keyShown As Boolean = True
        Expect(Of SetPots)(Sub(p)
                               tracks = p.lstTracks.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                               keyShown = p.dGrid.Columns(0).Visible
                               widths = Enumerable.Range(1, 5).Select(Function(c) p.dGrid.Columns(c).Width).ToArray()
                               Dim cell As Rectangle = p.dGrid.GetCellDisplayRectangle(2, 1, False)
                               Dim screen As Point = p.dGrid.PointToScreen(New Point(cell.X + 5, cell.Y + 5))
                               ' DragEventArgs carries screen coordinates, so the point 5 pixels
                               ' inside cell (2, 1) is mapped to the screen before the drop
                               ' handler is raised.
                               Raise("dGrid_DragDrop", p.dGrid, New DragEventArgs(New DataObject(DataFormats.Text, "BEL"), 0, screen.X, screen.Y, DragDropEffects.Copy, DragDropEffects.Copy), p)
                               dropped = p.dGrid.Rows(1).Cells(4).Value
                               p.btnDate.PerformClick()
                               p.btnPut.PerformClick()
                               p.btnClose.PerformClick()
                           End Sub)
        AnswerDates("2026-12-24")
        Run(Sub() main.btnSetPots.PerformClick())
        Assert.DoesNotContain("0XH", tracks)
        Assert.DoesNotContain("DLG", tracks)
        Assert.DoesNotContain("WPS", tracks)
        Assert.Contains("BEL", tracks)
        Assert.False(keyShown)
        Assert.Equal({35, 90, 35, 50, 35}, widths)
        Assert.Equal("BEL", dropped)
        ' The table is read back from the hub, not the grid, so these asserts check what btnPut
        ' sent. The hub's putJackpot replaces its whole DataSet with it.
        Dim rows As DataRowCollection = wsd.getJackpot().Tables("jackpot").Rows
        Assert.Equal("BEL", rows(1)(4))
        Assert.All(rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("2026-12-24", r("dat")))
    End Sub
End Class
