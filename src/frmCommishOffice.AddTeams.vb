' Handles the button that adds one or two expansion teams to the league. It fills the next one or
' two TeamList slots from the form's text boxes and combos, adds any unknown city to CityList, and
' can move a human GM onto each new team. League.NumTeams is raised after each team so that the
' second team lands in the following slot. It then gives each new team a random owner drawn from
' name tables in setup\default.dat and shifts old draft ranks to make room. For a few fixed
' starting league sizes it renumbers OrigID and rebuilds conferences and divisions, then hands the
' new team IDs to the expansion draft form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmCommishOffice
	Inherits System.Windows.Forms.Form
	
	'Function used to Add Teams to League.  Code is an absolute mess, however,
	'there is literally a truckload of unique factors to take into consideration, so there
	'are no shortcuts that would really work.
    Private Sub butAddTeams_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAddTeams.Click
        Dim n As Short
        ' NewID is indexed by TeamList slot from 1 to 32. The realignment branches that use a
        ' lookup table collect each team's new OrigID here before copying it back; slot 0 is never
        ' used.
        Dim NewID(32) As Short
        Dim x19, x18, z, c, junk, Randomize, a As Short
        Dim nFirst, nLast As Integer
        Dim n1, n2, MyCount As Short
        Dim MainLeague As DAO.Database
        Dim Search2 As DAO.Recordset
        Dim First, Last As String
        Dim Brand As clsTeam
        Dim City As clsCity
        Dim CityNew As Boolean

        City = New clsCity
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' n keeps the team count from before anything is added, and the realignment at the end
        ' picks its branch from it. n1 is the first slot the new teams occupy and is where the
        ' owner loop starts.
        n = League.NumTeams
        n1 = CType(League.NumTeams + 1, Short)
        n2 = 0
        ' MyCount ends as the first new team's TeamID and n2 as the second's, or 0 when only one
        ' team is added. Both are passed to the expansion draft.
        MyCount = 0

        ' x18 bounds the team slots scanned when a human GM is taken away from an old team: 48
        ' when foreign teams are ignored, 120 otherwise.
        If League.IgnoreForeign = True Then
            x18 = 48
        Else
            x18 = 120
        End If

        ' The new team is written into the TeamList entry just past the current team count, so
        ' that slot must already exist in the list.
        Brand = TeamList.Item(League.NumTeams + 1)
        'First Team

        CityNew = False

        ' Searches for a city with the same name. Setting c to the count makes the current pass
        ' the last, so the search stops at the first match. CityNew ends True when the name is
        ' already known.
        For c = 1 To CityList.Count()
            If CityList.Item(c).GetCityName = txtCityName1.Text Then
                CityNew = True
                c = CityList.Count()
            End If
        Next

        ' A clsCity is created only for a name that is not yet known, numbered one past the
        ' current count. Val turns non-numeric population text into 0 instead of throwing.
        If CityNew = False Then
            City = New clsCity
            City.CityID = CType(CityList.Count() + 1, Short)
            City.CityPop = CInt(Val(txtCityPop1.Text))
            City.SetCityName((txtCityName1.Text))
            CityList.Add(City)
        End If

        ' junk holds how many teams have been added so far, 1 here and 2 after the second team. It
        ' later decides how far the old teams' draft ranks move.
        junk = 1
        MyCount = Brand.TeamID
        Brand.AffilID = CType(cmbAffiliate1.SelectedValue, Short)
        Brand.AltNoColor = CInt("16777215")
        Brand.AvgAttend = 0
        Brand.AwayLosses = 0
        Brand.AwayNoColor = CInt("16777215")
        Brand.AwayWins = 0
        ' CInt and CType on text throw InvalidCastException when a box holds non-numeric text.
        ' Every numeric box for this team must therefore be filled before the click.
        Brand.Capacity = CInt(txtCapacity1.Text)
        Brand.CapStatus = 0
        Brand.Cash = 0
        Brand.CityID = CType(txtCityID1.Text, Short)
        Brand.ConfLosses = 0
        Brand.ConfWins = 0
        Brand.Country = 1
        Brand.DivLosses = 0
        Brand.DivWins = 0
        ' The first new team takes draft rank 4. Old teams ranked above 3 are later pushed up by
        ' junk, so none of them stays on 4, or on 5 when a second team takes it.
        Brand.DraftRank = 4
        Brand.EuroComp = 0
        Brand.EuroGroup = CStr(0)
        Brand.ExecutiveSeats = CType(txtSuites1.Text, Short)
        Brand.GamesPlayed = 0
        Brand.HomeLosses = 0
        Brand.HomeNoColor = CInt(txtPrimeColor1.Text)
        Brand.HomeWins = 0
        Brand.Losses = 0
        Brand.NumInactive = 0
        Brand.NumPlayers = 0
        Brand.OfferedLowException = CBool(0)
        Brand.OfferedMidException = CBool(0)
        Brand.Overall = 0
        Brand.PlanSpend = 2
        Brand.PlanWin = 0
        Brand.PlayoffLosses = 0
        Brand.PlayoffSeed = 0
        Brand.PlayoffWins = 0
        Brand.PrimeColor = CInt(txtPrimeColor1.Text)
        Brand.SecondColor = CInt(txtSecondColor1.Text)
        Brand.SetAltJerseyPath((txtAltJersey1.Text))
        Brand.SetArena((txtArena1.Text))
        Brand.SetAwayJerseyPath((txtAwayJersey1.Text))
        ' The banner path is the lowercased city name plus ".jpg", so "Seattle" becomes
        ' "seattle.jpg". The retired jersey path below uses the same name with no extension.
        Brand.SetBannerPath(VB.LCase(txtCityName1.Text) & ".jpg")
        Brand.SetCityName((txtCityName1.Text))

        ' Per-slot arrays on the team are indexed from 1. Each loop here clears every slot the
        ' setter accepts for coaches, roster, depth chart, playbook, substitutions, targets and
        ' training.
        For a = 1 To 4
            Brand.SetCoachID(CInt(0), a)
            Brand.SetCoachOffering(CInt(0), a)
            Brand.SetCoachOfferSalary(CInt(0), a)
            Brand.SetCoachOfferYears(CInt(0), a)
        Next

        Brand.SetCourtPath((txtCourt1.Text))

        For a = 1 To 20
            Brand.SetCurrentPlayers(CInt(0), a)
        Next

        ' The first two cut-salary slots get 34% and 25% of the cap, truncated by Int. With a cap
        ' of 40,000,000 they hold 13,600,000 and 10,000,000, and TotalCutSalary below becomes
        ' 23,600,000.
        Brand.SetCutSalary(CInt(VB.Int(League.SalaryCap * 0.34)), 1)
        Brand.SetCutSalary(CInt(VB.Int(League.SalaryCap * 0.25)), 2)

        For a = 3 To 7
            Brand.SetCutSalary(CInt(0), a)
        Next

        For a = 1 To 15
            Brand.SetDepthChart(CInt(0), a)
        Next

        For a = 1 To 6
            ' Each of the six draft pick slots is set to League.NumTeams + 1. Because NumTeams has
            ' not yet been raised for this team, that value equals the slot the team occupies.
            Brand.SetDraftPicks(CType(League.NumTeams + 1, Short), a)
        Next

        Brand.SetHomeJerseyPath((txtHomeJersey1.Text))
        Brand.SetJerseyFont("arial")
        Brand.SetLogoPath((txtLogo1.Text))

        For a = 1 To 10
            Brand.SetPlaybook(CInt(0), a)
        Next

        Brand.SetRetiredJerseyPath(VB.LCase(txtCityName1.Text))

        For z = 1 To 5

            For c = 1 To 26

                Brand.SetSubMatrix(CInt(0), z, c)
            Next
        Next

        For a = 1 To 50
            Brand.SetTargets(CInt(0), a)
        Next

        For z = 1 To 5
            Brand.SetTC_Pos_Def(CInt(0), z)
            Brand.SetTC_Pos_Hdl(CInt(0), z)
            Brand.SetTC_Pos_Off(CInt(0), z)
            Brand.SetTC_Pos_Pass(CInt(0), z)
            Brand.SetTC_Pos_Reb(CInt(0), z)
        Next

        Brand.SetTeamAbbrev((txtAbbrev1.Text))
        Brand.SetTeamName((txtTeamName1.Text))

        ' The head-to-head win and loss tables run to 120 entries, matching the larger bound used
        ' for x18.
        For z = 1 To 120
            Brand.SetvsTeamL(CInt(0), z)
            Brand.SetvsTeamW(CInt(0), z)
        Next

        Brand.StillInPlayoffs = CBool(0)
        Brand.TC_Team_DefSet = 0
        Brand.TC_Team_Film = 0
        Brand.TC_Team_OffSet = 0
        Brand.TC_Team_Running = 0
        Brand.TC_Team_Scrimmage = 0
        Brand.TC_Team_Strategy = 0
        Brand.TeamChampionships = 0
        Brand.TeamFansPct = 65
        Brand.TeamLosses = 0
        Brand.TeamPlayoffs = 0
        ' TeamSalary starts equal to the first cut-salary slot, while TotalCutSalary adds the
        ' first two slots set above.
        Brand.TeamSalary = Brand.GetCutSalary(CInt(1))
        Brand.TeamWins = 0
        Brand.TotalAttend = 0
        Brand.TotalCutSalary = CInt(Brand.GetCutSalary(CInt(1)) + Brand.GetCutSalary(CInt(2)))
        Brand.UseCoachSetting = CBool(1)
        Brand.UsedLowException = CBool(0)
        Brand.UsedMidException = CBool(0)
        Brand.WinPct = 0
        Brand.Wins = 0
        Brand.YearBuilt = CType(txtYearBuilt1.Text, Short)
        Brand.YearsOwned = 0

        'Start GM Assignment
        If cmbTeam1GM.SelectedValue = CInt(0) Then
            ' A combo value of 0 means no GM was chosen, so the team is left without a human
            ' owner.
            Brand.GMID = CInt(0)
            Brand.HumanOwned = False
        Else
            ' Any old team already run by the chosen GM loses that GM and its human ownership.
            ' Setting c to x18 ends the scan at the first match.
            For c = 1 To x18
                If TeamList.Item(c).GMID = cmbTeam1GM.SelectedValue Then
                    TeamList.Item(c).GMID = CInt(0)
                    TeamList.Item(c).HumanOwned = False
                    c = x18
                End If
            Next

            ' The chosen GM's NonPlayerList entry, keyed by the combo value, is pointed at the new
            ' team with its fire rating reset and marked as a GM.
            Brand.GMID = CType(cmbTeam1GM.SelectedValue, Short)
            Brand.HumanOwned = True
            NonPlayerList.Item(cmbTeam1GM.SelectedValue).TeamID = Brand.TeamID
            NonPlayerList.Item(cmbTeam1GM.SelectedValue).FireRating = 0
            NonPlayerList.Item(cmbTeam1GM.SelectedValue).IsGM = True
        End If

        ' *** End GM Assignment ***
        Brand = Nothing
        ' NumTeams must be raised before the second team is built, because its slot and its draft
        ' pick value are both computed from NumTeams + 1.
        League.NumTeams = CType(League.NumTeams + 1, Short)

        'Second Team

        If butOtherTeam.Enabled = True Then
            Brand = TeamList.Item(CInt(League.NumTeams + 1))
            CityNew = False

            For c = 1 To CityList.Count()
                If CityList.Item(c).GetCityName = txtCityName2.Text Then
                    CityNew = True
                    c = CityList.Count()
                End If
            Next

            If CityNew = False Then
                City = New clsCity
                City.CityID = CType(CityList.Count() + 1, Short)
                City.CityPop = CInt(Val(txtCityPop2.Text))
                City.SetCityName(CStr(txtCityName2.Text))
                CityList.Add(City)
            End If

            ' Marks that two teams are now added, so old ranks above 3 move up by 2 and leave 4
            ' and 5 for the new teams.
            junk = 2
            n2 = Brand.TeamID
            Brand.AffilID = CType(cmbAffiliate2.SelectedValue, Short)
            Brand.AltNoColor = CInt("16777215")
            Brand.AvgAttend = 0
            Brand.AwayLosses = 0
            Brand.AwayNoColor = CInt("16777215")
            Brand.AwayWins = 0
            Brand.Capacity = CInt(txtCapacity2.Text)
            Brand.CapStatus = 0
            Brand.Cash = 0
            Brand.CityID = CType(txtCityID2.Text, Short)
            Brand.ConfLosses = 0
            Brand.ConfWins = 0
            Brand.Country = 1
            Brand.DivLosses = 0
            Brand.DivWins = 0
            ' The second new team takes draft rank 5, directly after the first.
            Brand.DraftRank = 5
            Brand.EuroComp = 0
            Brand.EuroGroup = CStr(0)
            Brand.ExecutiveSeats = CType(txtSuites2.Text, Short)
            Brand.GamesPlayed = 0
            Brand.HomeLosses = 0
            Brand.HomeNoColor = CInt(txtPrimeColor2.Text)
            Brand.HomeWins = 0
            Brand.Losses = 0
            Brand.NumInactive = 0
            Brand.NumPlayers = 0
            Brand.OfferedLowException = CBool(0)
            Brand.OfferedMidException = CBool(0)
            Brand.Overall = 0
            Brand.PlanSpend = 2
            Brand.PlanWin = 0
            Brand.PlayoffLosses = 0
            Brand.PlayoffSeed = 0
            Brand.PlayoffWins = 0
            Brand.PrimeColor = CInt(txtPrimeColor2.Text)
            Brand.SecondColor = CInt(txtSecondColor2.Text)
            Brand.SetAltJerseyPath((txtAltJersey2.Text))
            Brand.SetArena((txtArena2.Text))
            Brand.SetAwayJerseyPath((txtAwayJersey2.Text))
            Brand.SetBannerPath(VB.LCase(txtCityName2.Text) & ".jpg")
            Brand.SetCityName((txtCityName2.Text))

            For a = 1 To 4
                Brand.SetCoachID(CInt(0), a)
                Brand.SetCoachOffering(CInt(0), a)
                Brand.SetCoachOfferSalary(CInt(0), a)
                Brand.SetCoachOfferYears(CInt(0), a)
            Next

            Brand.SetCourtPath((txtCourt2.Text))

            For a = 1 To 20
                Brand.SetCurrentPlayers(CInt(0), a)
            Next

            Brand.SetCutSalary(CInt(VB.Int(League.SalaryCap * 0.34)), 1)
            Brand.SetCutSalary(CInt(VB.Int(League.SalaryCap * 0.25)), 2)

            For a = 3 To 7
                Brand.SetCutSalary(CInt(0), a)
            Next

            For a = 1 To 15
                Brand.SetDepthChart(CInt(0), a)
            Next

            For a = 1 To 6
                Brand.SetDraftPicks(CType(League.NumTeams + 1, Short), a)
            Next

            Brand.SetHomeJerseyPath((txtHomeJersey2.Text))
            Brand.SetJerseyFont("arial")
            Brand.SetLogoPath((txtLogo2.Text))

            For a = 1 To 10
                Brand.SetPlaybook(CInt(0), a)
            Next

            Brand.SetRetiredJerseyPath(VB.LCase(txtCityName2.Text))

            For z = 1 To 5

                For c = 1 To 26
                    Brand.SetSubMatrix(CInt(0), z, c)
                Next
            Next

            For a = 1 To 50
                Brand.SetTargets(CInt(0), a)
            Next

            For z = 1 To 5
                Brand.SetTC_Pos_Def(CInt(0), z)
                Brand.SetTC_Pos_Hdl(CInt(0), z)
                Brand.SetTC_Pos_Off(CInt(0), z)
                Brand.SetTC_Pos_Pass(CInt(0), z)
                Brand.SetTC_Pos_Reb(CInt(0), z)
            Next

            Brand.SetTeamAbbrev((txtAbbrev2.Text))
            Brand.SetTeamName((txtTeamName2.Text))

            For z = 1 To 120
                Brand.SetvsTeamL(CInt(0), z)
                Brand.SetvsTeamW(CInt(0), z)
            Next

            Brand.StillInPlayoffs = CBool(0)
            Brand.TC_Team_DefSet = 0
            Brand.TC_Team_Film = 0
            Brand.TC_Team_OffSet = 0
            Brand.TC_Team_Running = 0
            Brand.TC_Team_Scrimmage = 0
            Brand.TC_Team_Strategy = 0
            Brand.TeamChampionships = 0
            Brand.TeamFansPct = 65
            Brand.TeamLosses = 0
            Brand.TeamPlayoffs = 0
            Brand.TeamSalary = Brand.GetCutSalary(CInt(1))
            Brand.TeamWins = 0
            Brand.TotalAttend = 0
            Brand.TotalCutSalary = CInt(Brand.GetCutSalary(CInt(1)) + Brand.GetCutSalary(CInt(2)))
            Brand.UseCoachSetting = CBool(1)
            Brand.UsedLowException = CBool(0)
            Brand.UsedMidException = CBool(0)
            Brand.WinPct = 0
            Brand.Wins = 0
            Brand.YearBuilt = CType(txtYearBuilt2.Text, Short)
            Brand.YearsOwned = 0

            ' Same GM rules as for the first team: 0 leaves the team without a human owner, and
            ' any other value moves that GM off its old team first.
            If cmbTeam2GM.SelectedValue = CInt(0) Then
                Brand.GMID = CInt(0)
                Brand.HumanOwned = False
            Else
                For c = 1 To x18
                    If TeamList.Item(c).GMID = cmbTeam2GM.SelectedValue Then
                        TeamList.Item(c).GMID = CInt(0)
                        TeamList.Item(c).HumanOwned = False
                        c = x18
                    End If
                Next
                Brand.GMID = CType(cmbTeam2GM.SelectedValue, Short)
                Brand.HumanOwned = True
                NonPlayerList.Item(cmbTeam2GM.SelectedValue).TeamID = Brand.TeamID
                NonPlayerList.Item(cmbTeam2GM.SelectedValue).FireRating = 0
                NonPlayerList.Item(cmbTeam2GM.SelectedValue).IsGM = True
            End If
            ' ^^^^--- Second Team Set up Completed ---^^^^
            Brand = Nothing
            League.NumTeams = CType(League.NumTeams + 1, Short)
        End If

        ' Runs once for each slot filled above, from n1 to the raised NumTeams, giving each new
        ' team a random owner name, photo file and three owner traits.
        For x19 = n1 To League.NumTeams
            ' The name database is opened and closed on every pass, and each recordset is closed
            ' and its COM object released before the next one is opened.
            MainLeague = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
            Search2 = MainLeague.OpenRecordset("USFirstName")
            nFirst = Search2.RecordCount
            Search2.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Search2)
            ' Rnd lies in [0, 1), so Int(count * Rnd) + 1 falls in 1 to count. With 500 first
            ' names it picks an Id from 1 to 500. The pick relies on Id values running from 1 to
            ' RecordCount.
            Randomize = CType(Int((nFirst * Rnd()) + 1), Short)
            Search2 = MainLeague.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & Randomize)
            First = Search2.Fields("FirstName").Value
            Search2.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Search2)
            Search2 = MainLeague.OpenRecordset("USLastName")
            nLast = Search2.RecordCount
            Search2.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Search2)
            Randomize = CType(Int((nLast * Rnd()) + 1), Short)
            Search2 = MainLeague.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & Randomize)
            Last = Search2.Fields("LastName").Value
            Search2.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(Search2)
            MainLeague.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(MainLeague)

            ' The photo file joins the lowercased first and last names with no separator, so "John
            ' Smith" becomes "johnsmith.jpg".
            TeamList.Item(x19).SetOwnerName(First & " " & Last)
            TeamList.Item(x19).SetOwnerPhoto(VB.LCase(First) & VB.LCase(Last) & ".jpg")
            ' CType rounds rather than truncates, so this yields 1 to 101. The bands give about
            ' 10% for 1, 20% for 2, 40% for 3, 20% for 4 and 10% for 5. For example, Rnd 0.5 gives
            ' 51 and a value of 3.
            Randomize = CType(Rnd() * 100 + 1, Short)

            If Randomize <= 10 Then
                TeamList.Item(x19).OwnerSpend = 1
            ElseIf Randomize > 10 And Randomize <= 30 Then
                TeamList.Item(x19).OwnerSpend = 2
            ElseIf Randomize > 30 And Randomize <= 70 Then
                TeamList.Item(x19).OwnerSpend = 3
            ElseIf Randomize > 70 And Randomize <= 90 Then
                TeamList.Item(x19).OwnerSpend = 4
            Else : TeamList.Item(x19).OwnerSpend = 5
            End If

            ' Owner win focus uses the same 1 to 101 draw and the same five bands as spending.
            Randomize = CType(Rnd() * 100 + 1, Short)

            If Randomize <= 10 Then
                TeamList.Item(x19).OwnerWin = 1
            ElseIf Randomize > 10 And Randomize <= 30 Then
                TeamList.Item(x19).OwnerWin = 2
            ElseIf Randomize > 30 And Randomize <= 70 Then
                TeamList.Item(x19).OwnerWin = 3
            ElseIf Randomize > 70 And Randomize <= 90 Then
                TeamList.Item(x19).OwnerWin = 4
            Else : TeamList.Item(x19).OwnerWin = 5
            End If

            ' Owner patience uses the same 1 to 101 draw and the same five bands again.
            Randomize = CType(Rnd() * 100 + 1, Short)

            If Randomize <= 10 Then
                TeamList.Item(x19).OwnerPatience = 1
            ElseIf Randomize > 10 And Randomize <= 30 Then
                TeamList.Item(x19).OwnerPatience = 2
            ElseIf Randomize > 30 And Randomize <= 70 Then
                TeamList.Item(x19).OwnerPatience = 3
            ElseIf Randomize > 70 And Randomize <= 90 Then
                TeamList.Item(x19).OwnerPatience = 4
            Else : TeamList.Item(x19).OwnerPatience = 5
            End If
        Next

        ' Only old teams are visited, since the new teams sit in the last junk slots. With two
        ' teams added, an old rank of 4 becomes 6, while ranks 1 to 3 stay as they are.
        For x19 = 1 To League.NumTeams - junk
            If TeamList.Item(x19).DraftRank > 3 Then TeamList.Item(x19).DraftRank = CType(TeamList.Item(x19).DraftRank + junk, Short)
        Next

        ' Clears every slot that the realignment branches may read, so slots not filled by a table
        ' stay 0.
        For c = 1 To 32
            NewID(c) = 0
        Next c

        'Start creation of new Division Alignments
        If n = 22 Then
            ' Starting from 22 teams, the team in the last slot gets OrigID 12 and a fixed set of
            ' old slots are renumbered. Slots 17 to 22 each move up by one. Old slots not listed
            ' keep their OrigID.
            TeamList.Item(League.NumTeams).OrigID = 12
            TeamList.Item(7).OrigID = 8
            TeamList.Item(8).OrigID = 9
            TeamList.Item(9).OrigID = 14
            TeamList.Item(11).OrigID = 16
            TeamList.Item(12).OrigID = 7
            TeamList.Item(14).OrigID = 11
            TeamList.Item(16).OrigID = 17

            For a = 17 To 22
                TeamList.Item(a).OrigID = CType(a + 1, Short)
            Next

            ' OrigID bands decide placement: up to 5 goes to conference 1 division 1, up to 11 to
            ' division 2, up to 17 to conference 2 division 3, and up to 23 to division 4.
            For a = 1 To League.NumTeams
                With TeamList.Item(a)
                    If .OrigID <= 5 Then
                        .ConferenceID = 1
                        .DivisionID = 1
                    ElseIf .OrigID <= 11 Then
                        .ConferenceID = 1
                        .DivisionID = 2
                    ElseIf .OrigID <= 17 Then
                        .ConferenceID = 2
                        .DivisionID = 3
                    ElseIf .OrigID <= 23 Then
                        .ConferenceID = 2
                        .DivisionID = 4
                    End If
                End With
            Next

        ElseIf n = 23 Then
            ' Starting from 23 teams, old OrigIDs from 3 to 14 move up by 1 and those of 15 or
            ' more move up by 2. For example, 14 becomes 15 and 15 becomes 17, which leaves 3 and
            ' 16 free.
            For c = 1 To League.NumTeams - 2
                If TeamList.Item(c).OrigID > 2 Then
                    If TeamList.Item(c).OrigID >= 15 Then
                        TeamList.Item(c).OrigID = CType(TeamList.Item(c).OrigID + 2, Short)
                    Else
                        TeamList.Item(c).OrigID = CType(TeamList.Item(c).OrigID + 1, Short)
                    End If
                End If
            Next
            ' The two newest slots take the numbers freed by the shift, 3 and 16.
            TeamList.Item(League.NumTeams - 1).OrigID = 3
            TeamList.Item(League.NumTeams).OrigID = 16

            ' Bands for 25 teams: up to 6, up to 12, up to 19 and up to 25, two divisions per
            ' conference.
            For a = 1 To League.NumTeams
                With TeamList.Item(a)
                    If .OrigID <= 6 Then
                        .ConferenceID = 1
                        .DivisionID = 1
                    ElseIf .OrigID <= 12 Then
                        .ConferenceID = 1
                        .DivisionID = 2
                    ElseIf .OrigID <= 19 Then
                        .ConferenceID = 2
                        .DivisionID = 3
                    ElseIf .OrigID <= 25 Then
                        .ConferenceID = 2
                        .DivisionID = 4
                    End If
                End With
            Next

        ElseIf n = 25 Then

            ' Starting from 25 teams, old teams are remapped through a fixed table into NewID. For
            ' example, OrigID 3 becomes 14 and 16 becomes 2. Numbers 5 and 18 stay unused for the
            ' new teams.
            For c = 1 To League.NumTeams - 2
                With TeamList.Item(c)
                    If .OrigID = 1 Then
                        NewID(c) = 1
                    ElseIf .OrigID = 2 Then
                        NewID(c) = 3
                    ElseIf .OrigID = 3 Then
                        NewID(c) = 14
                    ElseIf .OrigID = 4 Then
                        NewID(c) = 4
                    ElseIf .OrigID >= 5 And .OrigID <= 12 Then
                        NewID(c) = CType(.OrigID + 1, Short)
                    ElseIf .OrigID >= 13 And .OrigID <= 15 Then
                        NewID(c) = CType(.OrigID + 2, Short)
                    ElseIf .OrigID = 16 Then
                        NewID(c) = 2
                    ElseIf .OrigID = 17 Then
                        NewID(c) = 26
                    ElseIf .OrigID >= 18 And .OrigID <= 24 Then
                        NewID(c) = CType(.OrigID + 1, Short)
                    ElseIf .OrigID = 25 Then
                        NewID(c) = 27
                    End If
                End With
            Next

            NewID(League.NumTeams - 1) = 5
            NewID(League.NumTeams) = 18

            ' The table results are copied into OrigID for every slot, including the two new ones
            ' set just above.
            For c = 1 To League.NumTeams
                TeamList.Item(c).OrigID = NewID(c)
            Next

            ' Bands for 27 teams: up to 7, up to 14, up to 20 and up to 27.
            For a = 1 To League.NumTeams
                With TeamList.Item(a)
                    If .OrigID <= 7 Then
                        .ConferenceID = 1
                        .DivisionID = 1
                    ElseIf .OrigID <= 14 Then
                        .ConferenceID = 1
                        .DivisionID = 2
                    ElseIf .OrigID <= 20 Then
                        .ConferenceID = 2
                        .DivisionID = 3
                    ElseIf .OrigID <= 27 Then
                        .ConferenceID = 2
                        .DivisionID = 4
                    End If
                End With
            Next

        ElseIf n = 27 Then

            ' Starting from 27 teams, only OrigIDs above 14 move. Values 15 to 17 go up by 1 and
            ' 18 or more go up by 2, so 17 becomes 18 and 18 becomes 20, which frees 15 and 19.
            For c = 1 To League.NumTeams - 2
                If TeamList.Item(c).OrigID > 14 Then
                    If TeamList.Item(c).OrigID >= 18 Then
                        TeamList.Item(c).OrigID = CType(TeamList.Item(c).OrigID + 2, Short)
                    Else
                        TeamList.Item(c).OrigID = CType(TeamList.Item(c).OrigID + 1, Short)
                    End If
                End If
            Next
            ' The two newest slots fill the freed numbers 15 and 19.
            TeamList.Item(League.NumTeams - 1).OrigID = 15
            TeamList.Item(League.NumTeams).OrigID = 19

            ' Bands for 29 teams: up to 7, up to 15, up to 22 and up to 29.
            For a = 1 To League.NumTeams
                With TeamList.Item(a)
                    If .OrigID <= 7 Then
                        .ConferenceID = 1
                        .DivisionID = 1
                    ElseIf .OrigID <= 15 Then
                        .ConferenceID = 1
                        .DivisionID = 2
                    ElseIf .OrigID <= 22 Then
                        .ConferenceID = 2
                        .DivisionID = 3
                    ElseIf .OrigID <= 29 Then
                        .ConferenceID = 2
                        .DivisionID = 4
                    End If
                End With
            Next
        ElseIf n = 29 Then
            ' 29 teams
            With League
                ' Starting from 29 teams, the league moves to six named divisions. The two unused
                ' division slots are labelled "n/a".
                .SetDivName("Atlantic", 1)
                .SetDivName("Central", 2)
                .SetDivName("Southeast", 3)
                .SetDivName("Southwest", 4)
                .SetDivName("Northwest", 5)
                .SetDivName("Pacific", 6)
                .SetDivName("n/a", 7)
                .SetDivName("n/a", 8)
            End With

            ' The loop stops one slot short of the end, so only the last slot is treated as new.
            ' Every old OrigID from 1 to 29 is remapped through the table.
            For c = 1 To League.NumTeams - 1
                With TeamList.Item(c)
                    If .OrigID = 1 Then
                        NewID(c) = 1
                    ElseIf .OrigID = 2 Then
                        NewID(c) = 13
                    ElseIf .OrigID = 3 Then
                        NewID(c) = 2
                    ElseIf .OrigID = 4 Then
                        NewID(c) = 3
                    ElseIf .OrigID = 5 Then
                        NewID(c) = 14
                    ElseIf .OrigID = 6 Then
                        NewID(c) = 4
                    ElseIf .OrigID = 7 Then
                        NewID(c) = 15
                    ElseIf .OrigID = 8 Then
                        NewID(c) = 11
                    ElseIf .OrigID = 9 Then
                        NewID(c) = 6
                    ElseIf .OrigID = 10 Then
                        NewID(c) = 7
                    ElseIf .OrigID = 11 Then
                        NewID(c) = 8
                    ElseIf .OrigID = 12 Then
                        NewID(c) = 9
                    ElseIf .OrigID = 13 Then
                        NewID(c) = 10
                    ElseIf .OrigID = 14 Then
                        NewID(c) = 19
                    ElseIf .OrigID = 15 Then
                        NewID(c) = 5
                    ElseIf .OrigID = 16 Then
                        NewID(c) = 16
                    ElseIf .OrigID = 17 Then
                        NewID(c) = 21
                    ElseIf .OrigID = 18 Then
                        NewID(c) = 17
                    ElseIf .OrigID = 19 Then
                        NewID(c) = 18
                    ElseIf .OrigID = 20 Then
                        NewID(c) = 22
                    ElseIf .OrigID = 21 Then
                        NewID(c) = 20
                    ElseIf .OrigID = 22 Then
                        NewID(c) = 25
                    ElseIf .OrigID = 23 Then
                        NewID(c) = 27
                    ElseIf .OrigID = 24 Then
                        NewID(c) = 28
                    ElseIf .OrigID = 25 Then
                        NewID(c) = 26
                    ElseIf .OrigID = 26 Then
                        NewID(c) = 29
                    ElseIf .OrigID = 27 Then
                        NewID(c) = 23
                    ElseIf .OrigID = 28 Then
                        NewID(c) = 30
                    ElseIf .OrigID = 29 Then
                        NewID(c) = 24
                    End If
                End With
            Next
            ' The newest slot takes 12, the one number the table leaves unused.
            NewID(League.NumTeams) = 12

            For c = 1 To League.NumTeams
                TeamList.Item(c).OrigID = NewID(c)
            Next

            ' Six bands of five: 1 to 15 fill divisions 1 to 3 of conference 1, and 16 to 30 fill
            ' divisions 4 to 6 of conference 2.
            For a = 1 To League.NumTeams
                With TeamList.Item(a)
                    If .OrigID <= 5 Then
                        .ConferenceID = 1
                        .DivisionID = 1
                    ElseIf .OrigID <= 10 Then
                        .ConferenceID = 1
                        .DivisionID = 2
                    ElseIf .OrigID <= 15 Then
                        .ConferenceID = 1
                        .DivisionID = 3
                    ElseIf .OrigID <= 20 Then
                        .ConferenceID = 2
                        .DivisionID = 4
                    ElseIf .OrigID <= 25 Then
                        .ConferenceID = 2
                        .DivisionID = 5
                    ElseIf .OrigID <= 30 Then
                        .ConferenceID = 2
                        .DivisionID = 6
                    End If
                End With
            Next

            ' The division count is raised to match the six bands just assigned.
            League.NumDivisions = 6

        ElseIf n = 30 Then
            With League
                ' Starting from 30 teams, all eight division slots get names, four per conference.
                .SetDivName("Northeast", 1)
                .SetDivName("Central", 2)
                .SetDivName("Southeast", 3)
                .SetDivName("Atlantic", 4)
                .SetDivName("Southern", 5)
                .SetDivName("Northwest", 6)
                .SetDivName("Southwest", 7)
                .SetDivName("Pacific", 8)
            End With

            ' Old OrigIDs up to 4 keep their value, and the rest go through the table. Numbers 24
            ' and 26 stay free for the two new teams.
            For c = 1 To League.NumTeams - 1
                With TeamList.Item(c)
                    If .OrigID <= 4 Then
                        NewID(c) = .OrigID
                    ElseIf .OrigID = 5 Then
                        NewID(c) = 8
                    ElseIf .OrigID = 6 Then
                        NewID(c) = 5
                    ElseIf .OrigID = 7 Then
                        NewID(c) = 6
                    ElseIf .OrigID = 8 Then
                        NewID(c) = 7
                    ElseIf .OrigID = 9 Then
                        NewID(c) = 10
                    ElseIf .OrigID = 10 Then
                        NewID(c) = 21
                    ElseIf .OrigID = 11 Then
                        NewID(c) = 9
                    ElseIf .OrigID = 12 Then
                        NewID(c) = 13
                    ElseIf .OrigID = 13 Then
                        NewID(c) = 14
                    ElseIf .OrigID = 14 Then
                        NewID(c) = 15
                    ElseIf .OrigID = 15 Then
                        NewID(c) = 16
                    ElseIf .OrigID = 16 Then
                        NewID(c) = 17
                    ElseIf .OrigID = 17 Then
                        NewID(c) = 18
                    ElseIf .OrigID = 18 Then
                        NewID(c) = 11
                    ElseIf .OrigID = 19 Then
                        NewID(c) = 12
                    ElseIf .OrigID = 20 Then
                        NewID(c) = 20
                    ElseIf .OrigID = 21 Then
                        NewID(c) = 25
                    ElseIf .OrigID = 22 Then
                        NewID(c) = 22
                    ElseIf .OrigID = 23 Then
                        NewID(c) = 23
                    ElseIf .OrigID = 24 Then
                        NewID(c) = 19
                    ElseIf .OrigID = 25 Then
                        NewID(c) = 28
                    ElseIf .OrigID = 26 Then
                        NewID(c) = 29
                    ElseIf .OrigID = 27 Then
                        NewID(c) = 30
                    ElseIf .OrigID = 28 Then
                        NewID(c) = 31
                    ElseIf .OrigID = 29 Then
                        NewID(c) = 27
                    ElseIf .OrigID = 30 Then
                        NewID(c) = 32
                    End If
                End With
            Next
            ' The newest two slots take 24 and 26, giving 32 distinct values that match the size
            ' of NewID.
            NewID(League.NumTeams - 1) = 24
            NewID(League.NumTeams) = 26

            For c = 1 To League.NumTeams
                TeamList.Item(c).OrigID = NewID(c)
            Next

            ' Eight bands of four: 1 to 16 fill divisions 1 to 4 of conference 1, and 17 to 32
            ' fill divisions 5 to 8 of conference 2.
            For c = 1 To League.NumTeams
                With TeamList.Item(c)
                    If .OrigID <= 4 Then
                        .ConferenceID = 1
                        .DivisionID = 1
                    ElseIf .OrigID <= 8 Then
                        .ConferenceID = 1
                        .DivisionID = 2
                    ElseIf .OrigID <= 12 Then
                        .ConferenceID = 1
                        .DivisionID = 3
                    ElseIf .OrigID <= 16 Then
                        .ConferenceID = 1
                        .DivisionID = 4
                    ElseIf .OrigID <= 20 Then
                        .ConferenceID = 2
                        .DivisionID = 5
                    ElseIf .OrigID <= 24 Then
                        .ConferenceID = 2
                        .DivisionID = 6
                    ElseIf .OrigID <= 28 Then
                        .ConferenceID = 2
                        .DivisionID = 7
                    ElseIf .OrigID <= 32 Then
                        .ConferenceID = 2
                        .DivisionID = 8
                    End If
                End With
            Next
            ' For league sizes other than 22, 23, 25, 27, 29 or 30, no branch runs, and OrigID,
            ' divisions and the division count stay as they were.
            League.NumDivisions = 8
        End If

        ' After the teams exist, the add frame is hidden and butExpansion is disabled. The
        ' expansion draft then starts with the first new TeamID and the second, or 0 when only one
        ' team was added.
        AIFrontOfficeMoves()
        fraExpansionTeamAdd.Visible = False
        butExpansion.Enabled = False
        frmExpansionDraft.Show()
        frmExpansionDraft.Initialize(MyCount, n2)
    End Sub
    
End Class
