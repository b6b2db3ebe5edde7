Public Class SetPots
    ''' <summary>
    ''' Jackpot DataSet filled in setList; drag-drop and the date button edit its rows through the
    ''' grid, and btnPut sends it back.
    ''' </summary>
    Dim ds As DataSet
    Dim tk As New wsSOLVARA.Tracks

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub SetPots_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setList()
    End Sub
    Private Sub setList()
        ' Replaces the tk created with the field, so the track list reflects what wsd.GetTracks
        ' returns on each load.
        tk = wsd.GetTracks("0")
        For k = 0 To tk.nts - 1
            ' Lists a track only if its tid does not start with "0", its name has no "SOCCER" in
            ' any case, and its spt is not "G"; with And, all three tests are evaluated for every
            ' track.
            If Not tk.trk(k).tid.StartsWith("0") And tk.trk(k).trk.ToUpper.IndexOf("SOCCER") < 0 And Not tk.trk(k).spt = "G" Then
                Dim lstitem = New ListViewItem
                lstitem.Text = tk.trk(k).tid
                lstitem.SubItems.Add(tk.trk(k).trk)
                lstTracks.Items.Add(lstitem)
            End If
        Next
        ds = New DataSet
        ' The DataSet made on the line above is replaced here. The grid is bound and styled only
        ' when the "jackpot" table has rows, and the styling assumes at least six columns.
        ds = wsd.getJackpot
        If ds.Tables("jackpot").Rows.Count > 0 Then
            dGrid.DataSource = ds.Tables("jackpot")
            dGrid.Columns(0).Visible = False
            dGrid.Font = New Font("Arial", 10, FontStyle.Bold)
            With dGrid.Columns(1)
                .Width = 35
            End With
            With dGrid.Columns(2)
                .Width = 90
            End With
            With dGrid.Columns(3)
                .Width = 35
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            With dGrid.Columns(4)
                .Width = 50
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            With dGrid.Columns(5)
                .Width = 35
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
        End If
    End Sub

    Private Sub lstTracks_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lstTracks.ItemDrag
        ' Passes the first selected track's tid as plain text, so the drop target gets just that
        ' string.
        lstTracks.DoDragDrop(lstTracks.SelectedItems.Item(0).Text, DragDropEffects.Copy)
    End Sub

    Private Sub dGrid_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dGrid.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub dGrid_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dGrid.DragDrop
        ' e.X and e.Y are screen coordinates, so they are converted to grid client coordinates
        ' before hit-testing. A drop off any row, such as on a header, gives RowIndex -1 and is
        ' ignored; a drop on row 2 writes the tid into Rows(2).Cells(4).
        Dim HTI As DataGridView.HitTestInfo = dGrid.HitTest(dGrid.PointToClient(New Point(e.X, e.Y)).X, dGrid.PointToClient(New Point(e.X, e.Y)).Y)
        If HTI.RowIndex <> -1 Then
            dGrid.Rows(HTI.RowIndex).Cells(4).Value = e.Data.GetData(DataFormats.Text)
        End If
    End Sub

    Private Sub btnDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDate.Click
        ' The chosen date is written as yyyy-MM-dd into the "dat" column of every jackpot row,
        ' whether or not the grid shows them.
        qa.Answer("SELECT POTS DATE", Qax.Presets.oneDate, "", 0, 0, 408, 496)
        Dim dat As Date = qa.sDate
        For Each row As DataRow In ds.Tables("jackpot").Rows
            row("dat") = dat.ToString("yyyy-MM-dd")
        Next
    End Sub
    Private Sub btnPut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPut.Click
        ' Sends the whole DataSet, including edits from drops and the date button.
        Dim ret As String = wsd.putJackpot(ds)
    End Sub

End Class
