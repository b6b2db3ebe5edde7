Partial Class TermAdminMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlReports As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SB As System.Windows.Forms.StatusBar
    Friend WithEvents chkDollar As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SB = New System.Windows.Forms.StatusBar
        Me.b7 = New System.Windows.Forms.TextBox
        Me.b6 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.b1 = New System.Windows.Forms.TextBox
        Me.b2 = New System.Windows.Forms.TextBox
        Me.b4 = New System.Windows.Forms.TextBox
        Me.b3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.b5 = New System.Windows.Forms.TextBox
        Me.b8 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.b9 = New System.Windows.Forms.TextBox
        Me.b10 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.b11 = New System.Windows.Forms.TextBox
        Me.b12 = New System.Windows.Forms.TextBox
        Me.b13 = New System.Windows.Forms.TextBox
        Me.lstGrp = New System.Windows.Forms.ListBox
        Me.labOrganization = New System.Windows.Forms.Label
        Me.lstVen = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnSave = New Buttons.Buttons
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.panCash = New System.Windows.Forms.Panel
        Me.labResponce = New System.Windows.Forms.Label
        Me.labVenueBal = New System.Windows.Forms.Label
        Me.labMaster = New System.Windows.Forms.Label
        Me.labAccount = New System.Windows.Forms.Label
        Me.labMasterBal = New System.Windows.Forms.Label
        Me.btnPeriod = New Buttons.Buttons
        Me.btnClear = New Buttons.Buttons
        Me.labCash = New System.Windows.Forms.Label
        Me.btn0 = New Buttons.Buttons
        Me.btn9 = New Buttons.Buttons
        Me.btn8 = New Buttons.Buttons
        Me.btn7 = New Buttons.Buttons
        Me.btn6 = New Buttons.Buttons
        Me.btn5 = New Buttons.Buttons
        Me.btn4 = New Buttons.Buttons
        Me.btn3 = New Buttons.Buttons
        Me.btn2 = New Buttons.Buttons
        Me.btn1 = New Buttons.Buttons
        Me.btnDeposit = New Buttons.Buttons
        Me.btnDraw = New Buttons.Buttons
        Me.btnTransactions = New Buttons.Buttons
        Me.btnDateSummary = New Buttons.Buttons
        Me.btnDayReport = New Buttons.Buttons
        Me.btnTransactionsVenue = New Buttons.Buttons
        Me.btnVenueList = New Buttons.Buttons
        Me.btnSendMessage = New Buttons.Buttons
        Me.btnClose = New Buttons.Buttons
        Me.btnAddGroup = New Buttons.Buttons
        Me.btnAddVenue = New Buttons.Buttons
        Me.btnOrg = New Buttons.Buttons
        Me.btnSetPots = CType(New Buttons.Buttons, Buttons.Buttons)
        Me.btnRegister = New Buttons.Buttons
        Me.btnMove = New Buttons.Buttons
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panCash.SuspendLayout()
        Me.SuspendLayout()
        '
        'SB
        '
        Me.SB.Location = New System.Drawing.Point(0, 643)
        Me.SB.Name = "SB"
        Me.SB.Size = New System.Drawing.Size(835, 4)
        Me.SB.SizingGrip = False
        Me.SB.TabIndex = 9
        '
        'b7
        '
        Me.b7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b7.ForeColor = System.Drawing.Color.Black
        Me.b7.Location = New System.Drawing.Point(121, 202)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(208, 19)
        Me.b7.TabIndex = 286
        Me.b7.Tag = "7"
        '
        'b6
        '
        Me.b6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b6.ForeColor = System.Drawing.Color.Black
        Me.b6.Location = New System.Drawing.Point(121, 178)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(208, 19)
        Me.b6.TabIndex = 285
        Me.b6.Tag = "6"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.SteelBlue
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label12.Location = New System.Drawing.Point(9, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 20)
        Me.Label12.TabIndex = 297
        Me.Label12.Text = "Organization"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.SteelBlue
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label11.Location = New System.Drawing.Point(9, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 20)
        Me.Label11.TabIndex = 298
        Me.Label11.Text = "Location ID"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.SteelBlue
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label9.Location = New System.Drawing.Point(9, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 20)
        Me.Label9.TabIndex = 299
        Me.Label9.Text = "Group"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SteelBlue
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label5.Location = New System.Drawing.Point(9, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.TabIndex = 300
        Me.Label5.Text = "Venue"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.SteelBlue
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label19.Location = New System.Drawing.Point(9, 178)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 20)
        Me.Label19.TabIndex = 301
        Me.Label19.Text = "Reserved"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.SteelBlue
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label20.Location = New System.Drawing.Point(9, 202)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 20)
        Me.Label20.TabIndex = 302
        Me.Label20.Text = "Reserved"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.SteelBlue
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label21.Location = New System.Drawing.Point(9, 154)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(104, 20)
        Me.Label21.TabIndex = 303
        Me.Label21.Text = "Type"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.SteelBlue
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label10.Location = New System.Drawing.Point(9, 346)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 20)
        Me.Label10.TabIndex = 309
        Me.Label10.Text = "Flag"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.SteelBlue
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label25.Location = New System.Drawing.Point(9, 226)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 20)
        Me.Label25.TabIndex = 304
        Me.Label25.Text = "Account"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.SteelBlue
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label24.Location = New System.Drawing.Point(9, 250)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 20)
        Me.Label24.TabIndex = 305
        Me.Label24.Text = "Pin #"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b1
        '
        Me.b1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b1.ForeColor = System.Drawing.Color.Black
        Me.b1.Location = New System.Drawing.Point(121, 58)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(208, 19)
        Me.b1.TabIndex = 280
        Me.b1.Tag = "1"
        '
        'b2
        '
        Me.b2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b2.ForeColor = System.Drawing.Color.Black
        Me.b2.Location = New System.Drawing.Point(121, 82)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(208, 19)
        Me.b2.TabIndex = 281
        Me.b2.Tag = "2"
        '
        'b4
        '
        Me.b4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b4.ForeColor = System.Drawing.Color.Black
        Me.b4.Location = New System.Drawing.Point(121, 130)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(208, 19)
        Me.b4.TabIndex = 283
        Me.b4.Tag = "4"
        '
        'b3
        '
        Me.b3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b3.ForeColor = System.Drawing.Color.Black
        Me.b3.Location = New System.Drawing.Point(121, 106)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(208, 19)
        Me.b3.TabIndex = 282
        Me.b3.Tag = "3"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SteelBlue
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label3.Location = New System.Drawing.Point(9, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.TabIndex = 308
        Me.Label3.Text = "Text2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b5
        '
        Me.b5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b5.ForeColor = System.Drawing.Color.Black
        Me.b5.Location = New System.Drawing.Point(121, 154)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(208, 19)
        Me.b5.TabIndex = 284
        Me.b5.Tag = "5"
        '
        'b8
        '
        Me.b8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b8.ForeColor = System.Drawing.Color.Black
        Me.b8.Location = New System.Drawing.Point(121, 226)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(208, 19)
        Me.b8.TabIndex = 287
        Me.b8.Tag = "8"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.SteelBlue
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label4.Location = New System.Drawing.Point(9, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 307
        Me.Label4.Text = "Job"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b9
        '
        Me.b9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b9.ForeColor = System.Drawing.Color.Black
        Me.b9.Location = New System.Drawing.Point(121, 250)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(208, 19)
        Me.b9.TabIndex = 288
        Me.b9.Tag = "9"
        '
        'b10
        '
        Me.b10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b10.ForeColor = System.Drawing.Color.Black
        Me.b10.Location = New System.Drawing.Point(121, 274)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(208, 19)
        Me.b10.TabIndex = 289
        Me.b10.Tag = "10"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.SteelBlue
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label8.Location = New System.Drawing.Point(9, 298)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 20)
        Me.Label8.TabIndex = 306
        Me.Label8.Text = "Text1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'b11
        '
        Me.b11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b11.ForeColor = System.Drawing.Color.Black
        Me.b11.Location = New System.Drawing.Point(121, 298)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(208, 19)
        Me.b11.TabIndex = 290
        Me.b11.Tag = "11"
        '
        'b12
        '
        Me.b12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b12.ForeColor = System.Drawing.Color.Black
        Me.b12.Location = New System.Drawing.Point(121, 322)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(208, 19)
        Me.b12.TabIndex = 291
        Me.b12.Tag = "12"
        '
        'b13
        '
        Me.b13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.b13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.b13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b13.ForeColor = System.Drawing.Color.Black
        Me.b13.Location = New System.Drawing.Point(121, 346)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(208, 19)
        Me.b13.TabIndex = 292
        Me.b13.Tag = "13"
        '
        'lstGrp
        '
        Me.lstGrp.BackColor = System.Drawing.Color.SteelBlue
        Me.lstGrp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGrp.ForeColor = System.Drawing.Color.White
        Me.lstGrp.ItemHeight = 18
        Me.lstGrp.Location = New System.Drawing.Point(9, 78)
        Me.lstGrp.Name = "lstGrp"
        Me.lstGrp.Size = New System.Drawing.Size(203, 144)
        Me.lstGrp.Sorted = True
        Me.lstGrp.TabIndex = 247
        '
        'labOrganization
        '
        Me.labOrganization.BackColor = System.Drawing.Color.LightGray
        Me.labOrganization.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.labOrganization.Font = New System.Drawing.Font("Papyrus", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOrganization.ForeColor = System.Drawing.Color.SteelBlue
        Me.labOrganization.Location = New System.Drawing.Point(216, 35)
        Me.labOrganization.Name = "labOrganization"
        Me.labOrganization.Size = New System.Drawing.Size(335, 208)
        Me.labOrganization.TabIndex = 363
        Me.labOrganization.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstVen
        '
        Me.lstVen.BackColor = System.Drawing.Color.SteelBlue
        Me.lstVen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstVen.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstVen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVen.ForeColor = System.Drawing.Color.White
        Me.lstVen.FullRowSelect = True
        Me.lstVen.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstVen.Location = New System.Drawing.Point(9, 249)
        Me.lstVen.Name = "lstVen"
        Me.lstVen.Size = New System.Drawing.Size(203, 380)
        Me.lstVen.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstVen.TabIndex = 362
        Me.lstVen.UseCompatibleStateImageBehavior = False
        Me.lstVen.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Width = 140
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Width = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.b7)
        Me.Panel4.Controls.Add(Me.b6)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.b1)
        Me.Panel4.Controls.Add(Me.b2)
        Me.Panel4.Controls.Add(Me.b4)
        Me.Panel4.Controls.Add(Me.b3)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.b5)
        Me.Panel4.Controls.Add(Me.b8)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.b9)
        Me.Panel4.Controls.Add(Me.b10)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.b11)
        Me.Panel4.Controls.Add(Me.b12)
        Me.Panel4.Controls.Add(Me.b13)
        Me.Panel4.Location = New System.Drawing.Point(218, 248)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(336, 383)
        Me.Panel4.TabIndex = 280
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSave.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnSave.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnSave.Location = New System.Drawing.Point(3, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(330, 38)
        Me.btnSave.TabIndex = 396
        Me.btnSave.Tag = "7"
        Me.btnSave.Text = "UPDATE VENUE"
        Me.btnSave.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnSave.ToggleColor = System.Drawing.Color.Gray
        Me.btnSave.Transparency = CType(0, Short)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.panCash)
        Me.Panel2.Location = New System.Drawing.Point(558, 248)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(268, 381)
        Me.Panel2.TabIndex = 364
        '
        'panCash
        '
        Me.panCash.BackColor = System.Drawing.Color.SteelBlue
        Me.panCash.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panCash.Controls.Add(Me.labResponce)
        Me.panCash.Controls.Add(Me.labVenueBal)
        Me.panCash.Controls.Add(Me.labMaster)
        Me.panCash.Controls.Add(Me.labAccount)
        Me.panCash.Controls.Add(Me.labMasterBal)
        Me.panCash.Controls.Add(Me.btnPeriod)
        Me.panCash.Controls.Add(Me.btnClear)
        Me.panCash.Controls.Add(Me.labCash)
        Me.panCash.Controls.Add(Me.btn0)
        Me.panCash.Controls.Add(Me.btn9)
        Me.panCash.Controls.Add(Me.btn8)
        Me.panCash.Controls.Add(Me.btn7)
        Me.panCash.Controls.Add(Me.btn6)
        Me.panCash.Controls.Add(Me.btn5)
        Me.panCash.Controls.Add(Me.btn4)
        Me.panCash.Controls.Add(Me.btn3)
        Me.panCash.Controls.Add(Me.btn2)
        Me.panCash.Controls.Add(Me.btn1)
        Me.panCash.Controls.Add(Me.btnDeposit)
        Me.panCash.Controls.Add(Me.btnDraw)
        Me.panCash.Location = New System.Drawing.Point(9, 14)
        Me.panCash.Name = "panCash"
        Me.panCash.Size = New System.Drawing.Size(249, 364)
        Me.panCash.TabIndex = 430
        '
        'labResponce
        '
        Me.labResponce.BackColor = System.Drawing.Color.SteelBlue
        Me.labResponce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labResponce.ForeColor = System.Drawing.Color.GhostWhite
        Me.labResponce.Location = New System.Drawing.Point(4, 66)
        Me.labResponce.Name = "labResponce"
        Me.labResponce.Size = New System.Drawing.Size(236, 41)
        Me.labResponce.TabIndex = 436
        Me.labResponce.Text = "Responce"
        Me.labResponce.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labVenueBal
        '
        Me.labVenueBal.BackColor = System.Drawing.Color.LightSteelBlue
        Me.labVenueBal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labVenueBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVenueBal.ForeColor = System.Drawing.Color.Black
        Me.labVenueBal.Location = New System.Drawing.Point(132, 32)
        Me.labVenueBal.Name = "labVenueBal"
        Me.labVenueBal.Size = New System.Drawing.Size(110, 23)
        Me.labVenueBal.TabIndex = 435
        Me.labVenueBal.Text = "0.00"
        Me.labVenueBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labMaster
        '
        Me.labMaster.BackColor = System.Drawing.Color.SteelBlue
        Me.labMaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMaster.ForeColor = System.Drawing.Color.GhostWhite
        Me.labMaster.Location = New System.Drawing.Point(3, -1)
        Me.labMaster.Name = "labMaster"
        Me.labMaster.Size = New System.Drawing.Size(120, 28)
        Me.labMaster.TabIndex = 434
        Me.labMaster.Text = "Master Balance"
        Me.labMaster.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labAccount
        '
        Me.labAccount.BackColor = System.Drawing.Color.SteelBlue
        Me.labAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAccount.ForeColor = System.Drawing.Color.GhostWhite
        Me.labAccount.Location = New System.Drawing.Point(3, 29)
        Me.labAccount.Name = "labAccount"
        Me.labAccount.Size = New System.Drawing.Size(120, 27)
        Me.labAccount.TabIndex = 432
        Me.labAccount.Text = "Venue Balance"
        Me.labAccount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labMasterBal
        '
        Me.labMasterBal.BackColor = System.Drawing.Color.LightSteelBlue
        Me.labMasterBal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labMasterBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMasterBal.ForeColor = System.Drawing.Color.Black
        Me.labMasterBal.Location = New System.Drawing.Point(132, 2)
        Me.labMasterBal.Name = "labMasterBal"
        Me.labMasterBal.Size = New System.Drawing.Size(110, 23)
        Me.labMasterBal.TabIndex = 433
        Me.labMasterBal.Text = "0.00"
        Me.labMasterBal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPeriod
        '
        Me.btnPeriod.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPeriod.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPeriod.ForeColor = System.Drawing.Color.White
        Me.btnPeriod.Location = New System.Drawing.Point(35, 207)
        Me.btnPeriod.Name = "btnPeriod"
        Me.btnPeriod.Size = New System.Drawing.Size(54, 27)
        Me.btnPeriod.TabIndex = 399
        Me.btnPeriod.Tag = "0"
        Me.btnPeriod.Text = "."
        Me.btnPeriod.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnPeriod.ToggleColor = System.Drawing.Color.Gray
        Me.btnPeriod.Transparency = CType(0, Short)
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClear.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(155, 207)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(54, 27)
        Me.btnClear.TabIndex = 398
        Me.btnClear.Tag = ""
        Me.btnClear.Text = "X"
        Me.btnClear.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnClear.ToggleColor = System.Drawing.Color.Gray
        Me.btnClear.Transparency = CType(0, Short)
        '
        'labCash
        '
        Me.labCash.BackColor = System.Drawing.Color.LightSteelBlue
        Me.labCash.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.labCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCash.ForeColor = System.Drawing.Color.Black
        Me.labCash.Location = New System.Drawing.Point(35, 245)
        Me.labCash.Name = "labCash"
        Me.labCash.Size = New System.Drawing.Size(174, 39)
        Me.labCash.TabIndex = 395
        Me.labCash.Text = "Amount"
        Me.labCash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn0.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.ForeColor = System.Drawing.Color.White
        Me.btn0.Location = New System.Drawing.Point(95, 207)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(54, 27)
        Me.btn0.TabIndex = 392
        Me.btn0.Tag = "0"
        Me.btn0.Text = "0"
        Me.btn0.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn0.ToggleColor = System.Drawing.Color.Gray
        Me.btn0.Transparency = CType(0, Short)
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn9.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.ForeColor = System.Drawing.Color.White
        Me.btn9.Location = New System.Drawing.Point(155, 110)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(54, 27)
        Me.btn9.TabIndex = 391
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        Me.btn9.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn9.ToggleColor = System.Drawing.Color.Gray
        Me.btn9.Transparency = CType(0, Short)
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn8.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.ForeColor = System.Drawing.Color.White
        Me.btn8.Location = New System.Drawing.Point(95, 110)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(54, 27)
        Me.btn8.TabIndex = 390
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        Me.btn8.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn8.ToggleColor = System.Drawing.Color.Gray
        Me.btn8.Transparency = CType(0, Short)
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn7.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.ForeColor = System.Drawing.Color.White
        Me.btn7.Location = New System.Drawing.Point(35, 110)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(54, 27)
        Me.btn7.TabIndex = 389
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        Me.btn7.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn7.ToggleColor = System.Drawing.Color.Gray
        Me.btn7.Transparency = CType(0, Short)
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn6.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.ForeColor = System.Drawing.Color.White
        Me.btn6.Location = New System.Drawing.Point(155, 143)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(54, 27)
        Me.btn6.TabIndex = 388
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        Me.btn6.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn6.ToggleColor = System.Drawing.Color.Gray
        Me.btn6.Transparency = CType(0, Short)
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn5.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.ForeColor = System.Drawing.Color.White
        Me.btn5.Location = New System.Drawing.Point(95, 143)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(54, 27)
        Me.btn5.TabIndex = 387
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        Me.btn5.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn5.ToggleColor = System.Drawing.Color.Gray
        Me.btn5.Transparency = CType(0, Short)
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn4.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.ForeColor = System.Drawing.Color.White
        Me.btn4.Location = New System.Drawing.Point(35, 143)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(54, 27)
        Me.btn4.TabIndex = 386
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        Me.btn4.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn4.ToggleColor = System.Drawing.Color.Gray
        Me.btn4.Transparency = CType(0, Short)
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn3.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.ForeColor = System.Drawing.Color.White
        Me.btn3.Location = New System.Drawing.Point(155, 176)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(54, 27)
        Me.btn3.TabIndex = 385
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        Me.btn3.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn3.ToggleColor = System.Drawing.Color.Gray
        Me.btn3.Transparency = CType(0, Short)
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn2.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.ForeColor = System.Drawing.Color.White
        Me.btn2.Location = New System.Drawing.Point(95, 176)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(54, 27)
        Me.btn2.TabIndex = 384
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        Me.btn2.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn2.ToggleColor = System.Drawing.Color.Gray
        Me.btn2.Transparency = CType(0, Short)
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn1.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.ForeColor = System.Drawing.Color.White
        Me.btn1.Location = New System.Drawing.Point(35, 176)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(54, 27)
        Me.btn1.TabIndex = 383
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        Me.btn1.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btn1.ToggleColor = System.Drawing.Color.Gray
        Me.btn1.Transparency = CType(0, Short)
        '
        'btnDeposit
        '
        Me.btnDeposit.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeposit.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDeposit.Location = New System.Drawing.Point(3, 294)
        Me.btnDeposit.Name = "btnDeposit"
        Me.btnDeposit.Size = New System.Drawing.Size(115, 61)
        Me.btnDeposit.TabIndex = 310
        Me.btnDeposit.Text = "DEPOSIT TO ACCOUNT"
        Me.btnDeposit.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnDeposit.ToggleColor = System.Drawing.Color.Empty
        Me.btnDeposit.Transparency = CType(5, Short)
        '
        'btnDraw
        '
        Me.btnDraw.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnDraw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDraw.ForeColor = System.Drawing.Color.LightCyan
        Me.btnDraw.Location = New System.Drawing.Point(124, 294)
        Me.btnDraw.Name = "btnDraw"
        Me.btnDraw.Size = New System.Drawing.Size(118, 61)
        Me.btnDraw.TabIndex = 308
        Me.btnDraw.Text = "WITHDRAW FROM ACCOUNT"
        Me.btnDraw.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnDraw.ToggleColor = System.Drawing.Color.Empty
        Me.btnDraw.Transparency = CType(5, Short)
        '
        'btnTransactions
        '
        Me.btnTransactions.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTransactions.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnTransactions.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransactions.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnTransactions.Location = New System.Drawing.Point(695, 36)
        Me.btnTransactions.Name = "btnTransactions"
        Me.btnTransactions.Size = New System.Drawing.Size(131, 38)
        Me.btnTransactions.TabIndex = 390
        Me.btnTransactions.Tag = "7"
        Me.btnTransactions.Text = "TRANSACTIONS"
        Me.btnTransactions.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnTransactions.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnTransactions.Transparency = CType(0, Short)
        '
        'btnDateSummary
        '
        Me.btnDateSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDateSummary.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnDateSummary.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateSummary.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnDateSummary.Location = New System.Drawing.Point(695, 76)
        Me.btnDateSummary.Name = "btnDateSummary"
        Me.btnDateSummary.Size = New System.Drawing.Size(131, 38)
        Me.btnDateSummary.TabIndex = 391
        Me.btnDateSummary.Tag = "7"
        Me.btnDateSummary.Text = "DATE SUMMARY"
        Me.btnDateSummary.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnDateSummary.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnDateSummary.Transparency = CType(0, Short)
        '
        'btnDayReport
        '
        Me.btnDayReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDayReport.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnDayReport.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDayReport.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnDayReport.Location = New System.Drawing.Point(695, 116)
        Me.btnDayReport.Name = "btnDayReport"
        Me.btnDayReport.Size = New System.Drawing.Size(131, 38)
        Me.btnDayReport.TabIndex = 392
        Me.btnDayReport.Tag = "7"
        Me.btnDayReport.Text = "DAY REPORT"
        Me.btnDayReport.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnDayReport.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnDayReport.Transparency = CType(0, Short)
        '
        'btnTransactionsVenue
        '
        Me.btnTransactionsVenue.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTransactionsVenue.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnTransactionsVenue.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransactionsVenue.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnTransactionsVenue.Location = New System.Drawing.Point(695, 156)
        Me.btnTransactionsVenue.Name = "btnTransactionsVenue"
        Me.btnTransactionsVenue.Size = New System.Drawing.Size(131, 38)
        Me.btnTransactionsVenue.TabIndex = 393
        Me.btnTransactionsVenue.Tag = "7"
        Me.btnTransactionsVenue.Text = "VENUE SUMMARY"
        Me.btnTransactionsVenue.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnTransactionsVenue.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnTransactionsVenue.Transparency = CType(0, Short)
        '
        'btnVenueList
        '
        Me.btnVenueList.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnVenueList.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnVenueList.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenueList.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnVenueList.Location = New System.Drawing.Point(695, 196)
        Me.btnVenueList.Name = "btnVenueList"
        Me.btnVenueList.Size = New System.Drawing.Size(131, 38)
        Me.btnVenueList.TabIndex = 394
        Me.btnVenueList.Tag = "7"
        Me.btnVenueList.Text = "VENUE LIST"
        Me.btnVenueList.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnVenueList.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnVenueList.Transparency = CType(0, Short)
        '
        'btnSendMessage
        '
        Me.btnSendMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSendMessage.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnSendMessage.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendMessage.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnSendMessage.Location = New System.Drawing.Point(557, 116)
        Me.btnSendMessage.Name = "btnSendMessage"
        Me.btnSendMessage.Size = New System.Drawing.Size(131, 38)
        Me.btnSendMessage.TabIndex = 395
        Me.btnSendMessage.Tag = "7"
        Me.btnSendMessage.Text = "SEND MESSAGE"
        Me.btnSendMessage.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnSendMessage.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnSendMessage.Transparency = CType(0, Short)
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnClose.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnClose.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnClose.Location = New System.Drawing.Point(751, -1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 28)
        Me.btnClose.TabIndex = 397
        Me.btnClose.Tag = "7"
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.ThemeColor = System.Drawing.Color.Red
        Me.btnClose.ToggleColor = System.Drawing.Color.Gray
        Me.btnClose.Transparency = CType(0, Short)
        '
        'btnAddGroup
        '
        Me.btnAddGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddGroup.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnAddGroup.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGroup.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnAddGroup.Location = New System.Drawing.Point(557, 36)
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.Size = New System.Drawing.Size(131, 38)
        Me.btnAddGroup.TabIndex = 398
        Me.btnAddGroup.Tag = "7"
        Me.btnAddGroup.Text = "ADD GROUP"
        Me.btnAddGroup.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnAddGroup.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnAddGroup.Transparency = CType(0, Short)
        '
        'btnAddVenue
        '
        Me.btnAddVenue.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAddVenue.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnAddVenue.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddVenue.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnAddVenue.Location = New System.Drawing.Point(557, 76)
        Me.btnAddVenue.Name = "btnAddVenue"
        Me.btnAddVenue.Size = New System.Drawing.Size(131, 38)
        Me.btnAddVenue.TabIndex = 399
        Me.btnAddVenue.Tag = "7"
        Me.btnAddVenue.Text = "ADD VENUE"
        Me.btnAddVenue.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnAddVenue.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnAddVenue.Transparency = CType(0, Short)
        '
        'btnOrg
        '
        Me.btnOrg.BackColor = System.Drawing.Color.Tan
        Me.btnOrg.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnOrg.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrg.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnOrg.Location = New System.Drawing.Point(9, 35)
        Me.btnOrg.Name = "btnOrg"
        Me.btnOrg.Size = New System.Drawing.Size(203, 38)
        Me.btnOrg.TabIndex = 401
        Me.btnOrg.Tag = "7"
        Me.btnOrg.Text = " ORGANIZATION"
        Me.btnOrg.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnOrg.ToggleColor = System.Drawing.Color.Gray
        Me.btnOrg.Transparency = CType(0, Short)
        '
        'btnSetPots
        '
        Me.btnSetPots.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSetPots.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnSetPots.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetPots.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnSetPots.Location = New System.Drawing.Point(556, 156)
        Me.btnSetPots.Name = "btnSetPots"
        Me.btnSetPots.Size = New System.Drawing.Size(131, 38)
        Me.btnSetPots.TabIndex = 402
        Me.btnSetPots.Tag = "7"
        Me.btnSetPots.Text = "SET POTS"
        Me.btnSetPots.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnSetPots.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnSetPots.Transparency = CType(0, Short)
        '
        'btnRegister
        '
        Me.btnRegister.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRegister.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnRegister.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnRegister.Location = New System.Drawing.Point(557, 196)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(131, 38)
        Me.btnRegister.TabIndex = 403
        Me.btnRegister.Tag = "7"
        Me.btnRegister.Text = "PRINT REGISTER"
        Me.btnRegister.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnRegister.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnRegister.Transparency = CType(0, Short)
        '
        'btnMove
        '
        Me.btnMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMove.ButtonTheme = Buttons.Buttons.Themes.Bar
        Me.btnMove.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.ForeColor = System.Drawing.Color.GhostWhite
        Me.btnMove.Location = New System.Drawing.Point(0, -1)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(752, 28)
        Me.btnMove.TabIndex = 404
        Me.btnMove.Tag = "7"
        Me.btnMove.Text = " TERMINAL ADMINISTRATION     vers 1.0"
        Me.btnMove.ThemeColor = System.Drawing.Color.SteelBlue
        Me.btnMove.ToggleColor = System.Drawing.Color.SteelBlue
        Me.btnMove.Transparency = CType(0, Short)
        '
        'TermAdminMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(835, 647)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnMove)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnSetPots)
        Me.Controls.Add(Me.btnOrg)
        Me.Controls.Add(Me.btnAddVenue)
        Me.Controls.Add(Me.btnAddGroup)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSendMessage)
        Me.Controls.Add(Me.btnVenueList)
        Me.Controls.Add(Me.btnTransactionsVenue)
        Me.Controls.Add(Me.btnDayReport)
        Me.Controls.Add(Me.btnDateSummary)
        Me.Controls.Add(Me.btnTransactions)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.labOrganization)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lstVen)
        Me.Controls.Add(Me.SB)
        Me.Controls.Add(Me.lstGrp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "TermAdminMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.panCash.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
    Friend WithEvents b7 As System.Windows.Forms.TextBox
    Friend WithEvents b6 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents b1 As System.Windows.Forms.TextBox
    Friend WithEvents b2 As System.Windows.Forms.TextBox
    Friend WithEvents b4 As System.Windows.Forms.TextBox
    Friend WithEvents b3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b5 As System.Windows.Forms.TextBox
    Friend WithEvents b8 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents b9 As System.Windows.Forms.TextBox
    Friend WithEvents b10 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents b11 As System.Windows.Forms.TextBox
    Friend WithEvents b12 As System.Windows.Forms.TextBox
    Friend WithEvents b13 As System.Windows.Forms.TextBox
    Friend WithEvents lstGrp As System.Windows.Forms.ListBox
    Friend WithEvents lstVen As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents labOrganization As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents panCash As System.Windows.Forms.Panel
    Friend WithEvents btnPeriod As Buttons.Buttons
    Friend WithEvents btnClear As Buttons.Buttons
    Friend WithEvents labCash As System.Windows.Forms.Label
    Friend WithEvents btn0 As Buttons.Buttons
    Friend WithEvents btn9 As Buttons.Buttons
    Friend WithEvents btn8 As Buttons.Buttons
    Friend WithEvents btn7 As Buttons.Buttons
    Friend WithEvents btn6 As Buttons.Buttons
    Friend WithEvents btn5 As Buttons.Buttons
    Friend WithEvents btn4 As Buttons.Buttons
    Friend WithEvents btn3 As Buttons.Buttons
    Friend WithEvents btn2 As Buttons.Buttons
    Friend WithEvents btn1 As Buttons.Buttons
    Friend WithEvents btnDeposit As Buttons.Buttons
    Friend WithEvents btnDraw As Buttons.Buttons
    Friend WithEvents btnTransactions As Buttons.Buttons
    Friend WithEvents btnDateSummary As Buttons.Buttons
    Friend WithEvents btnDayReport As Buttons.Buttons
    Friend WithEvents btnTransactionsVenue As Buttons.Buttons
    Friend WithEvents btnVenueList As Buttons.Buttons
    Friend WithEvents btnSendMessage As Buttons.Buttons
    Friend WithEvents btnClose As Buttons.Buttons
    Friend WithEvents btnAddGroup As Buttons.Buttons
    Friend WithEvents btnAddVenue As Buttons.Buttons
    Friend WithEvents btnSave As Buttons.Buttons
    Friend WithEvents btnOrg As Buttons.Buttons
    Friend WithEvents btnSetPots As Buttons.Buttons
    Friend WithEvents btnRegister As Buttons.Buttons
    Friend WithEvents btnMove As Buttons.Buttons
    Friend WithEvents labVenueBal As System.Windows.Forms.Label
    Friend WithEvents labMaster As System.Windows.Forms.Label
    Friend WithEvents labAccount As System.Windows.Forms.Label
    Friend WithEvents labMasterBal As System.Windows.Forms.Label
    Friend WithEvents labResponce As System.Windows.Forms.Label
End Class
