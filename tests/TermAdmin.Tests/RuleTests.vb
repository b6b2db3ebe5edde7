' The module's rules that the main form and the reports rest on.
Public Class RuleTests
    Public Sub New()
        Ui.Start()
    End Sub

    <Fact>
    Public Sub EditDoubleGivesTwoDecimals()
        ' An empty entry gives "00.00", and "5.678" gives "5.67", so extra digits are cut off
        ' rather than rounded.
        Assert.Equal("00.00", EditDouble(""))
        Assert.Equal("5.00", EditDouble("5"))
        Assert.Equal("5.50", EditDouble("5.5"))
        Assert.Equal("5.67", EditDouble("5.678"))
        Assert.Equal("5.25", EditDouble("5.25"))
    End Sub

    <Fact>
    Public Sub CapinitCapitalisesEachWord()
        ' The double space survives, and all letters after the first of each word are lowered.
        Assert.Equal("North  Shore Bar", Capinit("nORTH  shore BAR"))
    End Sub

    <Fact>
    Public Sub OrganisationsAndGroupsAreFoundWithoutRegardToCase()
        Dim org, group, missingOrg, missingGroup As Integer
        Run(Sub()
                org = GetOdx("RIVERSIDE SPORTS")
                missingOrg = GetOdx("Nowhere")
                ' odx is set to the found organisation before GetGdx, and then to Lakeside Club
                ' for later tests.
                odx = org
                group = GetGdx("airport")
                missingGroup = GetGdx("Harbour")
                odx = GetOdx("Lakeside Club")
            End Sub)
        Assert.Equal(1, org)
        Assert.Equal(-1, missingOrg)
        Assert.Equal(1, group)
        Assert.Equal(-1, missingGroup)
    End Sub

    <Fact>
    Public Sub SportsAreNamedAndIndexedByTheirCodes()
        Assert.Equal("Thoroughbred", GetSport("t"))
        ' An unknown code comes back upper-cased, and SportIndex ignores case.
        Assert.Equal("X", GetSport("x"))
        Assert.Equal(4, SportIndex("j"))
        Assert.Equal(0, SportIndex("S"))
    End Sub
End Class
