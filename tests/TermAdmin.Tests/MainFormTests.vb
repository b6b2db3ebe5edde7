Imports System.Drawing
Imports System.Linq

' The main form's work, each part run through its buttons and lists against the hub stand-in.
Public Class MainFormTests
    Public Sub New()
        Ui.Start()
    End Sub

    ''' <summary>
    ''' Each call looks the venue up in a fresh GetCommunity answer, so asserts see what the hub
    ''' holds now rather than what the form shows.
    ''' </summary>
    Private Function Stored(ByVal lid As Long) As wsSOLVARA.veninfo
        Return (From o In wsd.GetCommunity("PLE").org From g In o.grp From v In g.ven Where v.lid = lid Select v).First()
    End Function

    <Fact>
    Public Sub SignInListsTheGroupsAndTheMasterBalance()
        Answer(Login)
        Run(Sub() main.GetOrg())
        ' This is a superset rather than an exact match because the hub keeps its data in memory
        ' across calls. AddGroupListsTheNewGroup adds Bay Side, so the full list depends on test
        ' order.
        Assert.Superset(New HashSet(Of String)({"Harbour", "Hub", "North Shore"}), New HashSet(Of String)(main.lstGrp.Items.Cast(Of String)()))
        Assert.StartsWith("Lakeside Club", main.labOrganization.Text)
        Assert.Equal(wsd.GetBalance(999998), main.labMasterBal.Text)
    End Sub

    <Fact>
    Public Sub SignInMistakesAreShownAndThePromptComesBack()
        ' Each wrong entry is followed by an empty Answer for the error prompt it is expected to
        ' raise.
        For Each entry As String In {"LAKE42", "Nowhere/x", "M/WRONG"}
            Answer(entry)
            Answer()
        Next
        Answer(Login)
        Run(Sub() main.GetOrg())
        ' Three wrong entries each give an entry prompt and an error prompt, 6 in all, and the
        ' final sign-in prompt makes 7. The errors sit at places 1, 3 and 5.
        Assert.Equal(7, Prompts.Count)
        Assert.StartsWith("INVALID STRING!", Prompts(1))
        ' The expected texts keep the | marks that Qax.Answer shows as line breaks, and the
        ' unknown name comes back in capitals.
        Assert.Equal("ORGANIZATION NOT FOUND!||NOWHERE", Prompts(3))
        Assert.StartsWith("ORGANIZATION PASSWORD!||MISMATCH!", Prompts(5))
        Assert.True(SignedIn)
    End Sub

    <Fact>
    Public Sub OrganizationClearsTheSelectionAndTakesTheCurrency()
        Run(Sub()
                Pick("Harbour", "Anchor Inn")
                main.btnOrg.PerformClick()
            End Sub)
        Assert.Equal(0, main.lstVen.Items.Count)
        Assert.Equal("", main.b(1).Text)
        Assert.Contains("Hub", main.lstGrp.Items.Cast(Of String)())
        Assert.Equal("CAD", exc)
        ' The rate is a Double, so it is compared to 5 decimal places.
        Assert.Equal(1.35, exr, 5)
    End Sub

    <Fact>
    Public Sub PickingAGroupListsItsVenues()
        Run(Sub() Pick("North Shore"))
        Assert.Equal({"Dockside Grill", "Marina Bar", "Pier Pub"}, main.lstVen.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
    End Sub

    <Fact>
    Public Sub PickingAVenueFillsItsFields()
        Run(Sub() Pick("North Shore", "Marina Bar"))
        Assert.Equal({"100101", "Lakeside Club", "North Shore", "Marina Bar", "A"}, Enumerable.Range(1, 5).Select(Function(i) main.b(i).Text).ToArray())
        Assert.Equal({"A100101", "0101", "b", "Welcome", "Good luck", "0"}, Enumerable.Range(8, 6).Select(Function(i) main.b(i).Text).ToArray())
        Assert.Equal(wsd.GetBalance(100101), main.labVenueBal.Text)
        Assert.Equal(Color.LightSteelBlue, main.btnSave.ThemeColor)
    End Sub

    <Fact>
    Public Sub EditingAVenueStoresItThroughTheService()
        Dim edited As Color
        Dim stayed, moved As Boolean
        Run(Sub()
                Pick("North Shore", "Dockside Grill")
                ' Changing a value before saving is expected to turn the save button red, and the
                ' save at the end is expected to return it to SteelBlue.
                main.b(11).Text = "Happy hour"
                edited = main.btnSave.ThemeColor
                ' Lower case followed by Enter is expected to come back in the stored spelling,
                ' and an emptied b(7) followed by Enter is expected to come back as 0.
                main.b(3).Text = "north shore"
                Raise("b1_KeyPress", main.b(3), New KeyPressEventArgs(ChrW(Keys.Enter)))
                main.b(7).Text = ""
                Raise("b1_KeyPress", main.b(7), New KeyPressEventArgs(ChrW(Keys.Enter)))
                main.b(9).Text = "4321"
                main.b(4).Focus()
                ' An apostrophe keypress must leave the focus on b(4), while the Up key that
                ' follows is expected to move it to b(3).
                Raise("b1_KeyPress", main.b(4), New KeyPressEventArgs("'"c))
                stayed = main.b(4).Focused
                Raise("b1_KeyDown", main.b(4), New KeyEventArgs(Keys.Up))
                moved = main.b(3).Focused
                main.btnSave.PerformClick()
            End Sub)
        Assert.True(stayed, "an apostrophe moved the focus")
        Assert.True(moved, "the Up arrow did not move the focus")
        Assert.Equal(Color.Red, edited)
        Assert.Equal("North Shore", main.b(3).Text)
        Assert.Equal("0", main.b(7).Text)
        Assert.Equal(Color.SteelBlue, main.btnSave.ThemeColor)
        Assert.Equal("Happy hour", Stored(100103).tx1)
        Assert.Equal("4321", Stored(100103).pin)
        Assert.Equal(wsd.GetBalance(100103), main.labVenueBal.Text)
    End Sub

    <Fact>
    Public Sub AnUpdateTheServiceRefusesIsShown()
        Answer()
        Run(Sub()
                Pick("Harbour", "Lighthouse Lounge")
                ' The prompt expected below is the hub's UpdateVenue answer for a lid that no
                ' venue has, here 123, and the save button is expected to stay red.
                main.b(1).Text = "123"
                main.btnSave.PerformClick()
            End Sub)
        Assert.Equal("VENUE 123 NOT FOUND", Prompts.Single())
        Assert.Equal(Color.Red, main.btnSave.ThemeColor)
        ' One Answer is queued for each of the two prompts the saves below are expected to raise,
        ' both starting UPDATE VENUE||NEED A VENUE.
        Answer()
        Answer()
        Run(Sub()
                Pick("Harbour", "Lighthouse Lounge")
                main.b(13).Text = "x"
                main.btnSave.PerformClick()
                main.btnOrg.PerformClick()
                main.b(4).Text = "Nowhere"
                main.btnSave.PerformClick()
            End Sub)
        Assert.Equal(2, Prompts.Count)
        Assert.All(Prompts, Sub(p) Assert.StartsWith("UPDATE VENUE||NEED A VENUE", p))
    End Sub

    <Fact>
    Public Sub AddGroupListsTheNewGroup()
        Answer("bay side")
        ' The tax answer is not a number, yet the stored exx is expected to be 1.0, and the typed
        ' name is expected back title-cased as Bay Side.
        Answer("x")
        Run(Sub() main.btnAddGroup.PerformClick())
        Assert.Contains("Bay Side", main.lstGrp.Items.Cast(Of String)())
        Assert.Equal(1.0, wsd.GetCommunity("PLE").org(0).grp.Single(Function(g) g.grp = "Bay Side").exx)
    End Sub

    <Fact>
    Public Sub AddGroupRefusesAnExistingNameAndNeedsAnOrganization()
        Answer("harbour")
        Answer()
        Run(Sub()
                Pick("Hub")
                main.btnAddGroup.PerformClick()
            End Sub)
        ' The prompt repeats the name as typed in lower case, while the existing group is spelled
        ' Harbour, so the duplicate check is expected to ignore case.
        Assert.Equal("ADD GROUP||harbour| EXISTING NAME", Prompts(1))
        Answer()
        Run(Sub()
                ' org is emptied only for this click and set back inside the same Run, so later
                ' tests still see the organisation.
                org = ""
                main.btnAddGroup.PerformClick()
                org = "Lakeside Club"
            End Sub)
        Assert.Equal("ADD GROUP||NEED ORGANIZATION", Prompts.Single())
    End Sub

    <Fact>
    Public Sub AddVenueCreatesAndSelectsANewTerminal()
        Run(Sub()
                Pick("Harbour")
                main.btnAddVenue.PerformClick()
            End Sub)
        Assert.Equal("NewVenue", main.b(4).Text)
        Assert.Equal("NewVenue", main.lstVen.Items(main.lstVen.Items.Count - 1).Text)
        ' The hub's NewTerminal gives the new venue the highest lid other than the master's
        ' 999998, plus 1, and adds it to the named group, which Stored confirms.
        Assert.Equal("Harbour", Stored(CLng(main.b(1).Text)).grp)
        Answer()
        Run(Sub()
                main.btnOrg.PerformClick()
                main.btnAddVenue.PerformClick()
            End Sub)
        ' After btnOrg clears the selection, adding a venue is expected to give only this prompt.
        Assert.Equal("||||Organization||and||Group||needed", Prompts.Single())
    End Sub

    <Fact>
    Public Sub CashMovesBetweenTheMasterAndAVenue()
        Dim master As Double = CDbl(wsd.GetBalance(999998))
        Dim venue As Double = CDbl(wsd.GetBalance(100201))
        Dim shown As String = ""
        Run(Sub()
                Pick("Harbour", "Anchor Inn")
                ' The keypad presses 1, 2, . and 5 build 12.5, and the deposit moves that amount
                ' from the master balance to the venue.
                main.btn1.PerformClick() : main.btn2.PerformClick() : main.btnPeriod.PerformClick() : main.btn5.PerformClick()
                shown = main.labCash.Text
                main.btnDeposit.PerformClick()
            End Sub)
        Assert.Equal("12.5", shown)
        Assert.Equal("Transfer Complete.!", main.labResponce.Text)
        Assert.Equal((venue + 12.5).ToString("0.00"), main.labVenueBal.Text)
        Assert.Equal((master - 12.5).ToString("0.00"), main.labMasterBal.Text)
        Run(Sub()
                main.btnClear.PerformClick()
                main.btn4.PerformClick()
                ' Clear, then 4 and Draw, withdraw 4, so the venue ends 12.5 - 4 = 8.5 above and
                ' the master 8.5 below the balances read at the start.
                main.btnDraw.PerformClick()
            End Sub)
        Assert.Equal((venue + 8.5).ToString("0.00"), wsd.GetBalance(100201))
        Assert.Equal((master - 8.5).ToString("0.00"), main.labMasterBal.Text)
    End Sub

    <Fact>
    Public Sub AWithdrawalBeyondTheBalanceIsRefused()
        Dim venue As String = wsd.GetBalance(100202)
        Run(Sub()
                Pick("Harbour", "Lighthouse Lounge")
                ' 9999 is expected to exceed the venue's balance. The hub's AdjustAccount refuses
                ' when bal + amt would drop below 0 and leaves bal unchanged, which the last
                ' assert checks.
                main.btn9.PerformClick() : main.btn9.PerformClick() : main.btn9.PerformClick() : main.btn9.PerformClick()
                main.btnDraw.PerformClick()
            End Sub)
        Assert.Equal("Venue Withraw Failed.!", main.labResponce.Text)
        Assert.Equal(venue, wsd.GetBalance(100202))
    End Sub

    <Fact>
    Public Sub DraggingTheTitleBarMovesTheWindow()
        Dim before, after As Point
        Run(Sub()
                before = main.Location
                ' The title bar is grabbed at (10, 10) and dragged to (60, 40), so the grab point
                ' should end under the cursor. The form's new location is then target less 10 on
                ' each axis, taken before the form moves.
                Dim target As Point = main.PointToScreen(New Point(60, 40))
                Raise("btnMove_MouseDown", main.btnMove, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                Raise("btnMove_MouseMove", main.btnMove, New MouseEventArgs(MouseButtons.Left, 0, 60, 40, 0))
                after = main.Location
                Assert.Equal(New Point(target.X - 10, target.Y - 10), after)
                Raise("btnMove_MouseUp", main.btnMove, New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
                ' After MouseUp, a move with no button held must not shift the window.
                Raise("btnMove_MouseMove", main.btnMove, New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
                Assert.Equal(after, main.Location)
                ' The form is put back so later tests start from the same place.
                main.Location = before
            End Sub)
        Assert.NotEqual(before, after)
    End Sub
End Class
