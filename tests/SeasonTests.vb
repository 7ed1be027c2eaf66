Option Strict Off
Option Explicit On

' The season's jobs from the start (demo): league creation's variants, staff, season preview,
' awards, almanac and off-season free agency.
Public Class SeasonTests

    ' Every team of the league has a roster, a GM and its four coaches.
    Private Shared Sub AssertTeamsFilled(ByVal iTeams As Integer)
        Dim League = TORMETIX.modGlobal.League
        Assert.Equal(iTeams, CInt(League.NumTeams))
        For t As Short = 1 To League.NumTeams
            Dim oTeam = TORMETIX.modGlobal.TeamList.Item(t)
            Dim iPlayers As Integer = UiDriver.RosterCount(t)
            Assert.True(iPlayers >= 8, oTeam.GetTeamName & " has " & iPlayers & " players")
            Assert.Equal(t, TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GMID).TeamID)
            For c As Short = 1 To 4
                Assert.True(oTeam.GetCoachID(c) > 0, oTeam.GetTeamName & " has no coach " & c)
                Assert.Equal(t, TORMETIX.modGlobal.NonPlayerList.Item(oTeam.GetCoachID(c)).TeamID)
            Next
        Next
    End Sub

    <Fact>
    Public Sub EveryOfferedSizeMakesALeagueWithFullTeams()
        UiDriver.Run(Sub(oUI)
                         For Each sSize As String In New String() {"30", "29", "27", "25", "23", "22", "16", "12"}
                             oUI.CreateLeague(sSize)
                             AssertTeamsFilled(CInt(sSize))
                         Next
                     End Sub)
    End Sub

    ' Firing the head coach empties his slot and frees him (no team, no contract) with a news story;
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
                         oUI.Press(F.frmStaff.butFire0)
                         Assert.True(F.frmStaff.fraFire.Visible)
                         oUI.Press(F.frmStaff.butFireOK)
                         Assert.Equal(0, CInt(oTeam.GetCoachID(1)))
                         Assert.Equal(0, CInt(oFired.TeamID))
                         Assert.Equal(0, CInt(oFired.ContractYears))
                         Assert.Equal(0, CInt(oFired.GetContractYear(1)))
                         Assert.Equal(iTransactions + 1, TORMETIX.modGlobal.TransactionList.Count)
                         Assert.Equal("", F.frmStaff.labName1.Text)
                         Assert.Equal(1, UiDriver.CountRows("MediaNews", "Title = '" & oTeam.GetTeamName & " axe " & oFired.GetLastName & "'"))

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

    ' With the head coach's slot empty, the 1st assistant is promoted into it; a coach demoted into
    ' an empty slot below leaves his own slot empty (or quits, by his attitude).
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
                     End Sub)
    End Sub

End Class
