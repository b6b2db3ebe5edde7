<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SndMsg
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
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SL = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnClearText = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.labCharacterCount = New System.Windows.Forms.Label()
        Me.labCmy = New System.Windows.Forms.Label()
        Me.labGrp = New System.Windows.Forms.Label()
        Me.labVen = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.labOrg = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(242, 53)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(77, 50)
        Me.btnSend.TabIndex = 4
        Me.btnSend.Text = "SEND"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(318, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 100)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(242, 3)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(77, 50)
        Me.btnPreview.TabIndex = 6
        Me.btnPreview.Text = "PREVIEW"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SL})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 441)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(397, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SL
        '
        Me.SL.Name = "SL"
        Me.SL.Size = New System.Drawing.Size(0, 17)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Community"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(11, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Group"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(31, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 15)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Venue"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClearText
        '
        Me.btnClearText.Location = New System.Drawing.Point(272, 396)
        Me.btnClearText.Name = "btnClearText"
        Me.btnClearText.Size = New System.Drawing.Size(120, 33)
        Me.btnClearText.TabIndex = 14
        Me.btnClearText.Text = "CLEAR TEXT"
        Me.btnClearText.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "txt", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtMessage.Location = New System.Drawing.Point(7, 139)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(385, 251)
        Me.txtMessage.TabIndex = 0
        '
        'labCharacterCount
        '
        Me.labCharacterCount.Location = New System.Drawing.Point(12, 414)
        Me.labCharacterCount.Name = "labCharacterCount"
        Me.labCharacterCount.Size = New System.Drawing.Size(95, 15)
        Me.labCharacterCount.TabIndex = 16
        Me.labCharacterCount.Text = "N:-"
        Me.labCharacterCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'labCmy
        '
        Me.labCmy.BackColor = System.Drawing.SystemColors.Control
        Me.labCmy.Location = New System.Drawing.Point(72, 30)
        Me.labCmy.Name = "labCmy"
        Me.labCmy.Size = New System.Drawing.Size(154, 13)
        Me.labCmy.TabIndex = 17
        '
        'labGrp
        '
        Me.labGrp.BackColor = System.Drawing.SystemColors.Control
        Me.labGrp.Location = New System.Drawing.Point(72, 66)
        Me.labGrp.Name = "labGrp"
        Me.labGrp.Size = New System.Drawing.Size(154, 13)
        Me.labGrp.TabIndex = 18
        '
        'labVen
        '
        Me.labVen.BackColor = System.Drawing.SystemColors.Control
        Me.labVen.Location = New System.Drawing.Point(72, 84)
        Me.labVen.Name = "labVen"
        Me.labVen.Size = New System.Drawing.Size(154, 13)
        Me.labVen.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 15)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Organization"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labOrg
        '
        Me.labOrg.BackColor = System.Drawing.SystemColors.Control
        Me.labOrg.Location = New System.Drawing.Point(72, 48)
        Me.labOrg.Name = "labOrg"
        Me.labOrg.Size = New System.Drawing.Size(154, 13)
        Me.labOrg.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(93, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 15)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "SEND MESSAGE TO"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labVen)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.labOrg)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.labCmy)
        Me.GroupBox1.Controls.Add(Me.labGrp)
        Me.GroupBox1.Location = New System.Drawing.Point(4, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 105)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'SndMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(397, 463)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.labCharacterCount)
        Me.Controls.Add(Me.btnClearText)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.txtMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "SndMsg"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SL As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnClearText As System.Windows.Forms.Button
    Friend WithEvents labCharacterCount As System.Windows.Forms.Label
    Friend WithEvents labCmy As System.Windows.Forms.Label
    Friend WithEvents labGrp As System.Windows.Forms.Label
    Friend WithEvents labVen As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents labOrg As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
