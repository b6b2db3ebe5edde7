Imports TermAdmin.wsSOLVARA

Public Class TermAdminMain
    Dim tk As New wsSOLVARA.Tracks
    Dim pnt As New PrintReport
    Public stx As Integer '             selected field in selected venue
    ''' <summary>
    ''' Edit boxes for the selected venue's fields, used at indexes 1 to 13 with slot 0 left empty.
    ''' The shared focus, key and text handlers index this array with sender.Tag, so each box's Tag
    ''' is expected to hold its own index.
    ''' </summary>
    Public b(13) As TextBox
    ''' <summary>
    ''' Keypad digit buttons at indexes 0 to 9. btn0_Click appends the clicked button's Tag to the
    ''' cash label, so each Tag is expected to equal the digit shown.
    ''' </summary>
    Public bKey(9) As Buttons.Buttons
    ''' <summary>
    ''' Set by btnMove_MouseDown and cleared by btnMove_MouseUp. While it is True, btnMove_MouseMove
    ''' moves the form with the mouse, offset by pointClicked.
    ''' </summary>
    Private dragging As Boolean
    Private pointClicked As Point
    ''' <summary>
    ''' Set when box 8 or 9 changes. After a successful save, UpdateVenue uses it to decide whether
    ''' to re-read a balance from the service. SelectVenue resets it before it fills the boxes.
    ''' </summary>
    Dim accoutChanged As Boolean = False
    Public ShowVens As Boolean = False
    Dim CashTransfer As Double = 0
    Private LidS As Int64 = 0
    Private LidD As Int64 = 0
    Private LidSx As Integer = -1
    Private LidDx As Integer = -1
    Dim venS As String = ""
    Dim venD As String = ""
    Dim msg As New SndMsg
    Dim ds As DataSet

    ''' <summary>
    ''' Copies the designer-created boxes and keypad buttons into the arrays so that the shared
    ''' handlers can work by index. This must run after InitializeComponent, because the controls
    ''' exist only from then on.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        b(1) = b1
        b(2) = b2
        b(3) = b3
        b(4) = b4
        b(5) = b5
        b(6) = b6
        b(7) = b7
        b(8) = b8
        b(9) = b9
        b(10) = b10
        b(11) = b11
        b(12) = b12
        b(13) = b13

        bKey(0) = btn0
        bKey(1) = btn1
        bKey(2) = btn2
        bKey(3) = btn3
        bKey(4) = btn4
        bKey(5) = btn5
        bKey(6) = btn6
        bKey(7) = btn7
        bKey(8) = btn8
        bKey(9) = btn9

        ' btnMove's MouseDown is wired here at run time, while MouseUp and MouseMove are bound by
        ' Handles clauses.
        AddHandler btnMove.MouseDown, AddressOf btnMove_MouseDown
    End Sub

#Region "Initialize"

    ''' <summary>
    ''' Load runs the sign-in loop, so the form cannot be used until an organization signs in or the
    ''' program ends.
    ''' </summary>
    Private Sub TermAdminMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InLocale = True
        GetOrg()
    End Sub
    ''' <summary>
    ''' Resets every selection index to -1, then keeps prompting for an organization and password
    ''' until one matches. Cancelling the prompt ends the application, and so does any exception
    ''' raised in the loop, after its message is shown.
    ''' </summary>
    Public Sub GetOrg()
        Dim x() As String
        odx = -1
        gdx = -1
        vdx = -1
        stx = -1
        qa.Left = 2000
        qa.Top = 2000
        SignedIn = False
        cmy = "PLE"
        Try
            Do

                ' Answer returns False when the user cancels, and End then stops the whole program
                ' rather than just this form.
                If qa.Answer("||||ENTER||ORGANIZATION||ACCESS STRING", Qax.Presets.LoginOK, "", 200, 100, 408, 496) = False Then
                    End
                End If
                ' The input must contain exactly one slash. For example, "m/abc" yields "M" and
                ' "ABC", while "m" or "a/b/c" shows the invalid-string message and loops again.
                ' Both parts are uppercased, and the stored password is uppercased too, so the
                ' comparison ignores case.
                x = qa.TextOut.Split("/")
                If x.Length = 2 Then
                    org = x(0).ToUpper
                    pwd = x(1).ToUpper
                    ' The single letter "M" is expanded to a full organization name before the
                    ' lookup.
                    Select Case org.ToUpper
                        Case "M"
                            org = "Lakeside Club"
                    End Select
                    ' The service URL is built from the community code, so cmy must be set before
                    ' this line.
                    wsd.Url = "http://" & cmy & ".terminals.example/ws" & cmy & ".asmx"
                    ' Loads the whole community tree of organizations, groups and venues into cy.
                    ' The rest of the form reads this copy through odx, gdx and vdx, and either
                    ' edits it in place or reloads it after changes.
                    cy = wsd.GetCommunity(cmy)
                    If cy.exm = "success" Then
                        odx = GetOdx(org)
                        If odx >= 0 Then
                            If cy.org(odx).pwd.ToUpper = pwd Then
                                DisplayOrg()
                                DisplayGrp()
                                SignedIn = True
                                DisplaySelected()
                                ' The master balance label always shows the balance of location id
                                ' 999998. transferCash moves money between the selected venue and
                                ' this same id.
                                labMasterBal.Text = wsd.GetBalance(999998)
                            Else
                                ans = qa.Answer("ORGANIZATION PASSWORD!||MISMATCH!||FOR " & cmy, Qax.Presets.onlyOKCancel, "", 0, 0, 408, 496)
                            End If
                        Else
                            ans = qa.Answer("ORGANIZATION NOT FOUND!||" & org, Qax.Presets.onlyOKCancel, "", 0, 0, 408, 496)
                        End If
                    Else
                        ans = qa.Answer("COMMUNITY NOT FOUND!||" & cmy, Qax.Presets.onlyOKCancel, "", 0, 0, 408, 496)
                    End If
                Else
                    ans = qa.Answer("INVALID STRING!||" & org, Qax.Presets.onlyOKCancel, "", 0, 0, 408, 496)

                End If
            Loop Until SignedIn = True
        Catch ex As Exception
            ans = qa.Answer("GENERAL ERROR!|" & ex.Message & "|" & cmy, Qax.Presets.onlyOK, "", 0, 0, 408, 496)
            End
        End Try
    End Sub
    ''' <summary>
    ''' Clears the venue list, the venue globals and the edit boxes, then takes the group name from
    ''' the list. If no group is chosen it stops with only the cleared state. Otherwise it resolves
    ''' gdx, copies the group's exx, and lists the group's venues.
    ''' </summary>
    Private Sub SelectGroup()
        lstVen.Items.Clear()
        lid = 0
        sid = "0"
        grp = ""
        ven = ""
        vdx = -1
        ClearVenue()
        grp = lstGrp.Text()
        DisplaySelected()
        If grp = "" Then Exit Sub
        gdx = GetGdx(grp)
        exx = cy.org(odx).grp(gdx).exx
        DisplayVen()
    End Sub
    ''' <summary>
    ''' The caller must first set ven and lid; lstVen_Click and AddNewVenue do this. The name alone
    ''' does not pick the venue: it is matched case-insensitively together with the lid, so two
    ''' venues with the same name are told apart by their location id.
    ''' </summary>
    Private Sub SelectVenue()
        Dim tven, vx As String
        DisplaySelected()
        If ven = "" Then Exit Sub
        accoutChanged = False

        tven = ""
        vx = ""
        Dim i As Integer = 0

        Try
            vdx = -1
            ' If no venue matches, vdx stays -1, the indexing below throws, and the Catch shows
            ' the error.
            For i = 0 To cy.org(odx).grp(gdx).nvn - 1
                tven = cy.org(odx).grp(gdx).ven(i).ven.ToUpper
                vx = (cy.org(odx).grp(gdx).ven(i).lid)
                If tven = ven.ToUpper And lid = vx Then
                    vdx = i
                    Exit For
                End If
            Next
            lid = cy.org(odx).grp(gdx).ven(vdx).lid
            labVenueBal.Text = wsd.GetBalance(lid)
            labCash.Text = ""
            labResponce.Text = ""
            ' ClearVenue empties all thirteen boxes before they are refilled from the cached venue
            ' record.
            ClearVenue()
            With cy.org(odx).grp(gdx).ven(vdx)
                lid = .lid
                sid = lid.ToString.Trim
                b(1).Text = .lid.ToString
                b(2).Text = .org
                b(3).Text = .grp
                b(4).Text = .ven
                b(5).Text = .typ
                b(6).Text = .bal.ToString
                b(7).Text = .csh.ToString
                b(8).Text = .acc
                b(9).Text = .pin
                b(10).Text = .job.ToString
                b(11).Text = .tx1
                b(12).Text = .tx2
                b(13).Text = .flg.ToString
            End With
            btnSave.ThemeColor = Color.LightSteelBlue


            ' Filling the boxes fires TextChanged, which sets VenChanged and turns Save red.
            ' Resetting the flag here leaves a freshly loaded venue marked as unmodified.
            VenChanged = False
            ' Lets the form repaint the refilled boxes and labels before control returns.
            Application.DoEvents()
        Catch ex As Exception
            ans = qa.Answer("SELECT VENUE ERROR ||" & cmy & " - " & ex.Message, Qax.Presets.onlyOK, "", 0, 0, 408, 496)

        End Try
    End Sub
    ''' <summary>
    ''' Empties the thirteen boxes and marks nothing as changed. Clearing the text fires
    ''' TextChanged, which is why VenChanged is reset after the loop.
    ''' </summary>
    Private Sub ClearVenue()
        For x As Integer = 1 To 13
            b(x).Text = ""
        Next
        btnSave.ThemeColor = Color.DarkSlateGray
        VenChanged = False
    End Sub
    Public Sub FTPsend(ByVal aSource As String, ByVal aTarget As String)
    End Sub
