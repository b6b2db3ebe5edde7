''' <summary>
''' Holds the application-wide state and the text helpers for a Windows Forms admin program. Main
''' fills the sport table sp, sets the date format on qa, and opens TermAdminMain only when no other
''' process runs under this process name. The public fields, such as the cy community data and the
''' web service objects, are shared by every caller. GetGdx searches the groups of whichever
''' organisation the module-level odx points at, so odx must hold a valid index, for example a
''' result of GetOdx, before GetGdx is called. The other functions turn codes and numbers into
''' display words.
''' </summary>
Module TermAdminMod
    'globals
    Public AppPath As String                'application path
    'end globals
    Public wsd As New wsSOLVARA.Service1
    ''' <summary>
    ''' GetOdx and GetGdx search the org list of this object and the grp list inside each org.
    ''' </summary>
    Public cy As New wsSOLVARA.Community
    Public tx As New wsSOLVARA.Transactions
    Public hub, pwd As String
    Public lid As Long
    Public sid, cmy, org, grp, ven, exc As String
    Public exr, exx As Double
    Public tid, sig As String, rac As Integer, ser As String, flg As Integer
    ''' <summary>
    ''' The module-level odx is the organisation index that GetGdx reads. GetOdx returns an index
    ''' but does not store it here.
    ''' </summary>
    Public cdx, odx, gdx, vdx, sdx As Integer
    Public sDt, eDt As String, dat As String, ans As Boolean
    Public VenChanged As Boolean, pdx, npools As Integer

    Private tidA As New ArrayList
    Private dbcA As New ArrayList
    Private tc1A As New ArrayList
    Private trkA As New ArrayList
    Private sptA As New ArrayList
    Private sigA As New ArrayList
    Private natA As New ArrayList
    Private tpsA As New ArrayList
    Private tplA As New ArrayList

    Public sp() As sportinfo
    Public InResultMode As Boolean, SignedIn As Boolean, InLocale As Boolean
    Public qa As New Qax


    Public Sub Main()
        Dim ac As ApplicationContext

        AppPath = Application.StartupPath & "\"
        qa.dateFormat = "yyyy-MM-dd"

        'create sport array
        ReDim sp(4)
        ' ReDim sp(4) makes slots 0 to 4. Only 1 to 4 are filled, so each position equals both its
        ' sdx and the SportIndex result for its letter.
        sp(1).sdx = 1 : sp(1).spt = "G" : sp(1).vsp = "Greyhound"
        sp(2).sdx = 2 : sp(2).spt = "T" : sp(2).vsp = "Thoroughbred"
        sp(3).sdx = 3 : sp(3).spt = "H" : sp(3).vsp = "Harness"
        sp(4).sdx = 4 : sp(4).spt = "J" : sp(4).vsp = "Jai Alai"

        If (OneApp()) Then
            ac = New ApplicationContext(New TermAdminMain())
            Application.Run(ac)
        End If
    End Sub
    Private Function OneApp() As Boolean
        Dim num_process As Integer
        Dim proc_name As String

        proc_name = Diagnostics.Process.GetCurrentProcess.ProcessName
        num_process = Diagnostics.Process.GetProcessesByName(proc_name).Length

        ' The count includes this process. Processes are matched only by name, so a value above 1
        ' means another copy with the same name is running.
        If (num_process > 1) Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Function GetOdx(ByVal g As String) As Integer
        Dim i As Integer, odx As Integer = -1

        ' The search ignores case and stops at the first match. It returns -1 when nothing
        ' matches. Its local odx hides the module field, which stays unchanged.
        For i = 0 To cy.nog - 1
            If cy.org(i).org.ToUpper = g.ToUpper Then
                odx = i
                Exit For
            End If
        Next
        Return odx
    End Function
    Public Function GetGdx(ByVal g As String) As Integer
        Dim i As Integer, gdx As Integer = -1

        ' Both the loop bound and the lookup index cy.org with the module-level odx, so odx must
        ' be a valid organisation index here.
        For i = 0 To cy.org(odx).ngp - 1
            If cy.org(odx).grp(i).grp.ToUpper = g.ToUpper Then
                gdx = i
                Exit For
            End If
        Next
        Return gdx
    End Function
    Public Function GetSport(ByVal a As String) As String
        Dim t As String = a.ToUpper, b As Integer

        ' An unknown code comes back upper-cased, so "x" returns "X".
        For b = 1 To 4
            If a.ToUpper = sp(b).spt Then
                t = sp(b).vsp
                Exit For
            End If
        Next
        Return t
    End Function
    Public Function SportIndex(ByVal a As String) As Integer
        Dim t As Integer

        ' An unknown letter leaves t at 0, which is the unfilled slot of sp.
        Select Case a.ToUpper
            Case "G" : t = 1
            Case "T" : t = 2
            Case "H" : t = 3
            Case "J" : t = 4
        End Select
        Return t
    End Function
    Public Function Ordinal(ByVal n As Integer) As String
        Dim s() As String
        Dim t As String = "", x As Integer = 0

        'Purpose: Converts a positive numeric value into a word string.  Will do 1 - 99.
        'Get cardinal names assigned first  
        ReDim s(20)
        s(1) = "First" : s(2) = "Second" : s(3) = "Third" : s(4) = "Fourth"
        s(5) = "Fifth" : s(6) = "Sixth" : s(7) = "Seventh" : s(8) = "Eighth"
        s(9) = "Ninth" : s(10) = "Tenth" : s(11) = "Eleventh" : s(12) = "Twelfth"
        s(13) = "Thirteenth" : s(14) = "Fourteenth" : s(15) = "Fifteenth"
        s(16) = "Sixteenth" : s(17) = "Seventeenth"
        s(18) = "Eighteenth" : s(19) = "Nineteenth"

        ' Each exact tens value is tested before its range case, so 30 gives "Thirtieth". For n =
        ' 23, x is 3 and the result is "Twenty" joined to "Third", giving "TwentyThird" with no
        ' space. A value above 100 matches no case and returns "".
        x = (n Mod 10)
        Select Case n
            Case Is < 20
                t = s(n)
            Case 20
                t = "Twentieth"
            Case Is < 30
                t = "Twenty" & s(x)
            Case 30
                t = "Thirtieth"
            Case Is < 40
                t = "Thirty" & s(x)
            Case 40
                t = "Fortieth"
            Case Is < 50
                t = "Forty" & s(x)
            Case 50
                t = "Fiftieth"
            Case Is < 60
                t = "Fifty" & s(x)
            Case 60
                t = "Sixtieth"
            Case Is < 70
                t = "Sixty" & s(x)
            Case 70
                t = "Seventieth"
            Case Is < 80
                t = "Seventy" & s(x)
            Case 80
                t = "Eightieth"
            Case Is < 90
                t = "Eighty" & s(x)
            Case 90
                t = "Nintieth"
            Case Is < 100
                t = "Ninety" & s(x)
            Case 100
                t = "Hundredth"
        End Select
        Return t
    End Function
    Public Function Cardinal(ByVal n As Integer) As String
        Dim s(20) As String, t As String, tt As String = "", i As Integer = 0

        'Purpose: Converts a positive numeric value into a word string.  Will do 1 - 99.
        'Get cardinal names assigned first  
        s(0) = " " : s(1) = "One" : s(2) = "Two" : s(3) = "Three"
        s(4) = "Four" : s(5) = "Five" : s(6) = "Six" : s(7) = "Seven" : s(8) = "Eight"
        s(9) = "Nine" : s(10) = "Ten" : s(11) = "Eleven" : s(12) = "Twelve"
        s(13) = "Thirteen" : s(14) = "Fourteen" : s(15) = "Fifteen"
        s(16) = "Sixteen" : s(17) = "Seventeen"
        s(18) = "Eighteen" : s(19) = "Nineteen"
        ' For n = 45, i is 5 and the result is "FortyFive". For n = 40, i is 0, and s(0) is a
        ' single space, so the result is "Forty ".
        If n < 20 Then
            t = s(n)
        Else
            i = (n Mod 10)
            Select Case n
                Case Is < 30
                    tt = "Twenty"
                Case Is < 40
                    tt = "Thirty"
                Case Is < 50
                    tt = "Forty"
                Case Is < 60
                    tt = "Fifty"
                Case Is < 70
                    tt = "Sixty"
                Case Is < 80
                    tt = "Seventy"
                Case Is < 90
                    tt = "Eighty"
                Case Is < 100
                    tt = "Ninety"
            End Select
            Return tt & s(i)
        End If
        Return t
    End Function
    Public Function TrackName(ByVal a As String) As String
        Dim b As String = ""
        Return b
    End Function
    Public Function Capinit(ByVal origText As String) As String
        Dim y() As String
        Dim x As Integer

        'Purpose: Capitalize the fist char in each word of a string.
        y = Split(origText, " ")
        ' Split on single spaces keeps the empty entries that come from repeated spaces, so Join
        ' restores the original spacing. The rest of each word is lower-cased, so "big TRACK"
        ' becomes "Big Track".
        For x = 0 To y.Length - 1
            If y(x).Length > 0 Then y(x) = UCase(Left(y(x), 1)) & LCase(Mid(y(x), 2))
        Next
        Capinit = Join(y, " ")
    End Function
    Public Function Vsig(ByVal a As String) As String
        'Evening, Afternoon, Special
        If a = "E" Then Return "Evening"
        ' Only the exact upper-case codes E, A and X are matched. Any other value, including a
        ' lower-case one, is returned unchanged.
        If a = "A" Then Return "Afternoon"
        If a = "X" Then Return "Special"
        Return a
    End Function
    Public Function EditDouble(ByVal d As String) As String
        Dim t As String = d.ToString, i As Integer, l As Integer

        ' An empty input returns "00.00".
        If t = "" Then
            t = "00.00"
            Return t
        End If
        ' Determine the index of the substring in the string.
        i = t.IndexOf(".")
        If i = -1 Then
            ' Add a .00 at end of string
            t = t & ".00"
        Else
            l = Len(t)
            ' l - i counts the characters from the dot to the end, dot included. For "5.1", l is 3
            ' and i is 1, giving 2, so a zero is added to make "5.10". For "5.129" the count is 4,
            ' so the string is cut to "5.12", which truncates and does not round.
            If (l - i) < 3 Then
                t = t & "0"
            ElseIf (l - i) > 3 Then
                t = t.Substring(0, i + 3)
            End If
        End If
        Return t
    End Function
    ''' <summary>
    ''' Each entry of the sp table pairs a one-letter code in spt with the display name in vsp.
    ''' GetSport matches on spt and returns vsp.
    ''' </summary>
    Public Structure sportinfo
        Dim sdx As Integer      '1 = Greyhound, 2 = Thoroughbred, 3 = Harness, 4 = Jai Alai
        Dim spt As String
        Dim vsp As String
    End Structure
End Module
