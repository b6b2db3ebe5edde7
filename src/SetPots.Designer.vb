<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetPots
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.dGrid = New System.Windows.Forms.DataGridView()
        Me.lstTracks = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDate = New System.Windows.Forms.Button()
        Me.btnPut = New System.Windows.Forms.Button()
        CType(Me.dGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(507, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 108)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'dGrid
        '
        Me.dGrid.AllowDrop = True
        Me.dGrid.AllowUserToResizeColumns = False
        Me.dGrid.AllowUserToResizeRows = False
        Me.dGrid.BackgroundColor = System.Drawing.Color.White
        Me.dGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dGrid.Location = New System.Drawing.Point(3, 3)
        Me.dGrid.MultiSelect = False
        Me.dGrid.Name = "dGrid"
        Me.dGrid.RowHeadersVisible = False
        Me.dGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dGrid.Size = New System.Drawing.Size(249, 332)
        Me.dGrid.TabIndex = 291
        '
        'lstTracks
        '
        Me.lstTracks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTracks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstTracks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTracks.FullRowSelect = True
        Me.lstTracks.Location = New System.Drawing.Point(258, 3)
        Me.lstTracks.MultiSelect = False
        Me.lstTracks.Name = "lstTracks"
        Me.lstTracks.Size = New System.Drawing.Size(243, 332)
        Me.lstTracks.TabIndex = 292
        Me.lstTracks.UseCompatibleStateImageBehavior = False
        Me.lstTracks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "TID"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Track"
        Me.ColumnHeader2.Width = 160
        '
        'btnDate
        '
        Me.btnDate.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDate.ForeColor = System.Drawing.Color.White
        Me.btnDate.Location = New System.Drawing.Point(507, 114)
        Me.btnDate.Name = "btnDate"
        Me.btnDate.Size = New System.Drawing.Size(77, 108)
        Me.btnDate.TabIndex = 293
        Me.btnDate.Text = "DATE"
        Me.btnDate.UseVisualStyleBackColor = False
        '
        'btnPut
        '
        Me.btnPut.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnPut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPut.ForeColor = System.Drawing.Color.White
        Me.btnPut.Location = New System.Drawing.Point(507, 225)
        Me.btnPut.Name = "btnPut"
        Me.btnPut.Size = New System.Drawing.Size(77, 108)
        Me.btnPut.TabIndex = 294
        Me.btnPut.Text = "PUT"
        Me.btnPut.UseVisualStyleBackColor = False
        '
        'SetPots
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(588, 338)
        Me.Controls.Add(Me.btnPut)
        Me.Controls.Add(Me.btnDate)
        Me.Controls.Add(Me.lstTracks)
        Me.Controls.Add(Me.dGrid)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "SetPots"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "SetPots"
        CType(Me.dGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents dGrid As System.Windows.Forms.DataGridView
    Friend WithEvents lstTracks As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDate As System.Windows.Forms.Button
    Friend WithEvents btnPut As System.Windows.Forms.Button
End Class