#End Region

#Region " display "

    Private Sub DisplayOrg()
        labOrganization.Text = cy.org(0).org
        labCash.Text = ""
    End Sub
    ''' <summary>
    ''' Shows organization, group and venue on three lines. An empty group or venue leaves its line
    ''' blank.
    ''' </summary>
    Private Sub DisplaySelected()
        labOrganization.Text = org
        labOrganization.Text &= vbCrLf & grp
        labOrganization.Text &= vbCrLf & ven
    End Sub
    ''' <summary>
    ''' Lists the group names of the organization at odx and leaves none selected, so the user must
    ''' click one to trigger SelectGroup.
    ''' </summary>
    Private Sub DisplayGrp()
        Dim i As Integer
        lstGrp.Items.Clear()
        For i = 0 To cy.org(odx).ngp - 1
            lstGrp.Items.Add(cy.org(odx).grp(i).grp)
        Next
        lstGrp.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Column 1 holds each venue's lid with width 0, so it stays hidden. lstVen_Click reads it from
    ''' SubItems(1) to tell same-named venues apart.
    ''' </summary>
    Private Sub DisplayVen()
        lstVen.Items.Clear()
        lstVen.Columns(1).Width = 0
        Dim i As Integer
        Dim lvi As ListViewItem
        For i = 0 To cy.org(odx).grp(gdx).nvn - 1
            lvi = New ListViewItem
            lvi.Text = cy.org(odx).grp(gdx).ven(i).ven
            lvi.SubItems.Add(cy.org(odx).grp(gdx).ven(i).lid.ToString)
            lstVen.Items.Add(lvi)
        Next

    End Sub
