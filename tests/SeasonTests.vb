Option Strict Off
Option Explicit On

' A season from the start (demo): league creation's variants, staff, season preview,
' awards, almanac and off-season free agency.
Public Class SeasonTests

    ' Every team of the league has a roster (at least iMinPlayers), a GM and its four coaches.
    Private Shared Sub AssertTeamsFilled(ByVal iTeams As Integer, Optional ByVal iMinPlayers As Integer = 8)
        Dim League = TORMETIX.modGlobal.League
        Assert.Equal(iTeams, CInt(League.NumTeams))
        For t As Short = 1 To League.NumTeams
            Dim oTeam = TORMETIX.modGlobal.TeamList.Item(t)
            Dim iPlayers As Integer = UiDriver.RosterCount(t)
            Assert.True(iPlayers >= iMinPlayers, oTeam.GetTeamName & " has " & iPlayers & " players")
            Assert.Equal(iPlayers, CInt(oTeam.NumPlayers))
            Assert.Equal(t, TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GMID).TeamID)
            For c As Short = 1 To 4
                Assert.True(oTeam.GetCoachID(c) > 0, oTeam.GetTeamName & " has no coach " & c)
                Assert.Equal(t, TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(c)).TeamID)
            Next
        Next
    End Sub

    ' Each team count the first creation step offers makes a league of that many teams, every one
    ' with its roster and staff, in the divisions the count calls for.
    <Fact>
    Public Sub EveryOfferedSizeMakesALeagueWithFullTeams()
        UiDriver.Run(Sub(oUI)
                         For Each sSize As String In New String() {"30", "29", "27", "25", "23", "22", "16", "12"}
                             oUI.CreateLeague(sSize)
                             AssertTeamsFilled(CInt(sSize))
                             Assert.Equal(If(CInt(sSize) <= 16, 2, If(CInt(sSize) < 30, 4, 6)), CInt(TORMETIX.modGlobal.League.NumDivisions))
                         Next
                     End Sub)
    End Sub

    ' Firing the head coach empties his slot, charges the buyout the dialog names to the team's cash
    ' and frees him (no team, no contract) with a news story;
    ' hiring an out-of-work coach into the empty slot gives him the team, the slot's level and the
    ' contract he asked for.
    <Fact>
    Public Sub FiringAndHiringChangeTheTeamsStaff()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.ManagerLeague()
                         oUI.OpenStaff()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         Dim oFired = TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(1))
                         Dim iTransactions As Integer = TORMETIX.modGlobal.TransactionList.Count
                         Dim iCash As Integer = oTeam.Cash
                         oUI.Press(F.frmStaff.butFire0)
                         Assert.True(F.frmStaff.fraFire.Visible)
                         ' The buyout the dialog names is charged to the team's cash.
                         Dim iBuyout As Integer = CInt(System.Text.RegularExpressions.Regex.Match(F.frmStaff.labFire.Text, "\$([0-9,]+)").Groups(1).Value.Replace(",", ""))
                         Assert.True(iBuyout > 0)
                         oUI.Press(F.frmStaff.butFireOK)
                         Assert.Equal(iCash - iBuyout, oTeam.Cash)
                         Assert.Equal(0, CInt(oTeam.GetCoachID(1)))
                         Assert.Equal(0, CInt(oFired.TeamID))
                         Assert.Equal(0, CInt(oFired.ContractYears))
                         Assert.Equal(0, CInt(oFired.GetContractYear(1)))
                         Assert.Equal(iTransactions + 1, TORMETIX.modGlobal.TransactionList.Count)
                         Assert.Equal("", F.frmStaff.labName1.Text)
                         Assert.Equal(1, UiDriver.CountWorkingRows("MediaNews", "Title = '" & oTeam.GetTeamName & " axe " & oFired.GetLastName & "'"))

                         ' The head coach's hire button opens the out-of-work coaches for the empty slot.
                         oUI.Press(F.frmStaff.butHireExtend0)
                         Assert.True(F.frmStaff.fraAvailable.Visible)
                         Assert.Equal(1, CInt(F.frmStaff.cmbPosition.SelectedValue))
                         Dim iHired As Short = 0
                         For r As Integer = 0 To F.frmStaff.CoachGrid.RowCount - 1
                             F.frmStaff.CoachGrid.CurrentCell = F.frmStaff.CoachGrid.Rows(r).Cells(0)
                             Dim iID As Short = F.frmStaff.CoachGrid.Item(8, r).Value
                             If iID <> oFired.NonPlayerID And F.frmStaff.butHire.Enabled Then
                                 iHired = iID
                                 Exit For
                             End If
                         Next
                         Assert.True(iHired > 0, "no out-of-work coach would take the job")
                         Dim oHired = TORMETIX.modGlobal.NonPlayerList.Item(iHired)
                         Dim iDemand As Integer = oHired.GetCurrentDemand(1)
                         Dim iYears As Short = oHired.GetYearsDemand(1)
                         oUI.Press(F.frmStaff.butHire)
                         Assert.False(F.frmStaff.fraAvailable.Visible)
                         Assert.Equal(iHired, oTeam.GetCoachID(1))
                         Assert.Equal(1, CInt(oHired.TeamID))
                         Assert.Equal(1, CInt(oHired.CoachLevel))
                         Assert.Equal(iYears, oHired.ContractYears)
                         Assert.Equal(iDemand, oHired.GetContractYear(1))
                         Assert.Equal(oHired.GetFirstName & " " & oHired.GetLastName, F.frmStaff.labName1.Text)
                     End Sub)
    End Sub

    ' Coach hiring (days 2-8) with the screen open, the 2nd and 3rd assistants fired: the coach grid
    ' shows the widths it sets, hides its helper columns and has every shown column within reach; the
    ' position filters list the coaches who take the 3rd assistant's job (the position combo's last
    ' entry), an offer of a coach's demand is made, and Advance decides it: he signs, the results
    ' window lists the signing and the combo is left with the 2nd assistant's job.
    <Fact>
    Public Sub CoachHiringOffersAreDecidedOnAdvanceAndListed()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         Dim iTeam As Short = oUI.NewLeague("Pat", "Hire")
                         oUI.LoadUser("Pat Hire")
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(iTeam)
                         Dim iFired() As Short = {oTeam.GetCoachID(3), oTeam.GetCoachID(4)}
                         oUI.OpenStaff()
                         oUI.Press(F.frmStaff.butFire2)
                         oUI.Press(F.frmStaff.butFireOK)
                         oUI.Press(F.frmStaff.butFire3)
                         oUI.Press(F.frmStaff.butFireOK)
                         oUI.AdvanceTo(2)
                         oUI.PressAction()
                         Dim H = F.frmCoachHireFA
                         oUI.WaitFor(Function() H.Visible)
                         Dim oGrid As DataGridView = H.CoachGrid
                         Assert.Equal({120, 30, 30, 40, 40, 40, 37, 30, 80, 80, 80, 85, 80, 70, 70}, Enumerable.Range(0, 15).Select(Function(c) oGrid.Columns(c).Width).ToArray())
                         Assert.All(Enumerable.Range(15, 10), Sub(c) Assert.False(oGrid.Columns(c).Visible))
                         ' The shown columns fit beside the vertical scroll bar, or a horizontal one reaches them.
                         Dim oBars = oGrid.Controls.OfType(Of ScrollBar)().Where(Function(b) b.Visible).ToList()
                         Dim iShown As Integer = oGrid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Sum(Function(c) c.Width)
                         Assert.True(oBars.OfType(Of HScrollBar)().Any() OrElse iShown <= oGrid.ClientSize.Width - oBars.OfType(Of VScrollBar)().Sum(Function(b) b.Width), "shown columns " & iShown & " px, grid " & oGrid.ClientSize.Width & " px")
                         H.cmbPosition.SelectedIndex = H.cmbPosition.Items.Count - 1
                         Assert.Equal(4, CInt(H.cmbPosition.SelectedValue))
                         For Each oBox As CheckBox In {H.chkPosition1, H.chkPosition2, H.chkPosition3}
                             oUI.Press(oBox)
                         Next
                         Dim oCoaches = Enumerable.Range(0, H.CoachGrid.RowCount).Select(Function(r) TORMETIX.modGlobal.NonPlayerList.Item(CShort(H.CoachGrid.Item(15, r).Value))).ToList()
                         Assert.NotEmpty(oCoaches)
                         Assert.All(oCoaches, Sub(c) Assert.Equal(4, CInt(c.CoachLevel)))
                         Dim iRow As Integer = oCoaches.FindIndex(Function(c) Not iFired.Contains(c.NonPlayerID))
                         Dim oCoach = oCoaches(iRow)
                         oUI.ClickCell(H.CoachGrid, 0, iRow)
                         H.txtContract.Text = oCoach.GetCurrentDemand(iTeam)
                         H.txtYears.Text = oCoach.GetYearsDemand(iTeam)
                         oUI.Press(H.butOffer)
                         Assert.Equal(oCoach.NonPlayerID, oTeam.GetCoachOffering(4))

                         oUI.Press(F.frmTopBar.butAdvance)
                         Assert.Equal(oCoach.NonPlayerID, oTeam.GetCoachID(4))
                         Assert.Equal(iTeam, oCoach.TeamID)
                         Assert.True(F.frmResults.Visible)
                         Assert.Contains(" sign " & oCoach.GetFirstName & " " & oCoach.GetLastName & " to a ", F.frmResults.txtResults.Text)
                         Assert.Equal(1, H.cmbPosition.Items.Count)
                         Assert.Equal(3, CInt(H.cmbPosition.SelectedValue))
                         F.frmResults.Close()
                         H.Close()

                         ' The commissioner's screen lists every team and chooses the one his staff screen loaded.
                         oUI.SwitchUser("Commissioner's Office")
                         oUI.OpenStaff()
                         F.frmStaff.cmbTeams.SelectedValue = iTeam
                         oUI.PressAction()
                         H = F.frmCoachHireFA
                         oUI.WaitFor(Function() H.Visible)
                         Assert.Equal(TORMETIX.modGlobal.League.NumTeams + If(TORMETIX.modGlobal.League.IgnoreForeign, 16, 88), H.cmbTeams.Items.Count)
                         Assert.Equal(iTeam, CShort(H.cmbTeams.SelectedValue))
                         H.Close()
                     End Sub)
    End Sub

    ' With the head coach's slot empty, the 1st assistant is promoted into it; a coach demoted into
    ' an empty slot below leaves his own slot empty (or quits, by his attitude, and the team pays
    ' the buyout).
    <Fact>
    Public Sub PromotingAndDemotingMoveACoachBetweenSlots()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.ManagerLeague()
                         oUI.OpenStaff()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(1)
                         Dim iAssistant As Short = oTeam.GetCoachID(2)
                         Assert.False(F.frmStaff.butPromote1.Enabled)
                         oUI.Press(F.frmStaff.butFire0)
                         oUI.Press(F.frmStaff.butFireOK)
                         Assert.True(F.frmStaff.butPromote1.Enabled)
                         oUI.Press(F.frmStaff.butPromote1)
                         Assert.True(F.frmStaff.fraPromote.Visible)
                         oUI.Press(F.frmStaff.butPromoteOK)
                         Assert.Equal(iAssistant, oTeam.GetCoachID(1))
                         Assert.Equal(0, CInt(oTeam.GetCoachID(2)))
                         Assert.Equal(TORMETIX.modGlobal.NonPlayerList.Item(iAssistant).GetFirstName & " " & TORMETIX.modGlobal.NonPlayerList.Item(iAssistant).GetLastName, F.frmStaff.labName1.Text)

                         ' Slot 2 is empty now: the head coach can be moved down into it.
                         Assert.True(F.frmStaff.butDemote0.Enabled)
                         oUI.Press(F.frmStaff.butDemote0)
                         Assert.True(F.frmStaff.fraDemote.Visible)
                         oUI.Press(F.frmStaff.butDemoteOK)
                         Assert.Equal(0, CInt(oTeam.GetCoachID(1)))
                         If TORMETIX.modGlobal.NonPlayerList.Item(iAssistant).TeamID = 1 Then
                             Assert.Equal(iAssistant, oTeam.GetCoachID(2))
                         Else
                             Assert.Equal(0, CInt(oTeam.GetCoachID(2)))
                         End If

                         ' A veteran (75 wins) with a poor attitude refuses a demotion into the empty
                         ' 3rd assistant's slot and quits: both slots are left empty and 75% of his
                         ' whole contract is charged to the team's cash.
                         oUI.Press(F.frmStaff.butFire3)
                         oUI.Press(F.frmStaff.butFireOK)
                         Dim oQuit = TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(3))
                         oQuit.SetWins(75, 1)
                         oQuit.Attitude = 40
                         Dim iContract As Integer = 0
                         For y As Short = 1 To 7
                             iContract += oQuit.GetContractYear(y)
                         Next
                         Assert.True(iContract > 0)
                         Dim iCash As Integer = oTeam.Cash
                         oUI.Press(F.frmStaff.butDemote2)
                         oUI.Press(F.frmStaff.butDemoteOK)
                         Assert.Equal(0, CInt(oTeam.GetCoachID(3)))
                         Assert.Equal(0, CInt(oTeam.GetCoachID(4)))
                         Assert.Equal(0, CInt(oQuit.TeamID))
                         Assert.Equal(CInt(iCash - Int(iContract * 0.75)), oTeam.Cash)
                     End Sub)
    End Sub

    ' Contract extension talks (a coach with two years or less left): offers below the coach's demand
    ' bring counter-offers and use up his chances, and the last one below his minimum ends the talks
    ' with no extension; an offer of his demand is taken and adds its years to his contract.
    <Fact>
    Public Sub ExtensionOffersAreRefusedOrTakenByTheCoachsDemands()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague("30", False, True, "Pat Season", 5)
                         oUI.LoadUser("Pat Season")
                         oUI.OpenStaff()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(5)

                         ' Coach 2: a low offer, again and again, until he walks away.
                         Dim oCoach = TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(2))
                         Dim iYears As Short = oCoach.ContractYears
                         Dim iSalary As Integer = oCoach.GetContractYear(1)
                         oUI.Press(F.frmStaff.butHireExtend1)
                         Assert.True(F.frmStaff.fraExtend.Visible)
                         Assert.True(F.frmStaff.butExtendOK.Enabled)
                         For iOffer As Integer = 1 To 10
                             If Not F.frmStaff.butExtendOK.Enabled Then Exit For
                             F.frmStaff.txtContract.Text = "100000"
                             oUI.Press(F.frmStaff.butContract)
                             F.frmStaff.txtYears.Text = "1"
                             oUI.Press(F.frmStaff.butYears)
                             oUI.Press(F.frmStaff.butExtendOK)
                         Next
                         Assert.False(F.frmStaff.butExtendOK.Enabled)
                         Assert.Equal(0, CInt(oCoach.GetChancesLeft(5)))
                         Assert.Equal("angry", F.frmStaff.labMood.Text)
                         Assert.Equal(iYears, oCoach.ContractYears)
                         Assert.Equal(iSalary, oCoach.GetContractYear(1))
                         Assert.Equal(0, CInt(oCoach.GetContractYear(iYears + 1)))
                         oUI.Press(F.frmStaff.butNoExtend)

                         ' Coach 4: his demand, for the years he asks.
                         oCoach = TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(4))
                         iYears = oCoach.ContractYears
                         oUI.Press(F.frmStaff.butHireExtend3)
                         Dim iDemand As Integer = oCoach.GetCurrentDemand(5)
                         Dim iDemandYears As Short = oCoach.GetYearsDemand(5)
                         F.frmStaff.txtContract.Text = CStr(iDemand)
                         oUI.Press(F.frmStaff.butContract)
                         F.frmStaff.txtYears.Text = CStr(iDemandYears)
                         oUI.Press(F.frmStaff.butYears)
                         oUI.Press(F.frmStaff.butExtendOK)
                         Assert.Equal("I accept your offer!", F.frmStaff.labReply.Text)
                         Assert.Equal(iYears + iDemandYears, CInt(oCoach.ContractYears))
                         Assert.Equal(iDemand, oCoach.GetContractYear(iYears + 1))
                         Assert.Equal(iDemand, oCoach.GetContractYear(iYears + iDemandYears))
                         Assert.False(F.frmStaff.butExtendOK.Enabled)
                     End Sub)
    End Sub

    ' Off-season free agency on day 27, for a team over the cap: the screen refuses an offer above the
    ' minimum; a mid-level exception offer meeting the demand of a player who wants the team most is
    ' taken when the day is advanced (he signs for the offered years and salary); a minimum offer far
    ' below a greedy player's demand is dropped by his rules and he does not sign with the team. A
    ' computer team's mid-level exception offer rises by 8% of its first year each later year.
    <Fact>
    Public Sub FreeAgentsTakeOrRefuseOffersByTheRules()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.FreeAgencyLeague()
                         Dim FAs = TORMETIX.modGlobal.FAList
                         Dim Players = TORMETIX.modGlobal.PlayerList
                         Dim iMid As Integer = Int(TORMETIX.modGlobal.League.SalaryCap * 0.1011 / 100000) * 100000
                         Assert.True(TORMETIX.modGlobal.TeamList.Item(1).CapStatus < 0)
                         ' The taker wants team 1 most, is a bench player (sure to sign on day 27) and
                         ' was not team 1's (whose rights would lift the team's maximum);
                         ' the refuser is greedy and asks many times the minimum.
                         Dim oTaker As TORMETIX.clsFA = Nothing, oRefuser As TORMETIX.clsFA = Nothing
                         For i As Integer = 1 To FAs.Count
                             Dim oFA = FAs.Item(i)
                             Dim bBest As Boolean = True
                             For t As Short = 2 To 120
                                 If oFA.GetWillPlayFor(t) >= oFA.GetWillPlayFor(1) Then bBest = False
                             Next
                             If oTaker Is Nothing And bBest And Players.Item(oFA.PlayerID).LastTeamID <> 1 And Players.Item(oFA.PlayerID).Credits <= 930 And oFA.SalaryDemand > 1000000 And oFA.SalaryDemand <= iMid Then oTaker = oFA
                             If oRefuser Is Nothing And Players.Item(oFA.PlayerID).Greed >= 60 And oFA.SalaryDemand >= 4000000 Then oRefuser = oFA
                         Next
                         Assert.NotNull(oTaker)
                         Assert.NotNull(oRefuser)

                         ' The offer panel opened from a development-league team (33 to 48) empties the bars, and
                         ' opened again from team 1 it fills them; a salary typed as text is read as 0.
                         With F.frmFreeAgentsOffseason
                             .cmbLeagues.SelectedIndex = 1
                             .cmbTeams.SelectedIndex = 0
                             For r As Integer = 0 To .PlayersGrid.RowCount - 1
                                 If CShort(.PlayersGrid.Item(33, r).Value) = oTaker.PlayerID Then oUI.ClickRow(.PlayersGrid, r)
                             Next
                             oUI.Press(.butOffer)
                             oUI.Press(.butCancel)
                             .cmbLeagues.SelectedIndex = 0
                             .cmbTeams.SelectedValue = CShort(1)
                             oUI.Press(.butOffer)
                             Assert.Equal(Int(75 * (Players.Item(oTaker.PlayerID).Greed / 100)), .imgGreed.Width)
                             Dim oBox As TextBox = .Controls.Find("txtContract1", True)(0)
                             oBox.Text = "ten"
                             GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oBox, New Object() {EventArgs.Empty})
                             Assert.Equal("0", oBox.Text)
                             oUI.Press(.butCancel)
                         End With
                         ' His demand as a plain offer: over the cap, above the maximum the screen allows.
                         MakeOffer(oUI, oTaker.PlayerID, "typed", oTaker.SalaryDemand, oTaker.YearsDemand)
                         Assert.Contains(oUI.Messages, Function(m) m.Contains("You cannot offer a salary above the maximum amount."))
                         Assert.True(F.frmFreeAgentsOffseason.fraOffer.Visible)
                         Assert.Equal(0, oTaker.GetSalaryOffer(1, 1))
                         oUI.Press(F.frmFreeAgentsOffseason.butCancel)
                         ' The mid-level exception chosen, cancelled and the panel opened again: typed over six
                         ' years, its sixth year is above that year's maximum (it has five) and is refused.
                         With F.frmFreeAgentsOffseason
                             oUI.Press(.butOffer)
                             oUI.Press(.butMid)
                             oUI.Press(.butCancel)
                             oUI.Press(.butOffer)
                             For y As Integer = 1 To 6
                                 .Controls.Find("txtContract" & y, True)(0).Text = CStr(iMid)
                             Next
                             oUI.Press(.butMakeOffer)
                             Assert.True(.fraOffer.Visible)
                             Assert.Equal(0, oTaker.GetSalaryOffer(1, 1))
                             oUI.Press(.butCancel)
                         End With
                         ' The mid-level exception for the years he asks.
                         MakeOffer(oUI, oTaker.PlayerID, "mid", iMid, oTaker.YearsDemand)
                         Assert.False(F.frmFreeAgentsOffseason.fraOffer.Visible)
                         Assert.Equal(iMid, oTaker.GetSalaryOffer(1, 1))
                         Assert.True(TORMETIX.modGlobal.TeamList.Item(1).OfferedMidException)
                         MakeOffer(oUI, oRefuser.PlayerID, "min", 0, 1)
                         Assert.True(oRefuser.GetSalaryOffer(1, 1) > 0)
                         ' A star whom only team 2 (a computer team far over the cap) courts is offered its mid-level
                         ' exception for the five years he asks.
                         Dim oStar As TORMETIX.clsFA = Nothing
                         For i As Integer = 1 To FAs.Count
                             If oStar Is Nothing And FAs.Item(i) IsNot oTaker And FAs.Item(i) IsNot oRefuser And Not Players.Item(FAs.Item(i).PlayerID).IsRFA Then oStar = FAs.Item(i)
                         Next
                         For t As Short = 1 To 120
                             oStar.SetWillPlayFor(If(t = 2, 100, 0), t)
                         Next
                         oStar.SalaryDemand = iMid
                         oStar.YearsDemand = 5
                         oStar.RFADaysLeft = 0
                         With Players.Item(oStar.PlayerID)
                             .Credits = 5000
                             .Age = 25
                             .LastTeamID = 0
                             .RightsHeld = 0
                         End With
                         With TORMETIX.modGlobal.TeamList.Item(2)
                             .CapStatus = -50000000
                             .UsedMidException = False
                             .OfferedMidException = False
                         End With

                         oUI.Press(F.frmTopBar.butAdvance)
                         oUI.WaitFor(Function() TORMETIX.modGlobal.League.GameDate = 28)
                         With Players.Item(oTaker.PlayerID)
                             Assert.Equal(1, CInt(.TeamID))
                             Assert.Equal(CInt(oTaker.YearsDemand), CInt(.ContractYears))
                             Assert.Equal(iMid, .GetContractYear(1))
                         End With
                         Assert.True(TORMETIX.modGlobal.TeamList.Item(1).UsedMidException)
                         Assert.NotEqual(1, CInt(Players.Item(oRefuser.PlayerID).TeamID))
                         Assert.Equal(0, oRefuser.GetSalaryOffer(1, 1))
                         Dim iYear2 As Integer = If(Players.Item(oStar.PlayerID).TeamID = 2, Players.Item(oStar.PlayerID).GetContractYear(2), oStar.GetSalaryOffer(2, 2))
                         Assert.Equal(iMid + Int(iMid * 0.08), iYear2)
                     End Sub)
    End Sub

    ' The player's row picked in the free-agent grid, the offer panel opened, and an offer made: the
    ' minimum button's figure ("min"), the mid-level exception ("mid") or iSalary typed ("typed"), for
    ' iYears (the later years typed at iSalary).
    Private Shared Sub MakeOffer(ByVal oUI As UiDriver, ByVal iPlayer As Short, ByVal sKind As String, ByVal iSalary As Integer, ByVal iYears As Short)
        Dim F = TORMETIX.My.MyProject.Forms
        With F.frmFreeAgentsOffseason
            For r As Integer = 0 To .PlayersGrid.RowCount - 1
                If CShort(.PlayersGrid.Item(33, r).Value) = iPlayer Then oUI.ClickRow(.PlayersGrid, r)
            Next
            oUI.Press(.butOffer)
            Assert.True(.fraOffer.Visible)
            oUI.Press(If(sKind = "mid", .butMid, .butMin))
            For y As Integer = If(sKind = "typed", 1, 2) To iYears
                .Controls.Find("txtContract" & y, True)(0).Text = CStr(iSalary)
            Next
            oUI.Press(.butMakeOffer)
        End With
    End Sub

    ' Day 363 of a played season: the calendar's "view awards" opens the awards, and every award of
    ' both leagues shows its winner; the pro league's MVP is the player with the best season line by
    ' the award's rule. Continue stores the season's awards and moves to day 364.
    <Fact>
    Public Sub AwardsOfAPlayedSeasonShowAWinnerOfEveryAward()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         ' A post-draft league: both leagues' rosters are made (the development league's too).
                         oUI.CreateLeague("30", False, True)
                         oUI.LoadUser()
                         Dim League = TORMETIX.modGlobal.League
                         UiDriver.PlaySeasonStats()
                         League.GameDate = 362
                         TORMETIX.modGlobal.AdvanceDate(1)
                         Assert.Equal("view awards", F.frmTopBar.butAction.Text)
                         oUI.Press(F.frmTopBar.butAction)
                         oUI.WaitFor(Function() F.frmAwards.Visible)

                         Dim sNames As New List(Of String)
                         For p As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                             sNames.Add(TORMETIX.modGlobal.PlayerList.Item(p).GetFirstName & " " & TORMETIX.modGlobal.PlayerList.Item(p).GetLastName)
                         Next
                         Dim sMVP As String = ""
                         With F.frmAwards
                             For iLeague As Integer = 0 To .cmbLeague.Items.Count - 1
                                 .cmbLeague.SelectedIndex = iLeague
                                 Assert.True(.cmbAward.Items.Count >= 9)
                                 For iAward As Integer = 1 To .cmbAward.Items.Count - 1
                                     .cmbAward.SelectedIndex = iAward
                                     Dim sAward As String = .cmbLeague.Text & " " & .cmbAward.Text
                                     If .fraAward1.Visible Then
                                         Assert.True(sNames.Contains(.labPlayerName.Text), sAward & ": " & .labPlayerName.Text)
                                     ElseIf .fraAward3.Visible Then
                                         Assert.False(String.IsNullOrWhiteSpace(.labCoachName.Text), sAward)
                                     Else
                                         Assert.True(.fraAward2.Visible, sAward & " shows no card")
                                         For Each oName As Label In New Label() {.labPlayerName2_0, .labPlayerName2_1, .labPlayerName2_2, .labPlayerName2_3, .labPlayerName2_4}
                                             Assert.True(sNames.Contains(oName.Text), sAward & ": " & oName.Text)
                                         Next
                                     End If
                                 Next
                             Next

                             ' The MVP rule: points, rebounds, assists, blocks and steals less turnovers and misses.
                             Dim iBest As Integer = 0
                             Dim sBest As New List(Of String)
                             For t As Short = 1 To League.NumTeams
                                 For j As Short = 1 To TORMETIX.modGlobal.TeamList.Item(t).NumPlayers
                                     Dim iPlayer As Short = TORMETIX.modGlobal.TeamList.Item(t).GetCurrentPlayers(j)
                                     Dim iScore As Integer
                                     With TORMETIX.modGlobal.CurrentStatsList.Item(iPlayer)
                                         iScore = .Points + .ORebs + .DRebs + .Assists + .Blocks + .Steals - .Turnovers - (.FGA - .FGM) - (.FTA - .FTM)
                                     End With
                                     If iScore > iBest Then sBest.Clear()
                                     If iScore >= iBest Then
                                         iBest = iScore
                                         sBest.Add(sNames(iPlayer - 1))
                                     End If
                                 Next
                             Next
                             .cmbLeague.SelectedIndex = 0
                             .cmbAward.SelectedIndex = 1
                             sMVP = .labPlayerName.Text
                             Assert.Contains(sMVP, sBest)

                             oUI.Press(.butContinue)
                         End With
                         Assert.Equal(364, CInt(League.GameDate))
                         Assert.Equal(1, UiDriver.CountWorkingRows("Awards", "Season = " & League.SeasonID & " AND AwardName = '" & League.GetSaveName(1) & " Most Valuable Player' AND PlayerName = '" & sMVP.Replace("'", "''") & "'"))
                     End Sub)
    End Sub

    ' After a season (day 364), its standings as the season's end stores them (CEndSeason's standings
    ' step; the demo's end of season skips it) are listed by the almanac: the season in the year list,
    ' each division under its header with its teams by winning percentage, every pro team once.
    <Fact>
    Public Sub AlmanacListsAPastSeasonsStandings()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim League = TORMETIX.modGlobal.League
                         UiDriver.PlaySeasonStats()
                         League.GameDate = 363
                         TORMETIX.modGlobal.AdvanceDate(1)
                         GetType(TORMETIX.CEndSeason).GetMethod("ISaveNewStandings", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New TORMETIX.CEndSeason, Nothing)

                         oUI.Press(F.frmTopBar.butAlmanac)
                         oUI.WaitFor(Function() F.frmAlmanac.Visible)
                         With F.frmAlmanac
                             oUI.Press(.butHistStand)
                             Assert.True(.fraStandings.Visible)
                             Assert.Equal(CInt(League.SeasonID), CInt(.cmbStandingsYear.SelectedValue))
                             Dim sTeams As New List(Of String)
                             For Each oGrid As DataGridView In New DataGridView() {.Conf1Grid, .Conf2Grid}
                                 Dim dLast As Double = 2
                                 For r As Integer = 0 To oGrid.RowCount - 1
                                     Dim sTeam As String = CStr(oGrid.Item(0, r).Value)
                                     If sTeam.EndsWith(" DIVISION") Then
                                         dLast = 2
                                     ElseIf sTeam.Trim() <> "" Then
                                         Assert.True(CDbl(oGrid.Item(3, r).Value) <= dLast, sTeam & " is out of order")
                                         dLast = CDbl(oGrid.Item(3, r).Value)
                                         sTeams.Add(sTeam)
                                     End If
                                 Next
                             Next
                             Assert.Equal(CInt(League.NumTeams), sTeams.Count)
                             For t As Short = 1 To League.NumTeams
                                 Dim oTeam = TORMETIX.modGlobal.TeamList.Item(t)
                                 Assert.Contains(oTeam.GetCityName & " " & oTeam.GetTeamName, sTeams)
                             Next
                             Assert.Equal(League.GetDivName(1).ToUpper() & " DIVISION", CStr(.Conf1Grid.Item(0, 0).Value))
                         End With
                     End Sub)
    End Sub

    ' The season preview the draft-class step makes (day 133), opened from the office's magazine on
    ' the first day of the season: each conference's page starts at the team ranked first in it, with
    ' its starters, and Switch Conference shows the other conference's first team.
    <Fact>
    Public Sub SeasonPreviewFromTheMagazineShowsEachConferencesFirstTeam()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.ManagerLeague()
                         TORMETIX.modGlobal.League.GameDate = 133
                         TORMETIX.modProcesses.SeasonPreview()
                         TORMETIX.modGlobal.AdvanceDate(1)
                         oUI.Press(F.frmTopBar.butOffice)
                         oUI.WaitFor(Function() F.frmOffice.Visible)
                         oUI.Press(F.frmOffice.butMagazine)
                         Assert.True(F.frmOffice.imgMag3.Visible)
                         oUI.Press(F.frmOffice.imgMag3)
                         oUI.WaitFor(Function() F.frmSeasonPreview.Visible)
                         For iConf As Short = 1 To 2
                             If iConf = 1 Then oUI.Press(F.frmSeasonPreview.imgConf1) Else oUI.Press(F.frmSeasonPreview.butSwitch)
                             Assert.True(F.frmSeasonPreview.fraTeam.Visible)
                             Dim oTeam As TORMETIX.clsTeam = Nothing
                             Dim iBest As Integer = -1
                             For t As Short = 1 To TORMETIX.modGlobal.League.NumTeams
                                 Dim oCandidate = TORMETIX.modGlobal.TeamList.Item(t)
                                 If oCandidate.ConferenceID = iConf AndAlso TORMETIX.modGlobal.PowerRankTeam(t) > iBest Then
                                     iBest = TORMETIX.modGlobal.PowerRankTeam(t)
                                     oTeam = oCandidate
                                 End If
                             Next
                             Assert.Equal(oTeam.GetCityName & " " & oTeam.GetTeamName, F.frmSeasonPreview.labTeam.Text)
                             Dim oPG = TORMETIX.modGlobal.PlayerList.Item(oTeam.GetDepthChart(1))
                             Assert.StartsWith(oPG.GetFirstName & " " & oPG.GetLastName, F.frmSeasonPreview.labPlayer1.Text)
                         Next
                     End Sub)
    End Sub

    ' The metrics guide from the office's magazine after some games: the pro league's players who
    ' played, five a page, ranked by the awards' offence (MVP) score and, on Defense, by their defence
    ' (DPOY) score, each with his season numbers; Next and Previous turn the pages to the last player.
    <Fact>
    Public Sub MetricsGuideRanksThePlayersWhoPlayedWithTheirNumbers()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.ManagerLeague()
                         TORMETIX.modGlobal.League.GameDate = 134
                         UiDriver.PlaySeasonStats()
                         oUI.Press(F.frmTopBar.butOffice)
                         oUI.WaitFor(Function() F.frmOffice.Visible)
                         oUI.Press(F.frmOffice.butMagazine)
                         oUI.Press(F.frmOffice.imgMag4)
                         oUI.WaitFor(Function() F.frmMetrics.Visible)
                         Dim M = F.frmMetrics
                         Dim League = TORMETIX.modGlobal.League
                         Dim iPlayed As Integer = Enumerable.Range(1, TORMETIX.modGlobal.PlayerList.Count).Count(Function(p) TORMETIX.modGlobal.PlayerList.Item(p).TeamID > 0 And TORMETIX.modGlobal.PlayerList.Item(p).TeamID <= League.NumTeams AndAlso TORMETIX.modGlobal.CurrentStatsList.Item(p).G > 0)
                         Dim fOffence As Func(Of TORMETIX.clsPlayer, Integer) = Function(p)
                                                                                     With TORMETIX.modGlobal.CurrentStatsList.Item(p.PlayerID)
                                                                                         Return .Points + .ORebs + .DRebs + .Assists + .Blocks + .Steals - .Turnovers - (.FGA - .FGM) - (.FTA - .FTM)
                                                                                     End With
                                                                                 End Function
                         Dim fShown As Func(Of Integer, TORMETIX.clsPlayer) = Function(r)
                                                                                  Dim sName As String = M.Controls("labPlayerName" & r).Text
                                                                                  Return Enumerable.Range(1, TORMETIX.modGlobal.PlayerList.Count).Select(Function(p) TORMETIX.modGlobal.PlayerList.Item(p)).Single(Function(p) sName.EndsWith(". " & p.GetFirstName & " " & p.GetLastName) And p.TeamID > 0 And p.TeamID <= League.NumTeams)
                                                                              End Function
                         For r As Integer = 1 To 5
                             Assert.StartsWith(r & ". ", M.Controls("labPlayerName" & r).Text)
                             Dim oLine = TORMETIX.modGlobal.CurrentStatsList.Item(fShown(r).PlayerID)
                             Assert.Equal("G 82   MPG " & Format(oLine.MPG, "0.0") & "   PPG " & Format(oLine.PPG, "0.0") & "   RPG " & Format(oLine.RPG, "0.0"), M.Controls("labStats" & r).Text.Substring(0, M.Controls("labStats" & r).Text.IndexOf("   APG")))
                             If r > 1 Then Assert.True(fOffence(fShown(r - 1)) >= fOffence(fShown(r)))
                         Next
                         Dim sFirst As String = M.Controls("labPlayerName1").Text
                         Assert.False(M.butPrevPlayer.Enabled)
                         oUI.Press(M.butNextPlayer)
                         Assert.StartsWith("6. ", M.Controls("labPlayerName1").Text)
                         oUI.Press(M.butPrevPlayer)
                         Assert.Equal(sFirst, M.Controls("labPlayerName1").Text)
                         Do While M.butNextPlayer.Enabled
                             oUI.Press(M.butNextPlayer)
                         Loop
                         Assert.StartsWith(iPlayed & ". ", M.Controls("labPlayerName" & ((iPlayed - 1) Mod 5 + 1)).Text)

                         oUI.Press(M.butDefense)
                         Assert.StartsWith("1. ", M.Controls("labPlayerName1").Text)
                         Assert.StartsWith("Defense", M.labTitle.Text)
                         Assert.False(M.butDefense.Visible)
                         oUI.Press(M.butClose)
                         Assert.False(M.Visible)
                     End Sub)
    End Sub

    ' The creation options: the New Roster source makes fictional players (new names, teams dealt
    ' anew) and a human manager added in step 3 becomes his team's GM and a user of the league; the
    ' post-draft start opens on day 107. Both leagues have every team's roster and staff.
    <Fact>
    Public Sub NewRosterWithAManagerAndPostDraftLeaguesHaveFullTeams()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.CreateLeague("30", True, False, "Pat Season", 3)
                         ' Players are dealt to teams at random and the expiring contracts then leave.
                         AssertTeamsFilled(30, 5)
                         Dim oGM = TORMETIX.modGlobal.NonPlayerList.Item(TORMETIX.modGlobal.TeamList.Item(3).GMID)
                         Assert.Equal("Pat Season", oGM.GetFirstName & " " & oGM.GetLastName)
                         Assert.True(oGM.IsHuman)
                         Assert.True(TORMETIX.modGlobal.TeamList.Item(3).HumanOwned)
                         Assert.Contains("Pat Season", Enumerable.Range(0, F.frmLoadLeague.cmbUsers.Items.Count).Select(Function(i) F.frmLoadLeague.cmbUsers.GetItemText(F.frmLoadLeague.cmbUsers.Items(i))))
                         ' Fictional players: few rostered players keep the name the roster file gives them.
                         Dim oSource As DAO.Database = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", False, True)
                         Dim oRS As DAO.Recordset = oSource.OpenRecordset("SELECT PlayerID, FirstName, LastName FROM Players_Pre")
                         Dim iSame As Integer = 0, iRostered As Integer = 0
                         Do Until oRS.EOF
                             With TORMETIX.modGlobal.PlayerList.Item(CShort(oRS.Fields("PlayerID").Value))
                                 If .TeamID > 0 And .TeamID <= 30 Then
                                     iRostered += 1
                                     If .GetFirstName = oRS.Fields("FirstName").Value And .GetLastName = oRS.Fields("LastName").Value Then iSame += 1
                                 End If
                             End With
                             oRS.MoveNext()
                         Loop
                         oRS.Close()
                         oSource.Close()
                         Assert.True(iSame * 10 < iRostered, iSame & " of " & iRostered & " kept their names")

                         oUI.CreateLeague("30", False, True)
                         AssertTeamsFilled(30)
                         Assert.Equal(107, CInt(TORMETIX.modGlobal.League.GameDate))
                     End Sub)
    End Sub

    ' The season's end checks a pro-league total against the pro league's own record book (set 1),
    ' whatever the conference of the player's team, and records it there.
    <Fact>
    Public Sub SeasonHighsOfAConference2PlayerGoToTheProLeaguesRecords()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim oTeam = Enumerable.Range(1, TORMETIX.modGlobal.League.NumTeams).Select(Function(t) TORMETIX.modGlobal.TeamList.Item(CShort(t))).First(Function(t) t.ConferenceID = 2)
                         Dim iPlayer As Short = oTeam.GetCurrentPlayers(1)
                         Dim oHighs As New Dictionary(Of String, Integer) From {{"FGA", 5000}, {"DoubleDoubles", 70}, {"TripleDoubles", 40}, {"Games", 200}}
                         With TORMETIX.modGlobal.CurrentStatsList.Item(iPlayer)
                             .FGA = oHighs("FGA")
                             .DoubleDoubles = oHighs("DoubleDoubles")
                             .TripleDoubles = oHighs("TripleDoubles")
                             .G = oHighs("Games")
                         End With
                         ' The development league's book (set 2) holds higher marks.
                         For Each sKey As String In oHighs.Keys
                             TORMETIX.modGlobal.LeagueSeasonRecordList.Item(2)(30).SetRecordValue(sKey, 100000)
                         Next
                         GetType(TORMETIX.CEndSeason).GetMethod("sbEndSeasonStats", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New TORMETIX.CEndSeason, Nothing)
                         For Each sKey As String In oHighs.Keys
                             Assert.True(oHighs(sKey) = TORMETIX.modGlobal.LeagueSeasonRecordList.Item(1)(1).GetRecordValue(sKey), sKey & " record " & TORMETIX.modGlobal.LeagueSeasonRecordList.Item(1)(1).GetRecordValue(sKey))
                         Next
                     End Sub)
    End Sub

    ' An owner who wants a top-three seed (win level 5) and sees his team miss the playoffs at a
    ' .050 win percentage holds the worst grievance against the GM, enough to fire him.
    <Fact>
    Public Sub OwnerFiresTheGMOfATeamFarFromItsTopSeedGoal()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeague()
                         oUI.LoadUser()
                         Dim oTeam = TORMETIX.modGlobal.TeamList.Item(2)
                         Dim oGM = TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GMID)
                         Assert.False(oGM.IsHuman)
                         oTeam.SetCoachID(0, 1)
                         oTeam.OwnerWin = 5
                         oTeam.OwnerSpend = 5
                         oTeam.OwnerPatience = 1
                         oTeam.TeamSalary = 0
                         oTeam.PlayoffSeed = 0
                         oTeam.WinPct = 50
                         oGM.FireRating = 3
                         GetType(TORMETIX.CEndSeason).GetMethod("Mgr_Coach_moves", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New TORMETIX.CEndSeason, Nothing)
                         Assert.Equal(0, CInt(oTeam.GMID))
                         Assert.Equal(0, CInt(oGM.TeamID))
                     End Sub)
    End Sub

    ' The all-star break's picks with no healthy rookie point guard on a pro team: the rookie game's
    ' point guard starter is the rookie point guard off the pro teams, as for the reserves.
    <Fact>
    Public Sub RookieGameStarterComesFromOffTheProTeamsWhenNoneFits()
        UiDriver.Run(Sub(oUI)
                         oUI.CreateLeague("30", False, True)
                         oUI.LoadUser()
                         UiDriver.PlaySeasonStats()
                         Dim League = TORMETIX.modGlobal.League
                         Dim oRookies = Enumerable.Range(1, TORMETIX.modGlobal.PlayerList.Count).Select(Function(p) TORMETIX.modGlobal.PlayerList.Item(p)).Where(Function(p) p.GetExperience(1) = 0 And p.Position = 1).ToList()
                         Assert.NotEmpty(oRookies)
                         For Each oRookie In oRookies
                             If oRookie.TeamID > 0 And oRookie.TeamID <= League.NumTeams Then oRookie.TimeInjured = 10
                         Next
                         ' One of them was let go and is healthy.
                         Dim oFree = oRookies(0)
                         oFree.TeamID = 0
                         oFree.TimeInjured = 0
                         For Each oRookie In oRookies
                             If oRookie.TeamID = 0 And oRookie IsNot oFree Then oRookie.TimeInjured = 10
                         Next
                         ' The long-distance field takes the players with 45 or more threes made.
                         For p As Short = 1 To TORMETIX.modGlobal.PlayerList.Count
                             TORMETIX.modGlobal.CurrentStatsList.Item(p).FG3PM = 50
                             TORMETIX.modGlobal.CurrentStatsList.Item(p).FG3PPct = 0.4
                         Next
                         League.GameDate = 241
                         Dim oSetup As New TORMETIX.CAllStarSetup
                         oSetup.Initialize()
                         Assert.Equal(oFree.PlayerID, TORMETIX.modGlobal.SummerTeamList.Item(35).GetCurrentPlayers(1))
                         Assert.True(oFree.RookieStarter)
                         Assert.Equal(1, UiDriver.CountWorkingRows("Awards", "Season = " & League.SeasonID & " AND AwardName = 'Rookie Game Starter' AND PlayerID = " & oFree.UniqueID))
                     End Sub)
    End Sub

End Class
