' Shows the scouting card for the player just drafted, and turns the season's draft results into
' contracts and roster moves. CARDSHOWING reads the pick through RookieID and DraftOrder. It fills
' the card from the player lists and the Rookies table, then hands control to CardTimer with every
' comment panel hidden. RankRookiesByCredits fills the form-level DP array with prospect IDs
' ordered by their Credits value. SignDraftedPlayers walks all players once, giving this season's
' draftees contracts or draft rights and letting AI or auto-offseason teams exercise rights held
' on earlier draftees, while keeping team salaries, rosters and depth charts in step.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmCollegeDraft
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Aliases over form-level fields, so the card and signing code can read and set the card step,
	''' the last pick's player ID and the overall pick number through these names; writing a
	''' property writes the underlying field.
	''' </summary>
	Private Property CardStep As Short
		Get
			Return CurrentCard
		End Get
		Set(ByVal value As Short)
			CurrentCard = value
		End Set
	End Property
	Private Property RookieID As Short
		Get
			Return iLastPickPID
		End Get
		Set(ByVal value As Short)
			iLastPickPID = value
		End Set
	End Property
	Private Property DraftOrder As Short
		Get
			Return iOverallPick
		End Get
		Set(ByVal value As Short)
			iOverallPick = value
		End Set
	End Property
	''' <summary>
	''' Read-only view of the prospect array; RankRookiesByCredits reads it from index 1 upward.
	''' </summary>
	Private ReadOnly Property TMC As teRookies()
		Get
			Return tProspects
		End Get
	End Property
	''' <summary>
	''' Prospect IDs in ranked order, written by RankRookiesByCredits from index 1, so at most 1000
	''' ranked entries fit.
	''' </summary>
	Dim DP(1000) As Short

	''' <summary>
	''' Fills the scouting card for the player in RookieID and uses DraftOrder to find the picking
	''' team, then restarts the card's timed sequence. RookieID must be a key in PlayerList and
	''' CurrentStatsList and have a Rookies row, as Strengths and Weaknesses are read straight from
	''' the recordset.
	''' </summary>
	Private Sub CARDSHOWING()
		
		Dim db As DAO.Database
		Dim RS As DAO.Recordset

        Dim dbName As String = My.Application.Info.DirectoryPath & "/saves/commish.coa"
		db = DAODBEngine_definst.OpenDatabase(dbName, True, True, ";pwd=YOUR_PASSWORD")

		RS = db.OpenRecordset("SELECT * FROM Rookies WHERE RookieID = " & RookieID)

		Dim TestPlayer As clsPlayer
		TestPlayer = PlayerList.Item((RookieID))

        ' The current images are kept so they can be disposed after replacement; Image.FromFile
        ' holds its file open until the image is disposed.
        Dim OldPic As System.Drawing.Image = imgRookiePic.Image
        Dim OldLogo As System.Drawing.Image = imgRookieTeam.Image

        If fileExists(League.GetPhotoPath & TestPlayer.GetPhoto) = True Then
            imgRookiePic.Image = System.Drawing.Image.FromFile(League.GetPhotoPath & TestPlayer.GetPhoto)
        Else
            ' A player with no photo file gets default.jpg from the same photo folder.
            imgRookiePic.Image = System.Drawing.Image.FromFile(League.GetPhotoPath & "default.jpg")
        End If
        If OldPic IsNot Nothing Then OldPic.Dispose()

		' DraftOrder is the overall pick number and intOrder is read one below it, so pick 1 uses
		' intOrder(0) to find the team that made the pick. A missing logo file leaves the team
		' image blank.
		If fileExists(League.GetLogoPath & TeamList.Item((intOrder(DraftOrder - 1))).GetLogoPath) Then
			imgRookieTeam.Image = System.Drawing.Image.FromFile(League.GetLogoPath & TeamList.Item((intOrder(DraftOrder - 1))).GetLogoPath)
		Else
			imgRookieTeam.Image = Nothing
		End If
        If OldLogo IsNot Nothing Then OldLogo.Dispose()
		labRookieName.Text = TestPlayer.GetFirstName & " " & TestPlayer.GetLastName
		labRookieCollege.Text = TestPlayer.GetCollege
        labRookieInfo.Text = TestPlayer.GetDisplayHeight & "     " & TestPlayer.Weight & " lbs."
		labRookiePosition.Text = ConvertFullPosition(TestPlayer.Position)
		labStrengths.Text = RS.Fields("Strengths").Value
		labWeaknesses.Text = RS.Fields("Weaknesses").Value
		' Each per-game average is shown with one decimal, so 12.36 PPG displays as 12.4.
		labRookieStat.Text = Format(CurrentStatsList.Item(RookieID).PPG, "0.0") & " PPG   " & Format(CurrentStatsList.Item(RookieID).APG, "0.0") & " APG   " & Format(CurrentStatsList.Item(RookieID).RPG, "0.0") & " RPG   " & Format(CurrentStatsList.Item(RookieID).SPG, "0.0") & " SPG   " & Format(CurrentStatsList.Item(RookieID).BPG, "0.0") & " BPG   "
		
		TestPlayer = Nothing
		
		' Recordset and database are closed and their COM wrappers released at once, so the save
		' file is not held open between cards.
		RS.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)
		
		db.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
		
		fraCard.Visible = True
		
		' Each new card starts at step 0 with CommentTimer stopped and all three comment panels
		' hidden, so CardTimer drives the reveal from the beginning.
		CardStep = 0
		CommentTimer.Enabled = False
		imgExpertComment.Visible = False
		labExpertComment.Visible = False
		imgExPlayerComment.Visible = False
		labExPlayerComment.Visible = False
		imgHostComment.Visible = False
		labHostComment.Visible = False
		CardTimer.Enabled = True

    End Sub
    ''' <summary>
    ''' Ranks the first Selection prospects in TMC by their Credits from the Rookies table and
    ''' writes their IDs to DP. Credits are added as four-digit zero-padded text, so 450 becomes
    ''' 0450 and 1200 stays 1200, and text order matches numeric order for values 0 to 9999.
    ''' </summary>
    Private Sub RankRookiesByCredits(ByVal Selection As Short)

        Dim J As Short
        Dim I, X As Integer
        Dim db As DAO.Database
        Dim RS As DAO.Recordset
        Dim dbName As String

        Dim SL As clsSortedList = New clsSortedList
        ' DP is cleared on every call so entries from an earlier, longer ranking do not survive.
        Array.Clear(DP, 0, DP.Length)
        SL.Clear()

        dbName = My.Application.Info.DirectoryPath & "/saves/commish.coa"
        db = DAODBEngine_definst.OpenDatabase(dbName, True, True, ";pwd=YOUR_PASSWORD")

        I = 1
        For J = 1 To Selection
            RS = db.OpenRecordset("SELECT Credits FROM Rookies WHERE RookieID = " & TMC(J).PID)
            SL.Add(TMC(J).PID, Format(RS.Fields("Credits").Value, "0000"))
            I = I + 1
            RS.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)
        Next J

        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        System.Windows.Forms.Application.DoEvents()

        SL.Sort()

        For X = 1 To Selection
            DP(X) = 0
        Next X

        ' SL is read from its last index down while DP is filled from 1 up, so DP holds the sorted
        ' list reversed: with three prospects, DP(1) gets item 3 and DP(3) gets item 1.
        J = SL.Count()
        For X = 1 To SL.Count()
            DP(X) = CShort(CStr(SL.Item((J))))
            J = J - 1
        Next X

    End Sub
    ''' <summary>
    ''' Runs as one pass over PlayerList. A player drafted this season goes through the first block,
    ''' and a player whose rights a team holds from an earlier draft goes through the second; the
    ''' contract total is refreshed for every player at the end.
    ''' </summary>
    Private Sub SignDraftedPlayers()
        'Purpose: To assign players on the draft card to the team that drafted them, set contract values, change injuries, etc

        Dim A As clsTransaction = New clsTransaction()
        Dim TR As CRosterSetup = New CRosterSetup()

        Dim NM2 As Short
        Dim JerseyRet As Boolean
        Dim I, J, K, L As Short
        Dim CT As Short
        Dim TP, VC As Integer
        Dim DieRollText As Short
        Dim db As DAO.Database
        Dim RS As DAO.Recordset
        Dim dbname As String
        Dim TD As String

        For I = 1 To PlayerList.Count()
            If PlayerList.Item((I)).DraftYear = League.SeasonID Then
                If PlayerList.Item((I)).DraftRound = 1 Then
                    PlayerList.Item((I)).ContractYears = 2
                    PlayerList.Item((I)).ContractYearsLeft = 2
                    PlayerList.Item((I)).CanBeExtended = False
                    PlayerList.Item((I)).RookieOptionAvailable = True
                    PlayerList.Item((I)).RookieOptionTaken = False
                    ' The player's pick number selects his first-year salary from the league's
                    ' rookie scale.
                    DieRollText = PlayerList.Item((I)).DraftPick

                    PlayerList.Item((I)).SetContractYear(League.GetRookie((DieRollText)), 1)
                    ' Year two is year one raised 7.5% and cut down to a whole hundred: 1,234,567
                    ' becomes 1,327,159.525, then 13,271 hundreds, so 1,327,100.
                    PlayerList.Item((I)).SetContractYear(Int(PlayerList.Item((I)).GetContractYear(1) * 1.075 / 100) * 100, 2)

                    ' Only the first contract year is added to team payroll; CapStatus is the room
                    ' left under the cap and goes negative once salary passes it.
                    TeamList.Item((PlayerList.Item((I)).TeamID)).TeamSalary = TeamList.Item((PlayerList.Item((I)).TeamID)).TeamSalary + PlayerList.Item((I)).GetContractYear(1)

                    TeamList.Item((PlayerList.Item((I)).TeamID)).CapStatus = League.SalaryCap - TeamList.Item((PlayerList.Item((I)).TeamID)).TeamSalary
                ElseIf PlayerList.Item((I)).DraftRound > 1 And (League.AutoOffseason = True Or NonPlayerList.Item(TeamList.Item((PlayerList.Item((I)).TeamID)).GMID).IsHuman = False) Then
                    ' A later-round pick with 630 or more credits, on a team with fewer than 15
                    ' players, gets a two-year minimum deal whose second year is the minimum times
                    ' 1.536, so 500,000 gives 768,000.
                    If PlayerList.Item((I)).Credits >= 630 And TeamList.Item((PlayerList.Item((I)).TeamID)).NumPlayers < 15 Then
                        PlayerList.Item((I)).ContractYears = 2
                        PlayerList.Item((I)).ContractYearsLeft = 2
                        PlayerList.Item((I)).RookieOptionAvailable = False
                        PlayerList.Item((I)).RookieOptionTaken = False
                        PlayerList.Item((I)).CanBeExtended = False
                        PlayerList.Item((I)).SetContractYear(League.GetLeagueMin(0), 1)
                        PlayerList.Item((I)).SetContractYear(Int(League.GetLeagueMin(0) * 1.536), 2)

                        TeamList.Item((PlayerList.Item((I)).TeamID)).TeamSalary = TeamList.Item((PlayerList.Item((I)).TeamID)).TeamSalary + PlayerList.Item((I)).GetContractYear(1)

                        TeamList.Item((PlayerList.Item((I)).TeamID)).CapStatus = League.SalaryCap - TeamList.Item((PlayerList.Item((I)).TeamID)).TeamSalary
                    ElseIf PlayerList.Item((I)).Credits >= 370 Then
                        PlayerList.Item((I)).RightsHeld = PlayerList.Item((I)).TeamID
                    End If
                End If
            End If

            ' The rights holder must be a team ID from 1 to NumTeams. Skipping players drafted
            ' this season keeps rights set just above from being exercised in the same pass;
            ' players whose last name is rookie are skipped too.
            If PlayerList.Item((I)).RightsHeld > 0 And PlayerList.Item((I)).RightsHeld <= League.NumTeams And PlayerList.Item((I)).DraftYear <> League.SeasonID And PlayerList.Item((I)).GetLastName <> "rookie" Then
                If (League.AutoOffseason = True Or NonPlayerList.Item(TeamList.Item((PlayerList.Item((I)).RightsHeld)).GMID).IsHuman = False) And TeamList.Item((PlayerList.Item((I)).RightsHeld)).NumPlayers < 15 Then
                    J = 0
                    ' The player is valued at 70% of current credits plus 30% of potential
                    ' credits, so 500 and 800 give 350 + 240 = 590.
                    VC = Int(CalcCredits(PlayerList.Item((I)).PlayerID) * 0.7 + CalcPOTCredits(PlayerList.Item((I)).PlayerID) * 0.3)

                    For L = 1 To TeamList.Item((PlayerList.Item((I)).RightsHeld)).NumPlayers
                        If VC < PlayerList.Item((TeamList.Item((PlayerList.Item((I)).RightsHeld)).GetCurrentPlayers(L))).Credits Then
                            J = J + 1
                        End If
                    Next L

                    ' Rights are exercised only when fewer than nine players on the holding team's
                    ' roster have more Credits than this value.
                    If J < 9 Then
                        With PlayerList.Item((I))
                            TD = TeamList.Item((.RightsHeld)).GetTeamName() & " exercise draft rights on " & .GetFirstName() & " " & .GetLastName()
                            ' The move is recorded twice: in the in-memory TransactionList and as
                            ' a new row in the Transactions table of working.pbb.
                            A = New clsTransaction()
                            A.GameDate = League.GameDate
                            A.TeamID = .RightsHeld
                            A.Season = League.SeasonID
                            A.SetAction(TD)
                            TransactionList.Add(A)
                            A = Nothing

                            DAODBEngine_definst.SetOption(62, 15000)
                            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                            RS = db.OpenRecordset("Transactions")
                            RS.AddNew()

                            RS.Fields("PlayerID").Value = .UniqueID
                            RS.Fields("PlayerName").Value = .GetFirstName() & " " & .GetLastName()
                            RS.Fields("Day").Value = League.GameDate
                            RS.Fields("Season").Value = League.SeasonID

                            RS.Fields("Transaction").Value = "Draft rights exercised by the " & TeamList.Item((.RightsHeld)).GetTeamName() & " (" & ConvertDate(League.GameDate) & ")"
                            RS.Fields("TeamID").Value = .RightsHeld
                            RS.Update()
                            RS.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)
                            db.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

                            ' A player on another team with contract years left is taken off that
                            ' team. He is cleared from its 15 depth chart slots and removed from
                            ' its 20 roster slots by shifting later entries down one and zeroing
                            ' slot 20. Setting K to 20 stops the search after the first match.
                            If .TeamID > 0 And .ContractYearsLeft > 0 Then
                                For K = 1 To 15
                                    If TeamList.Item((.TeamID)).GetDepthChart(K) = .PlayerID Then
                                        TeamList.Item((.TeamID)).SetDepthChart(0, K)
                                    End If
                                Next K
                                For K = 1 To 20
                                    If TeamList.Item((.TeamID)).GetCurrentPlayers(K) = .PlayerID Then
                                        For J = K To 19
                                            TeamList.Item((.TeamID)).SetCurrentPlayers(TeamList.Item((.TeamID)).GetCurrentPlayers(J + 1), J)
                                        Next J
                                        TeamList.Item((.TeamID)).SetCurrentPlayers(0, 20)
                                        K = 20
                                    End If
                                Next K
                                TeamList.Item((.TeamID)).NumPlayers = TeamList.Item((.TeamID)).NumPlayers - 1
                                ' The losing team is paid a 500,000 buyout; when its GM is human,
                                ' an email is also added to that GM's save file, named from his
                                ' first and last name.
                                TeamList.Item((.TeamID)).Cash = TeamList.Item((.TeamID)).Cash + 500000
                                If (NonPlayerList.Item(TeamList.Item((.TeamID)).GMID).IsHuman = True) Then
                                    dbname = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item((TeamList.Item((.TeamID)).GMID)).GetFirstName() & "_" & NonPlayerList.Item((TeamList.Item((.TeamID)).GMID)).GetLastName() & ".coa"
                                    DAODBEngine_definst.SetOption(62, 15000)
                                    db = DAODBEngine_definst.OpenDatabase(dbname, True, False, ";pwd=YOUR_PASSWORD")
                                    RS = db.OpenRecordset("Emails")
                                    RS.AddNew()
                                    RS.Fields("From").Value = TeamList.Item((.RightsHeld)).GetCityName & " " & TeamList.Item((.RightsHeld)).GetTeamName
                                    RS.Fields("Subject").Value = .GetFirstName & " " & .GetLastName
                                    RS.Fields("Message").Value = "We are sending this message to inform you that we have decided to exercise our rights to this player. You will find that $500,000 has been wired to your team's bank account as a buyout."
                                    RS.Fields("Day").Value = League.GameDate
                                    RS.Fields("UserID").Value = NonPlayerList.Item((TeamList.Item((.TeamID)).GMID)).NonPlayerID
                                    RS.Fields("ActionNeeded").Value = 0
                                    RS.Fields("ActionTaken").Value = 0
                                    RS.Fields("Read").Value = 0
                                    RS.Fields("Player").Value = .PlayerID
                                    RS.Fields("TeamID").Value = .TeamID
                                    RS.Fields("Type").Value = "buyout"
                                    RS.Update()
                                    RS.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(RS)
                                    db.Close()
                                    System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
                                End If 'ishuman
                            End If 'stuff to do if this wasn't a cut
                            ' RightsHeld is cleared so later runs of this block do not pick the
                            ' player up again.
                            .TeamID = .RightsHeld
                            .RightsHeld = 0
                            ' Contract terms repeat the draftee rules above: first-rounders get
                            ' the rookie scale by pick, and everyone else gets the two-year
                            ' minimum.
                            If .DraftRound = 1 Then
                                .ContractYears = 2
                                .ContractYearsLeft = 2
                                .CanBeExtended = False
                                .RookieOptionAvailable = True
                                .RookieOptionTaken = False

                                DieRollText = .DraftPick

                                .SetContractYear(League.GetRookie((DieRollText)), 1)
                                .SetContractYear(Int(.GetContractYear(1) * 1.075 / 100) * 100, 2)
                                TeamList.Item((.TeamID)).TeamSalary = TeamList.Item((.TeamID)).TeamSalary + .GetContractYear(1)
                                TeamList.Item((.TeamID)).CapStatus = League.SalaryCap - TeamList.Item((.TeamID)).TeamSalary
                            Else
                                .ContractYears = 2
                                .ContractYearsLeft = 2
                                .RookieOptionAvailable = False
                                .RookieOptionTaken = False
                                .CanBeExtended = False
                                .SetContractYear(League.GetLeagueMin(0), 1)
                                .SetContractYear(Int(League.GetLeagueMin(0) * 1.536), 2)
                                TeamList.Item((.TeamID)).TeamSalary = TeamList.Item((.TeamID)).TeamSalary + .GetContractYear(1)

                                TeamList.Item((.TeamID)).CapStatus = League.SalaryCap - TeamList.Item((.TeamID)).TeamSalary
                            End If 'round 1
                            'now set the bookkeeping
                            JerseyRet = JerseyCheck((.TeamID), (.JerseyNum))
                            If JerseyRet = True Then
                                NM2 = .JerseyNum
                            End If
                            Do While JerseyRet = False
                                'Get a new jersey #
                                If .Position = 1 Then 'PG
                                    NM2 = Int(25 * Rnd()) + 1
                                ElseIf .Position = 2 Then
                                    NM2 = Int(25 * Rnd()) + 1
                                ElseIf .Position = 3 Then
                                    NM2 = Int(30 * Rnd()) + 15
                                ElseIf .Position = 4 Then
                                    NM2 = Int(25 * Rnd()) + 30
                                ElseIf .Position = 5 Then
                                    NM2 = Int(15 * Rnd()) + 40
                                End If
                                JerseyRet = JerseyCheck((.TeamID), (NM2))
                            Loop
                            .JerseyNum = NM2
                            ' The count is raised before the scan so the loop reaches the next
                            ' free slot. The player goes into the first empty roster slot and then
                            ' the first empty of the 15 depth chart slots, with K pushed to the
                            ' end to stop after one placement.
                            TeamList.Item((.TeamID)).NumPlayers = TeamList.Item((.TeamID)).NumPlayers + 1
                            For K = 1 To TeamList.Item((.TeamID)).NumPlayers
                                If TeamList.Item((.TeamID)).GetCurrentPlayers(K) = 0 Then
                                    TeamList.Item((.TeamID)).SetCurrentPlayers(.PlayerID, K)
                                    K = TeamList.Item((.TeamID)).NumPlayers
                                End If
                            Next K
                            For K = 1 To 15
                                If TeamList.Item((.TeamID)).GetDepthChart(K) = 0 Then
                                    TeamList.Item((.TeamID)).SetDepthChart(.PlayerID, K)
                                    K = 15
                                End If
                            Next K
                            ' A newly signed player starts with all three attitude values at 100.
                            .AttitudeO = 100
                            .AttitudeT = 100
                            .AttitudeC = 100
                            ' The depth chart is rebuilt through CRosterSetup only when the team
                            ' has a head coach and either the person running it is not human (the
                            ' GM outside local mode, the coach in local mode) or AutoDepth is on.
                            If TeamList.Item((.TeamID)).GetCoachID(1) > 0 AndAlso ((League.LocalMode = False And NonPlayerList.Item(TeamList.Item((.TeamID)).GMID).IsHuman = False) Or (League.LocalMode = True And NonPlayerList.Item(TeamList.Item((.TeamID)).GetCoachID(1)).IsHuman = False) Or League.AutoDepth = True) Then TR.Initialize(.TeamID, False)
                        End With 'PlayerList.item(I)
                    End If
                End If
            End If 'Rights held by a team
            ' ContractValue is recomputed for every player, signed here or not, as the sum of
            ' contract years 1 through 7.
            TP = 0
            For CT = 1 To 7
                TP = TP + PlayerList.Item((I)).GetContractYear(CT)
            Next CT
            PlayerList.Item((I)).ContractValue = TP
        Next I
    End Sub
End Class