#End Region

#Region " update "

    ''' <summary>
    ''' Runs only when an edit has set VenChanged. It checks the numeric boxes, sends all thirteen
    ''' fields to the service, and on "success" copies them into the cached venue at vdx so the
    ''' community need not be reloaded.
    ''' </summary>
    Private Sub UpdateVenue()
        If VenChanged Then
            Dim vnu As New wsSOLVARA.Venue
            Dim nLid As Long, nFlg As Integer, nAmt As Double
            ' Requires a selected venue and numeric text in boxes 1, 6, 7 and 13. These parses
            ' only validate; the values are parsed again below. Because And is not
            ' short-circuiting, every TryParse runs. An empty box fails here unless the Enter key
            ' handler has already replaced it with "0".
            If vdx < 0 OrElse Not (Long.TryParse(b(1).Text, nLid) And Double.TryParse(b(6).Text, nAmt) And Double.TryParse(b(7).Text, nAmt) And Integer.TryParse(b(13).Text, nFlg)) Then
                ans = qa.Answer("UPDATE VENUE||NEED A VENUE AND NUMBERS|IN LOCATION ID, RESERVED, FLAG", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
                Exit Sub
            End If

            vnu.lid = Int64.Parse(b(1).Text)
            vnu.org = b(2).Text.Trim
            vnu.grp = b(3).Text.Trim
            vnu.ven = b(4).Text.Trim
            vnu.typ = b(5).Text.Trim
            vnu.bal = Double.Parse(b(6).Text)
            vnu.csh = Double.Parse(b(7).Text)
            vnu.acc = b(8).Text.Trim
            vnu.pin = b(9).Text.Trim
            vnu.job = b(10).Text.Trim
            vnu.tx1 = b(11).Text.Trim
            vnu.tx2 = b(12).Text.Trim
            vnu.flg = Integer.Parse(b(13).Text)
            ' The service returns the word "success", or else a message that is shown to the user
            ' unchanged.
            Dim s As String = wsd.UpdateVenue(vnu)
            If s = "success" Then
                With cy.org(odx).grp(gdx).ven(vdx)
                    .lid = vnu.lid
                    .org = vnu.org
                    .grp = vnu.grp
                    .ven = vnu.ven
                    .typ = vnu.typ
                    .bal = vnu.bal
                    .csh = vnu.csh
                    .acc = vnu.acc
                    .pin = vnu.pin
                    .job = vnu.job
                    .tx1 = vnu.tx1
                    .tx2 = vnu.tx2
                    .flg = vnu.flg
                End With
                btnSave.ThemeColor = Color.SteelBlue


                VenChanged = False
                ' Refreshes the venue list so that a renamed venue shows its new name.
                DisplayVen()
                ' A balance is re-read only when box 8 or 9 was edited. Id 999998 updates the
                ' master label, and any other id updates the venue label.
                If accoutChanged = True Then
                    If lid = 999998 Then
                        labMasterBal.Text = wsd.GetBalance(lid)
                    Else
                        labVenueBal.Text = wsd.GetBalance(lid)
                    End If
                End If
            Else
                ans = qa.Answer(s, Qax.Presets.onlyOK, "", 0, 0, 408, 496)
            End If

        End If
    End Sub

#End Region


    ''' <summary>
    ''' Needs a signed-in organization. It asks for a group name, rejects a name that GetGdx already
    ''' finds, then asks for a tax factor. Input that does not parse becomes 1.0; for example, "abc"
    ''' gives 1.0, while "0.97" is sent as 0.97. The prompt describes 0.97 as a 3% rate.
    ''' </summary>
    Private Sub AddNewGroup()
        Dim tcs As String
        Dim tax As Double = 0.0
        If org = "" Then
            ans = qa.Answer("ADD GROUP||NEED ORGANIZATION", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
            Exit Sub
        End If

        Try
            If qa.Answer("||ADD NEW GROUP|TO " & org & " ORGANIZATION||Enter the Group Name", Qax.Presets.textOKCancel, "", 0, 0, 408, 496) Then
                tcs = Capinit(qa.TextOut).Trim
                If GetGdx(qa.TextOut) = -1 Then
                    If qa.Answer("NEW GROUP|ENTER THE TAX FACTOR||eg 0.97 = 3% Tax Rate ", Qax.Presets.textOKCancel, "", 0, 0, 408, 496) Then
                        If Double.TryParse(qa.TextOut, tax) = False Then
                            tax = 1.0
                        End If
                        ' On success the whole community is reloaded, so the new group appears in
                        ' cy and in the group list with the service's ordering.
                        tcs = wsd.AddGroup(org, tcs, "1234", tax)
                        If tcs = "success" Then
                            cy = wsd.GetCommunity(cmy)
                            DisplayGrp()
                        End If
                    End If
                Else
                    ans = qa.Answer("ADD GROUP||" & qa.TextOut & "| EXISTING NAME", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
                End If
            End If
        Catch ex As Exception
            ans = qa.Answer("OOPS!!!||ADD GROUP||" & ex.Message, Qax.Presets.onlyOK, "", 0, 0, 408, 496)
        End Try
    End Sub
    ''' <summary>
    ''' Needs a selected organization and group. It sends a placeholder venue named "NewVenue" with
    ''' zero balances, and the service returns it with its assigned lid and a status in exm.
    ''' </summary>
    Private Sub AddNewVenue()
        If odx < 0 Or gdx < 0 Then
            ans = qa.Answer("||||Organization||and||Group||needed", Qax.Presets.onlyOK, "", 0, 0, 408, 496)
            Exit Sub
        End If
        ClearVenue()
        Dim nuv As New wsSOLVARA.Venue
        ' The numeric fields are given string literals that Visual Basic converts implicitly.
        nuv.lid = "0"
        nuv.org = cy.org(odx).org
        nuv.grp = cy.org(odx).grp(gdx).grp
        nuv.ven = "NewVenue"
        nuv.typ = "A"
        nuv.bal = "0"
        nuv.csh = "0"
        nuv.acc = " "
        nuv.pin = " "
        nuv.job = "b"
        nuv.tx1 = " "
        nuv.tx2 = " "
        nuv.flg = "0"

        nuv = wsd.NewTerminal(nuv)
        If nuv.exm = "success" Then
            ' Setting the global lid and ven lets SelectVenue, after the reload, find the new
            ' venue by name and lid and load it into the boxes.
            lid = nuv.lid
            ven = nuv.ven

            cy = wsd.GetCommunity(cmy)
            vdx = cy.org(odx).grp(gdx).nvn
            DisplayVen()

            SelectVenue()
        Else
            ' On failure box 1 shows "ADD FAILED" in place of a location id.
            btnSave.ThemeColor = System.Drawing.Color.LightGreen
            VenChanged = False
            b(1).Text = "ADD FAILED"

        End If

    End Sub
    ''' <summary>
    ''' Walks every organization when odx is below 0, otherwise only odx, and likewise every group
    ''' or only gdx. For each venue it fetches the balance from the service and builds a list row.
    ''' Each group total adds a balance only for the first venue seen with a given account string.
    ''' </summary>
    Private Sub DisplayVenues()
        Dim tacc As String
        Dim taccs As New ArrayList

        Dim orgTotal As Double = 0.0
        Dim grpTotal As Double = 0.0
        Dim venBal As Double = 0.0

        Dim bal As String = ""
        Dim strz As String = ""
        Dim ox, ex As Integer
        Dim gx, gx1 As Integer
        Dim i As Integer = 0
        Dim v As Integer = 0
        Dim lid As Int64 = 0
        Dim lvi As ListViewItem

        If odx < 0 Then
            ox = 0 'organizations
            ex = cy.nog - 1
        Else
            ox = odx
            ex = odx
        End If
        For i = ox To ex
            grpTotal = 0.0
            If gdx < 0 Then
                gx = 0
                gx1 = cy.org(i).ngp - 1
            Else
                gx = gdx
                gx1 = gdx
            End If
            For v = gx To gx1
                For r As Integer = 0 To cy.org(i).grp(v).nvn - 1
                    lid = cy.org(i).grp(v).ven(r).lid
                    bal = wsd.GetBalance(lid)
                    venBal = Double.Parse(bal)

                    ' A balance of -1 is shown as "n/a" and counted as 0.
                    If venBal = -1 Then
                        venBal = 0.0
                        strz = "n/a"
                    Else
                        ' Keeps only uppercase letters and dots from the returned balance text;
                        ' for example, "12.5 AB" becomes ".AB".
                        strz = System.Text.RegularExpressions.Regex.Replace(bal, "[^A-Z\.]", "")
                    End If
                    lvi = New ListViewItem
                    lvi.Text = lid.ToString
                    lvi.SubItems.Add(cy.org(i).org)
                    lvi.SubItems.Add(cy.org(i).grp(v).grp)
                    lvi.SubItems.Add(cy.org(i).grp(v).ven(r).ven)
                    lvi.SubItems.Add(venBal.ToString("###.#0"))
                    lvi.SubItems.Add(strz)
                    Application.DoEvents()
                    tacc = cy.org(i).grp(v).ven(r).acc
                    ' taccs is created once per call and never cleared, so an account shared by
                    ' several venues, even across organizations, is counted only once. For
                    ' example, two venues on account "X" with balances 10 and 20 add only the
                    ' first one met, 10.
                    If taccs.IndexOf(tacc) = -1 Then
                        taccs.Add(tacc)
                        grpTotal += venBal
                    End If
                Next r
            Next v
            orgTotal += grpTotal
            lvi = New ListViewItem
            lvi.Text = cy.org(i).org
            lvi.SubItems.Add(grpTotal.ToString)
        Next i
    End Sub

#Region "Print"
    ''' <summary>
    ''' Shows the shared message dialog modally; nothing happens when no community code is set.
    ''' </summary>
    Private Sub SendMessage()
        If cmy = "" Then Exit Sub
        msg.ShowDialog(Me)

    End Sub
    ''' <summary>
    ''' Each date-range report asks for two dates and stops if the user cancels. The chosen dates go
    ''' into the shared sDt and eDt, which are set before the PrintReport call that follows.
    ''' </summary>
    Private Sub TransferLogPrint()
        If qa.Answer("Transferlog", Qax.Presets.twoDatesOK, "", 0, 0, 408, 496) = False Then Exit Sub

        sDt = qa.sDate
        eDt = qa.eDate
        pnt.PrintTransferLog()
    End Sub
    Private Sub TransactionPrint()
        If qa.Answer("Transactions", Qax.Presets.twoDatesOK, "", 0, 0, 408, 496) = False Then Exit Sub
        sDt = qa.sDate
        eDt = qa.eDate
        pnt.PrintTransactions()
    End Sub
    ''' <summary>
    ''' The venue list is the only report printed without a date prompt.
    ''' </summary>
    Private Sub VenueListPrint()
        pnt.PrintVenueListForm()
    End Sub
    Private Sub DateSummaryPrint()
        If qa.Answer("Transactions", Qax.Presets.twoDatesOK, "", 0, 0, 408, 496) = False Then Exit Sub
        sDt = qa.sDate
        eDt = qa.eDate
        pnt.PrintTransactionDate()
    End Sub
    Private Sub DayReportPrint()
        If qa.Answer("Transactions", Qax.Presets.twoDatesOK, "", 0, 0, 408, 496) = False Then Exit Sub
        sDt = qa.sDate
        eDt = qa.eDate
        pnt.PrintDayReport()
    End Sub
    Private Sub VenueSummaryPrint()
        If qa.Answer("Transactions", Qax.Presets.twoDatesOK, "", 0, 0, 408, 496) = False Then Exit Sub
        sDt = qa.sDate
        eDt = qa.eDate
        pnt.PrintTransactionVenue()
    End Sub
#End Region


    Private Function LidExists(ByVal x As Int64) As Boolean
        Dim i, j, k As Integer
        LidExists = False
        For i = 0 To cy.nog
            For j = 0 To cy.org(i).ngp
                For k = 0 To cy.org(i).grp(j).nvn
                    If cy.org(i).grp(j).ven(k).lid = x Then
                        LidExists = True
                        Exit For
                    End If
                Next
                If LidExists Then Exit For
            Next
            If LidExists Then Exit For
        Next
    End Function
    Private Function NextLid() As Int64
        Dim RndGenerator As New Random
        Dim RndNumber As Double = 0
        Dim good As Boolean
        good = False
        Do While Not good
            RndNumber = RndGenerator.NextDouble() * 999998
            If RndNumber < 100000 Then
                RndNumber += 100000
            End If
            If Not LidExists(RndNumber) Then
                good = True
            End If
        Loop
        Return RndNumber
    End Function

    ''' <summary>
    ''' grp is set here, but SelectGroup clears it and reads lstGrp.Text again itself.
    ''' </summary>
    Private Sub lstGrp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGrp.Click
        grp = lstGrp.Text
        SelectGroup()
    End Sub

    ''' <summary>
    ''' Ignores clicks that select nothing. The text of the hidden lid column is assigned to the
    ''' numeric lid by implicit conversion before SelectVenue matches name and lid.
    ''' </summary>
    Private Sub lstVen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVen.Click

        If lstVen.SelectedItems.Count > 0 Then
            ven = lstVen.SelectedItems(0).Text
            lid = lstVen.SelectedItems(0).SubItems(1).Text
            SelectVenue()
        End If
    End Sub

    ''' <summary>
    ''' Colors whichever box gains focus, using its Tag as the index into b.
    ''' </summary>
    Private Sub b1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles b1.GotFocus, b2.GotFocus, b3.GotFocus, b4.GotFocus, b5.GotFocus, b6.GotFocus, b7.GotFocus, b8.GotFocus, b9.GotFocus, b10.GotFocus, b11.GotFocus, b12.GotFocus, b13.GotFocus

        Dim x As Integer = sender.Tag
        b(x).BackColor = Color.LightSteelBlue
        b(x).ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Uses the same colors as GotFocus, so leaving a box does not change its look.
    ''' </summary>
    Private Sub b1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles b1.LostFocus, b2.LostFocus, b3.LostFocus, b4.LostFocus, b5.LostFocus, b6.LostFocus, b7.LostFocus, b8.LostFocus, b9.LostFocus, b10.LostFocus, b11.LostFocus, b12.LostFocus, b13.LostFocus
        Dim x As Integer = sender.Tag
        b(x).BackColor = Color.LightSteelBlue
        b(x).ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' On Enter, boxes 2 and 3 are passed through Capinit, and empty boxes 6, 7 and 13 become "0"
    ''' so UpdateVenue's numeric check can pass. Focus then moves to the next box, and box 13 wraps
    ''' to box 1.
    ''' </summary>
    Private Sub b1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles b1.KeyPress, b2.KeyPress, b2.KeyPress, b3.KeyPress, b4.KeyPress, b5.KeyPress, b6.KeyPress, b7.KeyPress, b8.KeyPress, b9.KeyPress, b10.KeyPress, b11.KeyPress, b12.KeyPress, b13.KeyPress
        Dim x As Integer = sender.Tag
        Select Case e.KeyChar
            Case Chr(Keys.Enter)
                Dim tText As String = b(x).Text
                Select Case x
                    Case 1
                    Case 2
                        tText = Capinit(tText)
                    Case 3
                        tText = Capinit(tText)
                    Case 4
                    Case 5
                    Case 6
                        If tText = "" Then tText = "0"
                    Case 7
                        If tText = "" Then tText = "0"
                    Case 8
                    Case 9
                    Case 10
                    Case 11
                    Case 12
                    Case 13
                        If tText = "" Then tText = "0"

                End Select
                ' Writing back a changed value fires TextChanged and marks the venue as modified.
                b(x).Text = tText
                If x < 13 Then b(x + 1).Focus() Else b(1).Focus()
        End Select
    End Sub

    ''' <summary>
    ''' The arrow keys cycle focus through the boxes with wrap-around. For example, Right in box 13
    ''' goes to box 1, and Up in box 1 goes to box 13.
    ''' </summary>
    Private Sub b1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles b1.KeyDown, b2.KeyDown, b3.KeyDown, b4.KeyDown, b5.KeyDown, b6.KeyDown, b7.KeyDown, b8.KeyDown, b9.KeyDown, b10.KeyDown, b11.KeyDown, b12.KeyDown, b13.KeyDown
        Dim x As Integer = sender.Tag
        Select Case e.KeyCode
            Case Keys.Right, Keys.Down
                x += 1
                If x > 13 Then
                    b(1).Focus()
                Else
                    b(x).Focus()
                End If
            Case Keys.Left, Keys.Up
                x -= 1
                If x > 0 Then
                    b(x).Focus()
                Else
                    b(13).Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Any edit marks the venue unsaved and turns Save red. Boxes 8 and 9 also flag an account
    ''' change so that the balance is refreshed after a save.
    ''' </summary>
    Private Sub b1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles b1.TextChanged, b2.TextChanged, b3.TextChanged, b4.TextChanged, b5.TextChanged, b6.TextChanged, b7.TextChanged, b8.TextChanged, b9.TextChanged, b10.TextChanged, b11.TextChanged, b12.TextChanged, b13.TextChanged
        Dim x As Integer = sender.Tag
        btnSave.ThemeColor = System.Drawing.Color.Red
        VenChanged = True
        If x = 8 Or x = 9 Then accoutChanged = True
        Application.DoEvents()
    End Sub

#Region "Select Organization"
    ''' <summary>
    ''' Clears all group and venue state and the edit boxes, sets exx to 1, and stops if no
    ''' organization name is set. Otherwise it resolves odx from org, copies that organization's exc
    ''' and exr into the shared globals, and lists its groups.
    ''' </summary>
    Private Sub SelectOrganization()
        lstGrp.Items.Clear()
        lstVen.Items.Clear()
        exx = 1
        grp = ""
        ven = ""
        gdx = -1
        vdx = -1
        lid = 0
        sid = "0"
        ClearVenue()
        If ShowVens Then ShowVens = False
        DisplaySelected()
        If org = "" Then Exit Sub
        odx = GetOdx(org)
        exc = cy.org(odx).exc ' These
        exr = cy.org(odx).exr '    Extend a bit
        DisplayGrp()
    End Sub
#End Region

    Private Sub btnTransactions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransactions.Click
        TransactionPrint()
    End Sub

    Private Sub btnDayReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDayReport.Click
        DayReportPrint()
    End Sub

    Private Sub btnTransactionsVenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransactionsVenue.Click
        VenueSummaryPrint()
    End Sub

    Private Sub btnSendMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMessage.Click
        SendMessage()
    End Sub

    Private Sub btnSetPots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPots.Click
        Dim pots As New SetPots
        pots.ShowDialog(Me)
    End Sub

    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
        AddNewGroup()
    End Sub

    Private Sub btnAddVenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddVenue.Click
        AddNewVenue()
    End Sub

    Private Sub btnDateSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateSummary.Click
        DateSummaryPrint()
    End Sub

    Private Sub btnVenueList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVenueList.Click
        VenueListPrint()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        UpdateVenue()
    End Sub

    ''' <summary>
    ''' End ends the whole application at once, not just this form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        End
    End Sub

    Private Sub btnOrg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrg.Click
        SelectOrganization()
    End Sub


    ''' <summary>
    ''' Records where on the button the drag began, so MouseMove can keep the form at the same
    ''' offset from the cursor.
    ''' </summary>
    Private Sub btnMove_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragging = True
        pointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub btnMove_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMove.MouseUp
        dragging = False
    End Sub

    Private Sub btnMove_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMove.MouseMove
        If (dragging) Then
            'Translate the Point into screen coordinates
            Dim pointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))

            'Using pointClicked, which now stores the mouse's first-clicked
            '     position, offset the cursors original position.
            pointMoveTo.Offset(-1 * pointClicked.x, -1 * pointClicked.y)

            'Set the Form's Location to this new Point
            Me.Location = pointMoveTo

        End If

    End Sub
    ''' <summary>
    ''' Appends the button's Tag digit to the cash label. No format is enforced, so text such as
    ''' "1.2.3" is possible; transferCash then fails to parse it and does nothing.
    ''' </summary>
    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click, btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click
        Dim x As Integer = sender.Tag
        labCash.Text &= x.ToString
    End Sub
    Private Sub btnPeriod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeriod.Click
        labCash.Text &= "."
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        labCash.Text = ""
    End Sub

    ''' <summary>
    ''' Moves the keyed amount between the selected venue and account 999998 in two service calls:
    ''' first the venue, then the opposite amount on the master. Any reply containing "EX" counts as
    ''' a failure. If the master step fails, the venue step is reversed. For example, a deposit of
    ''' 25 gives venue +25, master -25 and a log entry of +25, while a withdrawal gives venue -25,
    ''' master +25 and a log entry of -25.
    ''' </summary>
    Private Sub transferCash(ByVal t As String)
        Dim x As Double
        Dim v, m, log As String
        v = ""
        m = ""
        ' If the text does not parse, x stays 0, so nothing is transferred and no message is
        ' shown. The same happens when no venue is selected and lid is 0.
        Double.TryParse(labCash.Text, x)
        log = ""
        If lid > 0 And x > 0 Then
            Select Case t
                Case "deposit"
                    v = wsd.AdjustAccount(lid, x, "Hub Op")
                    If v.Contains("EX") Then
                        labResponce.Text = "Venue Deposit Failed.!"
                    Else
                        m = wsd.AdjustAccount(999998, -x, "Hub Op")
                        If m.Contains("EX") Then
                            ' The reversal also reports its own failure, because the venue would
                            ' then keep an amount the master never matched.
                            v = wsd.AdjustAccount(lid, -x, "Hub Op")
                            If v.Contains("EX") Then
                                labResponce.Text = "Venue Deposit Failed Readjust Error.!"
                            Else
                                labResponce.Text = "Master Withdraw Failed.!"
                            End If
                        Else
                            labVenueBal.Text = v
                            labMasterBal.Text = m
                            labResponce.Text = "Transfer Complete.!"
                            ' The transfer is logged only after both sides succeed, with the
                            ' organization, group and venue that are currently selected.
                            log = wsd.cashTransferLog(org, grp, ven, lid, x)
                        End If
                    End If
                Case "withdraw"
                    v = wsd.AdjustAccount(lid, -x, "Hub Op")
                    If v.Contains("EX") Then
                        labResponce.Text = "Venue Withraw Failed.!"
                    Else
                        m = wsd.AdjustAccount(999998, x, "Hub Op")
                        If m.Contains("EX") Then
                            v = wsd.AdjustAccount(lid, x, "Hub Op")
                            If v.Contains("EX") Then
                                labResponce.Text = "Venue Withdraw Failed Readjust Error.!"
                            Else
                                labResponce.Text = "Master Deposit Failed.!"
                            End If
                        Else
                            labVenueBal.Text = v
                            labMasterBal.Text = m
                            labResponce.Text = "Transfer Complete.!"
                            log = wsd.cashTransferLog(org, grp, ven, lid, -x)
                        End If
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' A deposit moves money from the master account into the venue.
    ''' </summary>
    Private Sub btnDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeposit.Click
        transferCash("deposit")

    End Sub

    ''' <summary>
    ''' A withdrawal moves money from the venue back into the master account.
    ''' </summary>
    Private Sub btnDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDraw.Click
        transferCash("withdraw")
    End Sub


    ''' <summary>
    ''' The Register button prints the cash-transfer log for a chosen date range.
    ''' </summary>
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        TransferLogPrint()

    End Sub
End Class
