''' <summary>
''' Builds a one-round mock draft and a top-15-per-position rookie board from the players whose
''' TeamID is 500, and writes both into the commissioner save database. InitializeMock is the only
''' public entry. It first finds each team's strongest player per position. It then turns every
''' prospect's current and potential credits into a randomly skewed scouting value and attaches a
''' quote-based strengths and weaknesses report. Finally it fills DraftOrder from team draft ranks,
''' clears MatchedPros, and calls CreateTopRookies and then CreateMockDraft. All methods share the
''' module-level arrays, so the two private builders depend on InitializeMock having filled
''' Prospects, NumProspects, TeamNeeds and DraftOrder first. Each loop pass advances the progress
''' bar on frmPopup, which InitializeMock closes at the end.
''' </summary>
Module modMockDraft
    ''' <summary>
    ''' Per-position leaderboards for positions 1 to 5, one array per position. Slots 1 to 15 are
    ''' used and kept in descending credit order by CreateTopRookies. An ID of 0 marks an empty
    ''' slot, and the writer skips those slots.
    ''' </summary>
    Private TopIDsPos1(15), TopIDsPos2(15), TopIDsPos3(15), TopIDsPos4(15), TopIDsPos5(15) As Short
    ''' <summary>
    ''' Credit values parallel to the ID boards above, slot for slot. CreateTopRookies compares
    ''' incoming prospects against these values to find where each one belongs.
    ''' </summary>
    Private TopCredsPos1(15), TopCredsPos2(15), TopCredsPos3(15), TopCredsPos4(15), TopCredsPos5(15) As Short
    ''' <summary>
    ''' IDs of veterans already returned by MatchProspect, filled from slot 1 upward. The 75 slots
    ''' equal the most rows CreateTopRookies can ask about (5 positions times 15). InitializeMock
    ''' zeroes the array so repeat penalties restart with each run.
    ''' </summary>
    Private MatchedPros(75) As Short
    ''' <summary>
    ''' Both arrays are indexed by draft rank. DraftOrder holds the ID of the team owning the first
    ''' pick at that rank, and MockPicks holds the prospect ID projected there. A MockPicks value of
    ''' 0 means no pick was made and is skipped when writing.
    ''' </summary>
    Private MockPicks(32), DraftOrder(32) As Short
    ''' <summary>
    ''' Count of filled Prospects entries. The entries run from index 1 to this value, and it is
    ''' reset to 0 on every InitializeMock run.
    ''' </summary>
    Private NumProspects As Short
    ''' <summary>
    ''' Output of CreateScoutReport, which InitializeMock reads back right after each call to store
    ''' in the Rookies and Players tables. Multiple quotes are joined with "... ".
    ''' </summary>
    Private strStrengths, strWeaknesses As String
    ''' <summary>
    ''' Indexed by team ID; slots 1 to NumTeams are filled by InitializeMock.
    ''' </summary>
    Private TeamNeeds(32) As TeamNeed
    ''' <summary>
    ''' OtherPosCred(p) holds the highest credits a team already has at position p. It is the bar a
    ''' prospect must beat to fill a need, and CreateMockDraft raises it after each projected pick.
    ''' NumAtPos(p) counts the players counted at that position.
    ''' </summary>
    Private Structure TeamNeed
        Dim OtherPosCred() As Short
        Dim NumAtPos() As Short
        Public Sub Initialize()
            ' The arrays in this structure start as Nothing, so Initialize must run before any
            ' index is used. ReDim allocates six zeroed slots, of which indexes 1 to 5 are used.
            ReDim OtherPosCred(5), NumAtPos(5)
        End Sub
    End Structure
    ''' <summary>
    ''' One entry per draft-pool player, filled from index 1 up to NumProspects; index 0 is not
    ''' used.
    ''' </summary>
    Private Prospects(800) As ProspectInfo
    Private Structure ProspectInfo
        Dim ID As Short
        ''' <summary>
        ''' After InitializeMock this holds the scouted value (potential-weighted and randomly
        ''' skewed), not the player's raw credits. Every later ranking and pick uses this value.
        ''' </summary>
        Dim Credits As Integer
        Dim PotCredits As Short
        Dim Position As Short
        ''' <summary>
        ''' Set by CreateMockDraft once a prospect is projected to a pick, so later pick slots skip
        ''' that prospect.
        ''' </summary>
        Dim Picked As Boolean
    End Structure

    ''' <summary>
    ''' Gathers team needs and the scouted prospect pool, saves the scouting reports, sets draft
    ''' order, then builds the rookie board and the mock draft. It must run before CreateTopRookies
    ''' and CreateMockDraft because they only read the arrays filled here.
    ''' </summary>
    Public Sub InitializeMock()
        frmPopup.labMessage.Text = "Creating Mock Draft"
        ' Lets the popup repaint its new message before the long, blocking work starts.
        System.Windows.Forms.Application.DoEvents()

        For lT As Short = 1 To League.NumTeams
            TeamNeeds(lT).Initialize()
            For lNP As Short = 1 To 5
                TeamNeeds(lT).OtherPosCred(lNP) = 0
                TeamNeeds(lT).NumAtPos(lNP) = 0
            Next

            ' Keeps the highest Credits value seen per position on the current roster. A team with
            ' nobody at a position keeps 0 there, so any prospect at that position shows his full
            ' value as need.
            For lP As Short = 1 To TeamList.Item(lT).NumPlayers
                If PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Position = 1 Then
                    TeamNeeds(lT).NumAtPos(1) += 1
                    If PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits > _
                        TeamNeeds(lT).OtherPosCred(1) Then
                        TeamNeeds(lT).OtherPosCred(1) = PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits
                    End If
                ElseIf PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Position = 2 Then
                    TeamNeeds(lT).NumAtPos(2) += 1
                    If PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits > _
                        TeamNeeds(lT).OtherPosCred(2) Then
                        TeamNeeds(lT).OtherPosCred(2) = PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits
                    End If
                ElseIf PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Position = 3 Then
                    TeamNeeds(lT).NumAtPos(3) += 1
                    If PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits > _
                        TeamNeeds(lT).OtherPosCred(3) Then
                        TeamNeeds(lT).OtherPosCred(3) = PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits
                    End If
                ElseIf PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Position = 4 Then
                    TeamNeeds(lT).NumAtPos(4) += 1
                    If PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits > _
                        TeamNeeds(lT).OtherPosCred(4) Then
                        TeamNeeds(lT).OtherPosCred(4) = PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits
                    End If
                ElseIf PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Position = 5 Then
                    TeamNeeds(lT).NumAtPos(5) += 1
                    If PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits > _
                        TeamNeeds(lT).OtherPosCred(5) Then
                        TeamNeeds(lT).OtherPosCred(5) = PlayerList.Item(TeamList.Item(lT).GetCurrentPlayers(lP)).Credits
                    End If
                End If
            Next

            For lFA As Short = 1 To PlayerList.Count()
                ' Unsigned former players of this team also count toward its depth when likely to
                ' return: AttitudeO and Loyalty at least 40 and Credits at least 1750. Their
                ' Position indexes the arrays directly, so it must lie between 1 and 5.
                If PlayerList.Item(lFA).TeamID = 0 And PlayerList.Item(lFA).LastTeamID = lT And _
                    PlayerList.Item(lFA).AttitudeO >= 40 AndAlso _
                    (PlayerList.Item(lFA).Loyalty >= 40 And PlayerList.Item(lFA).Credits >= 1750) Then
                    TeamNeeds(lT).NumAtPos(PlayerList.Item(lFA).Position) += 1
                    If PlayerList.Item(lFA).Credits > _
                        TeamNeeds(lT).OtherPosCred(PlayerList.Item(lFA).Position) Then
                        TeamNeeds(lT).OtherPosCred(PlayerList.Item(lFA).Position) = PlayerList.Item(lFA).Credits
                    End If
                End If
            Next

            'Move progress bar
            iIncrements += 1
            ' One progress step per team; the prospect and draft loops below add their own steps.
            frmPopup.MoveBar()
        Next

        Dim strFile As String
        Dim PRODDB As DAO.Database
        Dim VIRUSrs As DAO.Recordset

        ' Commissioner save under the application folder. It is opened exclusively and writable,
        ' so it is closed at the end of this method before CreateTopRookies and CreateMockDraft
        ' reopen it.
        strFile = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        DAODBEngine_definst.SetOption(CInt(62), 15000)
        PRODDB = DAODBEngine_definst.OpenDatabase(strFile, True, False, ";pwd=DB_PASSWORD")

        ' Deletes every existing Rookies row so the table holds only this run's reports.
        VIRUSrs = PRODDB.OpenRecordset("Rookies")
        Do Until VIRUSrs.EOF
            VIRUSrs.Delete()
            VIRUSrs.MoveNext()
        Loop
        VIRUSrs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)

        ' Reopened after the clearing pass so new rows can be appended while the prospect loop
        ' runs.
        VIRUSrs = PRODDB.OpenRecordset("Rookies")
        NumProspects = 0
        For lRU As Short = 1 To PlayerList.Count()
            ' A TeamID of 500 marks a player in the draft pool.
            If PlayerList.Item(lRU).TeamID = 500 Then
                NumProspects += 1
                Prospects(NumProspects).Credits = PlayerList.Item(lRU).Credits
                Prospects(NumProspects).PotCredits = CalcPOTCredits(lRU)
                ' Weights potential at 70% and current credits at 30%, then floors the result. For
                ' example, 800 current and 1500 potential gives Int(240 + 1050) = 1290.
                Prospects(NumProspects).Credits = CInt(Int(Prospects(NumProspects).Credits * 0.3 + Prospects(NumProspects).PotCredits * 0.7))
                ' A roll from 1 to 100 that later picks the direction and size of this prospect's
                ' scouting error.
                Dim I As Short = CShort(Int(Rnd() * 100) + 1)
                Dim X As Short
                ' X sets the spread of the error. It is smaller for prospects from colleges with
                ' Prestige 70 or above, and larger for players with Country above 1 or without a
                ' college entry. It is widest in the 630 to 929 credit band (12/8/10) and
                ' narrowest at 1600 and above (6/2/4).
                If Prospects(NumProspects).Credits >= 1600 Then
                    If PlayerList.Item(lRU).Country > 1 Or CollegeList.Item(PlayerList.Item(lRU).GetCollege) Is Nothing Then
                        X = 6
                    ElseIf CollegeList.Item(PlayerList.Item(lRU).GetCollege).Prestige >= 70 Then
                        X = 2
                    Else
                        X = 4
                    End If
                ElseIf Prospects(NumProspects).Credits >= 1250 Then
                    If PlayerList.Item(lRU).Country > 1 Or CollegeList.Item(PlayerList.Item(lRU).GetCollege) Is Nothing Then
                        X = 8
                    ElseIf CollegeList.Item(PlayerList.Item(lRU).GetCollege).Prestige >= 70 Then
                        X = 4
                    Else
                        X = 6
                    End If
                ElseIf Prospects(NumProspects).Credits >= 930 Then
                    If PlayerList.Item(lRU).Country > 1 Or CollegeList.Item(PlayerList.Item(lRU).GetCollege) Is Nothing Then
                        X = 10
                    ElseIf CollegeList.Item(PlayerList.Item(lRU).GetCollege).Prestige >= 70 Then
                        X = 6
                    Else
                        X = 8
                    End If
                ElseIf Prospects(NumProspects).Credits >= 630 Then
                    If PlayerList.Item(lRU).Country > 1 Or CollegeList.Item(PlayerList.Item(lRU).GetCollege) Is Nothing Then
                        X = 12
                    ElseIf CollegeList.Item(PlayerList.Item(lRU).GetCollege).Prestige >= 70 Then
                        X = 8
                    Else
                        X = 10
                    End If
                ElseIf Prospects(NumProspects).Credits >= 370 Then
                    If PlayerList.Item(lRU).Country > 1 Or CollegeList.Item(PlayerList.Item(lRU).GetCollege) Is Nothing Then
                        X = 10
                    ElseIf CollegeList.Item(PlayerList.Item(lRU).GetCollege).Prestige >= 70 Then
                        X = 6
                    Else
                        X = 8
                    End If
                Else
                    If PlayerList.Item(lRU).Country > 1 Or CollegeList.Item(PlayerList.Item(lRU).GetCollege) Is Nothing Then
                        X = 8
                    ElseIf CollegeList.Item(PlayerList.Item(lRU).GetCollege).Prestige >= 70 Then
                        X = 4
                    Else
                        X = 6
                    End If
                End If
                ' Maps the roll to a percent adjustment. A roll of 90 to 100 overrates by 5 + X/2
                ' up to 5 + X/2 + X - 1, a roll of 60 to 89 overrates by X/2 up to X/2 + X - 1, a
                ' roll of 35 to 59 leaves the value exact, and lower rolls mirror these as
                ' underrating. With X = 4 the ranges are +7..+10, +2..+5, 0, -2..-5 and -7..-10.
                If I >= 90 Then
                    I = CShort(5 + Int(Rnd() * X) + X / 2)
                ElseIf I >= 60 Then
                    I = CShort(Int(Rnd() * X) + X / 2)
                ElseIf I >= 35 Then
                    I = 0
                ElseIf I >= 10 Then
                    I = CShort(-Int(Rnd() * X) - X / 2)
                Else
                    I = CShort(-5 - Int(Rnd() * X) - X / 2)
                End If
                ' Applies the percent and floors. A value of 1290 with I = 7 becomes Int(1290 *
                ' 1.07) = 1380, and with I = -5 it becomes Int(1290 * 0.95) = 1225.
                Prospects(NumProspects).Credits = CInt(Int(Prospects(NumProspects).Credits * ((100 + I) / 100)))

                Prospects(NumProspects).ID = PlayerList.Item(lRU).PlayerID
                Prospects(NumProspects).Position = PlayerList.Item(lRU).Position
                Prospects(NumProspects).Picked = False

                ' Fills strStrengths and strWeaknesses for this prospect, and the writes below
                ' read them. The call must stay before those writes, or a row would get the
                ' previous prospect's text.
                CreateScoutReport(PlayerList.Item(lRU).PlayerID, Prospects(NumProspects).Credits)

                ' One Rookies row per prospect, holding the scouted value rather than raw credits.
                VIRUSrs.AddNew()
                VIRUSrs.Fields("RookieID").Value = PlayerList.Item(lRU).PlayerID
                VIRUSrs.Fields("Strengths").Value = strStrengths
                VIRUSrs.Fields("Weaknesses").Value = strWeaknesses
                VIRUSrs.Fields("Credits").Value = Prospects(NumProspects).Credits
                VIRUSrs.Update(1, False)

                Dim CBPlayer As DAO.Recordset
                ' Updates the Players row with this RookieID when one exists, otherwise inserts a
                ' new one. A repeated run therefore refreshes the row instead of adding a second.
                CBPlayer = PRODDB.OpenRecordset("SELECT * FROM Players WHERE RookieID = " & PlayerList.Item(lRU).PlayerID)

                If Not CBPlayer.EOF Then
                    CBPlayer.Edit()
                    CBPlayer.Fields("Strengths").Value = strStrengths
                    CBPlayer.Fields("Weaknesses").Value = strWeaknesses
                    CBPlayer.Fields("Credits").Value = Prospects(NumProspects).Credits
                    CBPlayer.Update(1, False)
                Else
                    CBPlayer.AddNew()
                    CBPlayer.Fields("RookieID").Value = PlayerList.Item(lRU).PlayerID
                    CBPlayer.Fields("Strengths").Value = strStrengths
                    CBPlayer.Fields("Weaknesses").Value = strWeaknesses
                    CBPlayer.Fields("Credits").Value = Prospects(NumProspects).Credits
                    CBPlayer.Update(1, False)
                End If
                CBPlayer.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(CBPlayer)

            End If

            'Move progress bar
            iIncrements += 1
            frmPopup.MoveBar()
        Next

        ' Both the recordset and the database are closed and released here, so the later methods
        ' can open the same file exclusively.
        VIRUSrs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)

        PRODDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(PRODDB)

        For lT As Short = 1 To TeamList.Count
            ' Places the team holding each team's first owned pick at that team's DraftRank slot.
            ' DraftRank values need to be unique and between 1 and 32 to fit the arrays.
            DraftOrder(TeamList.Item(lT).DraftRank) = TeamList.Item(lT).GetDraftPicks(1)
        Next
        ' Cleared here so MatchProspect repeat penalties count only matches made during this run.
        For lTH As Short = 1 To 75
            MatchedPros(lTH) = 0
        Next

        ' The board is built first, then the draft, which marks Prospects as picked and raises
        ' TeamNeeds values.
        CreateTopRookies()

        CreateMockDraft()

        frmPopup.Close()
    End Sub

    ''' <summary>
    ''' Walks pick slots 1 to NumTeams in rank order and projects one prospect per slot from the
    ''' picking team's positional need. It then stores each projected rank in every human manager's
    ''' Scouted table and rewrites the MockDraft table in the commissioner save.
    ''' </summary>
    Private Sub CreateMockDraft()
        Dim lMM As Short
        ' Per-position gap between the best available prospect and the picking team's best player,
        ' indexed 1 to 5.
        Dim lSM(5) As Short
        Dim lTT As Short

        Dim strFile As String
        Dim PRODDB As DAO.Database
        Dim VIRUSrs As DAO.Recordset
        Dim strTemp As String

        For lT As Short = 1 To League.NumTeams
            ' Best unpicked credits and prospect ID per position for this slot. A value of 0 means
            ' no unpicked prospect is left at that position.
            Dim lBC1, lBC2, lBC3, lBC4, lBC5 As Short
            Dim lBP1, lBP2, lBP3, lBP4, lBP5 As Short
            lBC1 = 0 : lBC2 = 0 : lBC3 = 0 : lBC4 = 0 : lBC5 = 0
            lBP1 = 0 : lBP2 = 0 : lBP3 = 0 : lBP4 = 0 : lBP5 = 0

            ' The strict > keeps the earliest prospect in the array when two share the top value.
            For lP As Short = 1 To NumProspects
                If Prospects(lP).Position = 1 Then
                    If Prospects(lP).Credits > lBC1 And Not Prospects(lP).Picked Then
                        lBC1 = Prospects(lP).Credits
                        lBP1 = Prospects(lP).ID
                    End If
                ElseIf Prospects(lP).Position = 2 Then
                    If Prospects(lP).Credits > lBC2 And Not Prospects(lP).Picked Then
                        lBC2 = Prospects(lP).Credits
                        lBP2 = Prospects(lP).ID
                    End If
                ElseIf Prospects(lP).Position = 3 Then
                    If Prospects(lP).Credits > lBC3 And Not Prospects(lP).Picked Then
                        lBC3 = Prospects(lP).Credits
                        lBP3 = Prospects(lP).ID
                    End If
                ElseIf Prospects(lP).Position = 4 Then
                    If Prospects(lP).Credits > lBC4 And Not Prospects(lP).Picked Then
                        lBC4 = Prospects(lP).Credits
                        lBP4 = Prospects(lP).ID
                    End If
                ElseIf Prospects(lP).Position = 5 Then
                    If Prospects(lP).Credits > lBC5 And Not Prospects(lP).Picked Then
                        lBC5 = Prospects(lP).Credits
                        lBP5 = Prospects(lP).ID
                    End If
                End If
            Next

            ' The starting floor lets any gap, even a negative one, be chosen. The strict > below
            ' favors the lower position number when gaps are equal.
            lTT = -10000
            ' DraftOrder(lT) turns the rank slot into the picking team's ID, so needs come from
            ' that team.
            lSM(1) = CShort(lBC1 - TeamNeeds(DraftOrder(lT)).OtherPosCred(1))
            lSM(2) = CShort(lBC2 - TeamNeeds(DraftOrder(lT)).OtherPosCred(2))
            lSM(3) = CShort(lBC3 - TeamNeeds(DraftOrder(lT)).OtherPosCred(3))
            lSM(4) = CShort(lBC4 - TeamNeeds(DraftOrder(lT)).OtherPosCred(4))
            lSM(5) = CShort(lBC5 - TeamNeeds(DraftOrder(lT)).OtherPosCred(5))
            For lP As Short = 1 To 5
                If lSM(lP) > lTT Then
                    lTT = lSM(lP)
                    lMM = lP
                End If
            Next

            ' A prospect with 2000 or more credits can override need: his raw credits replace the
            ' chosen gap when larger, and later positions compete against that value. For example,
            ' a PG at 1900 against a team best of 1700 gives a gap of 200, and a C at 2100 against
            ' 2050 gives 50. Need alone picks the PG, but the C's 2100 exceeds 200, so the C is
            ' taken.
            If lBC1 >= 2000 AndAlso lBC1 > lTT Then
                lTT = lBC1
                lMM = 1
            End If
            If lBC2 >= 2000 AndAlso lBC2 > lTT Then
                lTT = lBC2
                lMM = 2
            End If
            If lBC3 >= 2000 AndAlso lBC3 > lTT Then
                lTT = lBC3
                lMM = 3
            End If
            If lBC4 >= 2000 AndAlso lBC4 > lTT Then
                lTT = lBC4
                lMM = 4
            End If
            If lBC5 >= 2000 AndAlso lBC5 > lTT Then
                lTT = lBC5
                lMM = 5
            End If

            ' Records the pick and raises the team's bar at that position, so a later slot owned
            ' by the same team treats the position as filled. The prospect is then flagged as
            ' taken.
            If lMM = 1 Then
                MockPicks(lT) = lBP1
                If lBC1 > TeamNeeds(DraftOrder(lT)).OtherPosCred(1) Then _
                    TeamNeeds(DraftOrder(lT)).OtherPosCred(1) = lBC1
                For lP As Short = 1 To NumProspects
                    If Prospects(lP).ID = lBP1 Then
                        Prospects(lP).Picked = True
                        ' Setting the loop variable to its end value stops the search after the
                        ' first matching ID.
                        lP = NumProspects
                    End If
                Next
            ElseIf lMM = 2 Then
                MockPicks(lT) = lBP2
                If lBC2 > TeamNeeds(DraftOrder(lT)).OtherPosCred(2) Then _
                    TeamNeeds(DraftOrder(lT)).OtherPosCred(2) = lBC2
                For lP As Short = 1 To NumProspects
                    If Prospects(lP).ID = lBP2 Then
                        Prospects(lP).Picked = True
                        lP = NumProspects
                    End If
                Next
            ElseIf lMM = 3 Then
                MockPicks(lT) = lBP3
                If lBC3 > TeamNeeds(DraftOrder(lT)).OtherPosCred(3) Then _
                    TeamNeeds(DraftOrder(lT)).OtherPosCred(3) = lBC3
                For lP As Short = 1 To NumProspects
                    If Prospects(lP).ID = lBP3 Then
                        Prospects(lP).Picked = True
                        lP = NumProspects
                    End If
                Next
            ElseIf lMM = 4 Then
                MockPicks(lT) = lBP4
                If lBC4 > TeamNeeds(DraftOrder(lT)).OtherPosCred(4) Then _
                    TeamNeeds(DraftOrder(lT)).OtherPosCred(4) = lBC4
                For lP As Short = 1 To NumProspects
                    If Prospects(lP).ID = lBP4 Then
                        Prospects(lP).Picked = True
                        lP = NumProspects
                    End If
                Next
            ElseIf lMM = 5 Then
                MockPicks(lT) = lBP5
                If lBC5 > TeamNeeds(DraftOrder(lT)).OtherPosCred(5) Then _
                    TeamNeeds(DraftOrder(lT)).OtherPosCred(5) = lBC5
                For lP As Short = 1 To NumProspects
                    If Prospects(lP).ID = lBP5 Then
                        Prospects(lP).Picked = True
                        lP = NumProspects
                    End If
                Next
            End If

            'Move progress bar
            iIncrements += 1
            frmPopup.MoveBar()
        Next

        ' Each human manager has a personal save named first_last.coa under the saves folder. Its
        ' Scouted rows receive the projected mock rank.
        For lPMM As Short = 1 To NonPlayerList.Count()
            If NonPlayerList.Item(lPMM).IsHuman Then
                strTemp = My.Application.Info.DirectoryPath & "\saves\" _
                    & NonPlayerList.Item(lPMM).GetFirstName() & "_" & NonPlayerList.Item(lPMM).GetLastName() _
                    & ".coa"
                DAODBEngine_definst.SetOption(CInt(62), 15000)
                PRODDB = DAODBEngine_definst.OpenDatabase(strTemp, True, False, ";pwd=DB_PASSWORD")

                For lTH As Short = 1 To League.NumTeams
                    If MockPicks(lTH) > 0 Then
                        ' Expects a Scouted row for this prospect; the first row returned is the
                        ' one edited.
                        VIRUSrs = PRODDB.OpenRecordset("SELECT * FROM Scouted WHERE PlayerId = " & MockPicks(lTH))
                        VIRUSrs.Edit()
                        VIRUSrs.Fields("MockRank").Value = lTH
                        VIRUSrs.Update(1, False)
                        VIRUSrs.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)
                    End If
                Next

                ' Each manager's save is closed before the next one is opened, since every file is
                ' opened exclusively.
                PRODDB.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(PRODDB)
            End If

            'Move progress bar
            iIncrements += 1
            frmPopup.MoveBar()
        Next

        ' The commissioner save is reopened to replace the MockDraft table with this run's picks.
        strFile = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        DAODBEngine_definst.SetOption(CInt(62), 15000)
        PRODDB = DAODBEngine_definst.OpenDatabase(strFile, True, False, ";pwd=DB_PASSWORD")

        ' Deletes every existing MockDraft row before the new picks are written.
        VIRUSrs = PRODDB.OpenRecordset("MockDraft")
        Do Until VIRUSrs.EOF
            VIRUSrs.Delete()
            VIRUSrs.MoveNext()
        Loop
        VIRUSrs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)

        VIRUSrs = PRODDB.OpenRecordset("MockDraft")
        ' Walks all 32 rank slots and skips slots whose MockPicks value is 0.
        For lRU As Short = 1 To 32
            If MockPicks(lRU) > 0 Then
                VIRUSrs.AddNew()
                VIRUSrs.Fields("PlayerID").Value = MockPicks(lRU)
                VIRUSrs.Fields("Rank").Value = lRU
                ' Finds the team with this DraftRank and stores the team holding its first owned
                ' pick, the same value DraftOrder holds for the slot. Setting lPA to its end value
                ' exits after the first match.
                For lPA As Short = 1 To League.NumTeams
                    If TeamList.Item(lPA).DraftRank = lRU Then
                        VIRUSrs.Fields("PickTeam").Value = TeamList.Item(lPA).GetDraftPicks(1)
                        lPA = League.NumTeams
                    End If
                Next
                VIRUSrs.Update(1, False)
            End If
        Next
        VIRUSrs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)

        PRODDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(PRODDB)
    End Sub

    ''' <summary>
    ''' Builds the 15 highest scouted prospects at each position. It then rewrites the TopRookies
    ''' table with each entry's rank, position and a comparable veteran named by MatchProspect.
    ''' </summary>
    Private Sub CreateTopRookies()
        Dim strFile As String
        Dim PRODDB As DAO.Database
        Dim VIRUSrs As DAO.Recordset

        ' The boards are module-level and survive between runs, so every slot is zeroed first.
        For lO As Short = 1 To 15
            TopIDsPos1(lO) = 0 : TopIDsPos2(lO) = 0 : TopIDsPos3(lO) = 0 : TopIDsPos4(lO) = 0 : TopIDsPos5(lO) = 0
            TopCredsPos1(lO) = 0 : TopCredsPos2(lO) = 0 : TopCredsPos3(lO) = 0 : TopCredsPos4(lO) = 0 : TopCredsPos5(lO) = 0
        Next

        ' Insertion into a descending list: find the first slot with lower credits, shift that
        ' slot and all below it down by one (dropping slot 15), and write the prospect there. With
        ' 1500, 1400 and 1200 stored, a 1300 goes to slot 3 and the 1200 moves to slot 4. The
        ' strict > places an equal value after the existing one, and a prospect below all 15 is
        ' dropped.
        For lS As Short = 1 To NumProspects
            If Prospects(lS).Position = 1 Then
                For lINS As Short = 1 To 15
                    If Prospects(lS).Credits > TopCredsPos1(lINS) Then
                        ' Shifting from the bottom up moves each value before its slot is
                        ' overwritten.
                        For lMOV As Short = 15 To lINS + 1 Step -1
                            TopIDsPos1(lMOV) = TopIDsPos1(lMOV - 1)
                            TopCredsPos1(lMOV) = TopCredsPos1(lMOV - 1)
                        Next
                        TopIDsPos1(lINS) = Prospects(lS).ID
                        TopCredsPos1(lINS) = Prospects(lS).Credits
                        ' Forcing the loop variable to 15 ends the scan so the prospect is
                        ' inserted only once.
                        lINS = 15
                    End If
                Next
            ElseIf Prospects(lS).Position = 2 Then
                For lINS As Short = 1 To 15
                    If Prospects(lS).Credits > TopCredsPos2(lINS) Then
                        For lMOV As Short = 15 To lINS + 1 Step -1
                            TopIDsPos2(lMOV) = TopIDsPos2(lMOV - 1)
                            TopCredsPos2(lMOV) = TopCredsPos2(lMOV - 1)
                        Next
                        TopIDsPos2(lINS) = Prospects(lS).ID
                        TopCredsPos2(lINS) = Prospects(lS).Credits
                        lINS = 15
                    End If
                Next
            ElseIf Prospects(lS).Position = 3 Then
                For lINS As Short = 1 To 15
                    If Prospects(lS).Credits > TopCredsPos3(lINS) Then
                        For lMOV As Short = 15 To lINS + 1 Step -1
                            TopIDsPos3(lMOV) = TopIDsPos3(lMOV - 1)
                            TopCredsPos3(lMOV) = TopCredsPos3(lMOV - 1)
                        Next
                        TopIDsPos3(lINS) = Prospects(lS).ID
                        TopCredsPos3(lINS) = Prospects(lS).Credits
                        lINS = 15
                    End If
                Next
            ElseIf Prospects(lS).Position = 4 Then
                For lINS As Short = 1 To 15
                    If Prospects(lS).Credits > TopCredsPos4(lINS) Then
                        For lMOV As Short = 15 To lINS + 1 Step -1
                            TopIDsPos4(lMOV) = TopIDsPos4(lMOV - 1)
                            TopCredsPos4(lMOV) = TopCredsPos4(lMOV - 1)
                        Next
                        TopIDsPos4(lINS) = Prospects(lS).ID
                        TopCredsPos4(lINS) = Prospects(lS).Credits
                        lINS = 15
                    End If
                Next
            ElseIf Prospects(lS).Position = 5 Then
                For lINS As Short = 1 To 15
                    If Prospects(lS).Credits > TopCredsPos5(lINS) Then
                        For lMOV As Short = 15 To lINS + 1 Step -1
                            TopIDsPos5(lMOV) = TopIDsPos5(lMOV - 1)
                            TopCredsPos5(lMOV) = TopCredsPos5(lMOV - 1)
                        Next
                        TopIDsPos5(lINS) = Prospects(lS).ID
                        TopCredsPos5(lINS) = Prospects(lS).Credits
                        lINS = 15
                    End If
                Next
            End If

            'Move progress bar
            iIncrements += 1
            frmPopup.MoveBar()
        Next

        strFile = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        DAODBEngine_definst.SetOption(CInt(62), 15000)
        PRODDB = DAODBEngine_definst.OpenDatabase(strFile, True, False, ";pwd=DB_PASSWORD")

        ' Deletes every existing TopRookies row before the fresh board is written.
        VIRUSrs = PRODDB.OpenRecordset("TopRookies")
        Do Until VIRUSrs.EOF
            VIRUSrs.Delete()
            VIRUSrs.MoveNext()
        Loop
        VIRUSrs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)

        VIRUSrs = PRODDB.OpenRecordset("TopRookies")

        ' Rows are written position by position in rank order. Empty slots are skipped, so a
        ' position with fewer than 15 prospects writes fewer rows.
        For lU As Short = 1 To 15
            If TopIDsPos1(lU) > 0 Then
                ' Matches are requested in board order, so higher-ranked rookies claim veterans
                ' first and later ones pay the repeat penalty for the same veteran.
                Dim strMatched As String = MatchProspect(TopIDsPos1(lU))

                VIRUSrs.AddNew()
                VIRUSrs.Fields("PlayerID").Value = TopIDsPos1(lU)
                VIRUSrs.Fields("Rank").Value = lU
                VIRUSrs.Fields("Position").Value = 1
                VIRUSrs.Fields("PlayerMatch").Value = strMatched
                VIRUSrs.Update(1, False)
            End If
        Next
        For lU As Short = 1 To 15
            If TopIDsPos2(lU) > 0 Then
                Dim strMatched As String = MatchProspect(TopIDsPos2(lU))

                VIRUSrs.AddNew()
                VIRUSrs.Fields("PlayerID").Value = TopIDsPos2(lU)
                VIRUSrs.Fields("Rank").Value = lU
                VIRUSrs.Fields("Position").Value = 2
                VIRUSrs.Fields("PlayerMatch").Value = strMatched
                VIRUSrs.Update(1, False)
            End If
        Next
        For lU As Short = 1 To 15
            If TopIDsPos3(lU) > 0 Then
                Dim strMatched As String = MatchProspect(TopIDsPos3(lU))

                VIRUSrs.AddNew()
                VIRUSrs.Fields("PlayerID").Value = TopIDsPos3(lU)
                VIRUSrs.Fields("Rank").Value = lU
                VIRUSrs.Fields("Position").Value = 3
                VIRUSrs.Fields("PlayerMatch").Value = strMatched
                VIRUSrs.Update(1, False)
            End If
        Next
        For lU As Short = 1 To 15
            If TopIDsPos4(lU) > 0 Then
                VIRUSrs.AddNew()
                Dim strMatched As String = MatchProspect(TopIDsPos4(lU))
                VIRUSrs.Fields("PlayerID").Value = TopIDsPos4(lU)
                VIRUSrs.Fields("Rank").Value = lU
                VIRUSrs.Fields("Position").Value = 4
                VIRUSrs.Fields("PlayerMatch").Value = strMatched
                VIRUSrs.Update(1, False)
            End If
        Next
        For lU As Short = 1 To 15
            If TopIDsPos5(lU) > 0 Then
                VIRUSrs.AddNew()
                Dim strMatched As String = MatchProspect(TopIDsPos5(lU))
                VIRUSrs.Fields("PlayerID").Value = TopIDsPos5(lU)
                VIRUSrs.Fields("Rank").Value = lU
                VIRUSrs.Fields("Position").Value = 5
                VIRUSrs.Fields("PlayerMatch").Value = strMatched
                VIRUSrs.Update(1, False)
            End If
        Next
        VIRUSrs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(VIRUSrs)
        ' Closed here so CreateMockDraft can reopen the commissioner save exclusively.
        PRODDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(PRODDB)
    End Sub

    ''' <summary>
    ''' Writes one prospect's strength and weakness text into strStrengths and strWeaknesses, using
    ''' quotes from the setup database. Higher scouted credits unlock more skills: 1000 and above
    ''' considers skills 1 to 13, 700 to 999 uses a narrower position-dependent set without 11 to
    ''' 13, and below 700 uses fewer still. lPlayerID is used directly as the PlayerList key.
    ''' </summary>
    Private Sub CreateScoutReport(ByRef lPlayerID As Short, ByRef lCredits As Integer)
        Dim lCM, lIF As Boolean
        Dim lM As Short
        Dim lStrength, lWeakness, lOR, lOI, lOV As Short
        Dim lQU As Short
        Dim lOJ As Short
        Dim frsQuote As DAO.Recordset
        Dim MYDB As DAO.Database

        ' Reset so a prospect never inherits text from the previous call.
        strStrengths = ""
        strWeaknesses = ""
        lStrength = 0
        lWeakness = 0

        ' Opened exclusive and read-only, kept open for every quote lookup in this call, and
        ' closed at the end.
        MYDB = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath _
            & "\setup\default.dat", True, True) 'Open recordset.
        With PlayerList.Item(lPlayerID)

            ' The credit tiers decide which skills get a quote: 1000 and up, 700 to 999, and below
            ' 700.
            If lCredits >= 1000 Then

                'Find strengths and weaknesses - 5:
                'Check for minimum and maximum points required for each skill rating

                For lSkill As Short = 1 To 13

                    lCM = True

                    ' Skill 2 applies only to positions 4 and 5 and skill 3 only to positions 1 to
                    ' 3, so each player gets one of the two.
                    If lSkill = 2 And .Position < 4 Then
                        lCM = False
                    ElseIf lSkill = 3 And .Position > 3 Then
                        lCM = False
                    End If

                    If lCM Then

                        ' lM tracks the lowest QuoteID for the skill and lOI counts its quotes.
                        ' The starting value of 10000 sits above the lowest ID so the first row
                        ' replaces it.
                        lM = 10000 : lOR = 0 : lOI = 0

                        ' Gathers the ID range of quotes tagged with this skill code.
                        frsQuote = MYDB.OpenRecordset("SELECT QuoteID FROM DraftQuotes" _
                            & " WHERE Code = " & lSkill)
                        Do Until frsQuote.EOF
                            If frsQuote.Fields("QuoteID").Value < lM Then lM = frsQuote.Fields("QuoteID").Value
                            If frsQuote.Fields("QuoteID").Value > lOR Then lOR = frsQuote.Fields("QuoteID").Value
                            lOI += 1
                            frsQuote.MoveNext()
                        Loop
                        frsQuote.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(frsQuote)

                        'Determine the player's current skill level.
                        If lSkill = 1 Then
                            lOJ = .GetScoring(2)
                        ElseIf lSkill = 2 Then
                            lOJ = .GetFGI(1)
                        ElseIf lSkill = 3 Then
                            lOJ = .GetFGJ(1)
                        ElseIf lSkill = 4 Then
                            lOJ = .GetFT(1)
                        ElseIf lSkill = 5 Then
                            lOJ = .GetPassing(2)
                        ElseIf lSkill = 6 Then
                            lOJ = .GetHandling(2)
                        ElseIf lSkill = 7 Then
                            ' Rebounding blends offense at 40% and defense at 60%. Values of 50
                            ' and 70 give Int(20 + 42) = 62.
                            lOJ = CShort(Int(.GetOReb(2) * 0.4 + .GetDReb(2) * 0.6))
                        ElseIf lSkill = 8 Then
                            lOJ = .GetDefender(2)
                        ElseIf lSkill = 9 Then
                            lOJ = .GetBlock(2)
                        ElseIf lSkill = 10 Then
                            lOJ = .GetSteal(2)
                        ElseIf lSkill = 11 Then
                            lOJ = .GetDrawFoul(1)
                        ElseIf lSkill = 12 Then
                            lOJ = .GetBballIQ(1)
                        ElseIf lSkill = 13 Then
                            lOJ = .EnduranceMax
                        End If

                        'Get a random quote that matches this skill rating.
                        lIF = False : lOV = 0
                        ' Makes up to 50 random draws. The first quote whose rating, position and
                        ' height ranges all contain the player's values is added. A skill with no
                        ' fitting quote after 50 draws adds nothing.
                        Do Until lIF Or lOV = 50
                            lOV += 1
                            ' Draws an ID from lM to lM + lOI - 1, which covers the skill's quotes
                            ' when their IDs are consecutive. With 8 quotes starting at 40, the
                            ' draw falls from 40 to 47.
                            lQU = CShort(Int(Rnd() * lOI) + lM)

                            frsQuote = MYDB.OpenRecordset("SELECT * FROM DraftQuotes" _
                                & " WHERE QuoteID = " & lQU)
                            If (lOJ >= frsQuote.Fields("Min").Value And _
                                lOJ <= frsQuote.Fields("Max").Value) _
                                AndAlso (.Position >= frsQuote.Fields("MinPos").Value And _
                                     .Position <= frsQuote.Fields("MaxPos").Value) AndAlso _
                                     (.Height >= frsQuote.Fields("MinHT").Value And _
                                      .Height <= frsQuote.Fields("MaxHT").Value) Then
                                ' A quote flagged as neither strength nor weakness leaves lIF
                                ' False, so the loop keeps drawing.
                                If frsQuote.Fields("Strength").Value = True Then
                                    lIF = True : lStrength += 1
                                    ' The first quote starts the text and later quotes are
                                    ' appended after "... ".
                                    If lStrength = 1 Then
                                        strStrengths = frsQuote.Fields("Quote").Value
                                    Else
                                        strStrengths = strStrengths & "... " & frsQuote.Fields("Quote").Value
                                    End If
                                ElseIf frsQuote.Fields("Weakness").Value = True Then
                                    lIF = True : lWeakness += 1
                                    If lWeakness = 1 Then
                                        strWeaknesses = frsQuote.Fields("Quote").Value
                                    Else
                                        strWeaknesses = strWeaknesses & "... " & frsQuote.Fields("Quote").Value
                                    End If
                                End If
                            End If
                            frsQuote.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(frsQuote)
                        Loop
                    End If
                Next

            ElseIf lCredits >= 700 Then

                'Find strengths and weaknesses - 4:
                'Check for minimum and maximum points required for each skill rating

                For lSkill As Short = 1 To 13

                    lCM = True

                    ' Tier 4 drops skills by position: passing is kept only for positions 1 to 4,
                    ' handling for 1 and 2, rebounding for 3 to 5, blocking for 4 and 5, and
                    ' stealing for 1 to 3. Skills 11 to 13 are dropped for everyone.
                    If lSkill = 2 And .Position < 4 Then
                        lCM = False
                    ElseIf lSkill = 3 And .Position > 3 Then
                        lCM = False
                    ElseIf lSkill = 5 And .Position > 4 Then
                        lCM = False
                    ElseIf lSkill = 6 And .Position > 2 Then
                        lCM = False
                    ElseIf lSkill = 7 And .Position < 3 Then
                        lCM = False
                    ElseIf lSkill = 9 And .Position < 4 Then
                        lCM = False
                    ElseIf lSkill = 10 And .Position > 3 Then
                        lCM = False
                    ElseIf lSkill >= 11 Then
                        lCM = False
                    End If

                    If lCM Then

                        lM = 10000 : lOR = 0 : lOI = 0

                        frsQuote = MYDB.OpenRecordset("SELECT QuoteID FROM DraftQuotes" _
                            & " WHERE Code = " & lSkill)
                        Do Until frsQuote.EOF
                            If frsQuote.Fields("QuoteID").Value < lM Then lM = frsQuote.Fields("QuoteID").Value
                            If frsQuote.Fields("QuoteID").Value > lOR Then lOR = frsQuote.Fields("QuoteID").Value
                            lOI += 1
                            frsQuote.MoveNext()
                        Loop
                        frsQuote.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(frsQuote)

                        'Determine the player's current skill level.
                        If lSkill = 1 Then
                            lOJ = .GetScoring(2)
                        ElseIf lSkill = 2 Then
                            lOJ = .GetFGI(1)
                        ElseIf lSkill = 3 Then
                            lOJ = .GetFGJ(1)
                        ElseIf lSkill = 4 Then
                            lOJ = .GetFT(1)
                        ElseIf lSkill = 5 Then
                            lOJ = .GetPassing(2)
                        ElseIf lSkill = 6 Then
                            lOJ = .GetHandling(2)
                        ElseIf lSkill = 7 Then
                            lOJ = CShort(Int(.GetOReb(2) * 0.4 + .GetDReb(2) * 0.6))
                        ElseIf lSkill = 8 Then
                            lOJ = .GetDefender(2)
                        ElseIf lSkill = 9 Then
                            lOJ = .GetBlock(2)
                        ElseIf lSkill = 10 Then
                            lOJ = .GetSteal(2)
                        ElseIf lSkill = 11 Then
                            lOJ = .GetDrawFoul(1)
                        ElseIf lSkill = 12 Then
                            lOJ = .GetBballIQ(1)
                        ElseIf lSkill = 13 Then
                            lOJ = .EnduranceMax
                        End If

                        'Get a random quote that matches this skill rating.
                        lIF = False : lOV = 0
                        Do Until lIF Or lOV = 50
                            lOV += 1
                            ' Same consecutive-ID draw as the top tier, limited to the skill's
                            ' quote range.
                            lQU = CShort(Int(Rnd() * lOI) + lM)

                            frsQuote = MYDB.OpenRecordset("SELECT * FROM DraftQuotes" _
                                & " WHERE QuoteID = " & lQU)
                            If (lOJ >= frsQuote.Fields("Min").Value And _
                                lOJ <= frsQuote.Fields("Max").Value) _
                                AndAlso (.Position >= frsQuote.Fields("MinPos").Value And _
                                     .Position <= frsQuote.Fields("MaxPos").Value) AndAlso _
                                     (.Height >= frsQuote.Fields("MinHT").Value And _
                                      .Height <= frsQuote.Fields("MaxHT").Value) Then
                                If frsQuote.Fields("Strength").Value = True Then
                                    lIF = True : lStrength += 1
                                    If lStrength = 1 Then
                                        strStrengths = frsQuote.Fields("Quote").Value
                                    Else
                                        strStrengths = strStrengths & "... " & frsQuote.Fields("Quote").Value
                                    End If
                                ElseIf frsQuote.Fields("Weakness").Value = True Then
                                    lIF = True : lWeakness += 1
                                    If lWeakness = 1 Then
                                        strWeaknesses = frsQuote.Fields("Quote").Value
                                    Else
                                        strWeaknesses = strWeaknesses & "... " & frsQuote.Fields("Quote").Value
                                    End If
                                End If
                            End If
                            frsQuote.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(frsQuote)
                        Loop
                    End If
                Next

            Else

                'Find strengths and weaknesses - 3:
                'Check for minimum and maximum points required for each skill rating

                For lSkill As Short = 1 To 13

                    lCM = True

                    ' Tier 3 also drops shooting skills 2 and 3 and skill 8, and limits passing to
                    ' positions 1 and 2. That leaves at most skills 1, 4, 5, 6, 7, 9 and 10,
                    ' depending on position.
                    If lSkill = 2 Or lSkill = 3 Then
                        lCM = False
                    ElseIf lSkill = 5 And .Position > 2 Then
                        lCM = False
                    ElseIf lSkill = 6 And .Position > 2 Then
                        lCM = False
                    ElseIf lSkill = 7 And .Position < 3 Then
                        lCM = False
                    ElseIf lSkill = 8 Then
                        lCM = False
                    ElseIf lSkill = 9 And .Position < 4 Then
                        lCM = False
                    ElseIf lSkill = 10 And .Position > 3 Then
                        lCM = False
                    ElseIf lSkill >= 11 Then
                        lCM = False
                    End If

                    If lCM Then

                        lM = 10000 : lOR = 0 : lOI = 0

                        frsQuote = MYDB.OpenRecordset("SELECT QuoteID FROM DraftQuotes" _
                            & " WHERE Code = " & lSkill)
                        Do Until frsQuote.EOF
                            If frsQuote.Fields("QuoteID").Value < lM Then lM = frsQuote.Fields("QuoteID").Value
                            If frsQuote.Fields("QuoteID").Value > lOR Then lOR = frsQuote.Fields("QuoteID").Value
                            lOI += 1
                            frsQuote.MoveNext()
                        Loop
                        frsQuote.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(frsQuote)

                        'Determine the player's current skill level.
                        If lSkill = 1 Then
                            lOJ = .GetScoring(2)
                        ElseIf lSkill = 2 Then
                            lOJ = .GetFGI(1)
                        ElseIf lSkill = 3 Then
                            lOJ = .GetFGJ(1)
                        ElseIf lSkill = 4 Then
                            lOJ = .GetFT(1)
                        ElseIf lSkill = 5 Then
                            lOJ = .GetPassing(2)
                        ElseIf lSkill = 6 Then
                            lOJ = .GetHandling(2)
                        ElseIf lSkill = 7 Then
                            lOJ = CShort(Int(.GetOReb(2) * 0.4 + .GetDReb(2) * 0.6))
                        ElseIf lSkill = 8 Then
                            lOJ = .GetDefender(2)
                        ElseIf lSkill = 9 Then
                            lOJ = .GetBlock(2)
                        ElseIf lSkill = 10 Then
                            lOJ = .GetSteal(2)
                        ElseIf lSkill = 11 Then
                            lOJ = .GetDrawFoul(1)
                        ElseIf lSkill = 12 Then
                            lOJ = .GetBballIQ(1)
                        ElseIf lSkill = 13 Then
                            lOJ = .EnduranceMax
                        End If

                        'Get a random quote that matches this skill rating.
                        lIF = False : lOV = 0
                        Do Until lIF Or lOV = 50
                            lOV += 1
                            ' Same draw as the other tiers; a skill can still end with no quote if
                            ' 50 draws miss.
                            lQU = CShort(Int(Rnd() * lOI) + lM)

                            frsQuote = MYDB.OpenRecordset("SELECT * FROM DraftQuotes" _
                                & " WHERE QuoteID = " & lQU)
                            If (lOJ >= frsQuote.Fields("Min").Value And _
                                lOJ <= frsQuote.Fields("Max").Value) _
                                AndAlso (.Position >= frsQuote.Fields("MinPos").Value And _
                                     .Position <= frsQuote.Fields("MaxPos").Value) AndAlso _
                                     (.Height >= frsQuote.Fields("MinHT").Value And _
                                      .Height <= frsQuote.Fields("MaxHT").Value) Then
                                If frsQuote.Fields("Strength").Value = True Then
                                    lIF = True : lStrength += 1
                                    If lStrength = 1 Then
                                        strStrengths = frsQuote.Fields("Quote").Value
                                    Else
                                        strStrengths = strStrengths & "... " & frsQuote.Fields("Quote").Value
                                    End If
                                ElseIf frsQuote.Fields("Weakness").Value = True Then
                                    lIF = True : lWeakness += 1
                                    If lWeakness = 1 Then
                                        strWeaknesses = frsQuote.Fields("Quote").Value
                                    Else
                                        strWeaknesses = strWeaknesses & "... " & frsQuote.Fields("Quote").Value
                                    End If
                                End If
                            End If
                            frsQuote.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(frsQuote)
                        Loop
                    End If
                Next

            End If

        End With

        ' Closed once after all three tier branches, so every path releases the setup database.
        MYDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(MYDB)
    End Sub

    ''' <summary>
    ''' Returns the full name of the veteran closest to a prospect, or "n/a" when none passes every
    ''' filter. The chosen veteran is recorded in MatchedPros so that later prospects are steered
    ''' toward other players.
    ''' </summary>
    Private Function MatchProspect(ByVal lProspectID As Short)
        'Function to match a draft prospect with an appropriate NBA player
        MatchProspect = ""
        Dim lMD As Boolean, lPM As Boolean, lLS As Boolean, lWT As Boolean
        Dim lR As Short = 0
        Dim lLowest As Short = 10000
        Dim N1 As clsPlayer
        ' lProspectID is used directly as the PlayerList key.
        N1 = PlayerList.Item(lProspectID)
        Dim lST As Short
        Dim lC As Integer
        Dim lOP As Boolean
        ' Compares against the prospect's potential credits, not the scouted value.
        lC = CalcPOTCredits(N1.PlayerID)
        For lNS As Short = 1 To PlayerList.Count
            ' Candidates have TeamID 0 to 48 and experience of at least 3, which keeps draft-pool
            ' players (TeamID 500) out.
            If PlayerList.Item(lNS).TeamID >= 0 And _
                PlayerList.Item(lNS).TeamID <= 48 And _
                PlayerList.Item(lNS).GetExperience(1) >= 3 Then

                ' Height must be within 2 either way and weight within 35.
                If N1.Height >= PlayerList.Item(lNS).Height - 2 And _
                    N1.Height <= PlayerList.Item(lNS).Height + 2 Then
                    lMD = True
                Else
                    lMD = False
                End If

                If N1.Weight >= PlayerList.Item(lNS).Weight - 35 And _
                    N1.Weight <= PlayerList.Item(lNS).Weight + 35 Then
                    lWT = True
                Else
                    lWT = False
                End If

                ' A same-position match sets lLS, which avoids the off-position penalty later.
                ' Otherwise the veteran's depth flags can still allow the match, but for a
                ' position-2 prospect a position-1 veteran is excluded.
                If N1.Position = PlayerList.Item(lNS).Position Then
                    lPM = True : lLS = True
                Else
                    lLS = False
                    If N1.Position = 2 And PlayerList.Item(lNS).DepthSG _
                        And Not PlayerList.Item(lNS).Position = 1 Then
                        lPM = True
                    ElseIf N1.Position = 3 And PlayerList.Item(lNS).DepthSF Then
                        lPM = True
                    ElseIf N1.Position = 4 And PlayerList.Item(lNS).DepthPF Then
                        lPM = True
                    ElseIf N1.Position = 5 And PlayerList.Item(lNS).DepthC Then
                        lPM = True
                    Else
                        lPM = False
                    End If
                End If

                ' Credit window around the veteran: a veteran at 1500 accepts prospects from 1330
                ' to 1670. Very high pairs (2140+ against 1950+) and very low pairs (400 or less
                ' against 500 or less) match regardless of the window.
                If lC >= PlayerList.Item(lNS).Credits * 0.92 - 50 And _
                    lC <= PlayerList.Item(lNS).Credits * 1.08 + 50 Then
                    lOP = True
                ElseIf lC >= 2140 And PlayerList.Item(lNS).Credits >= 1950 Then
                    lOP = True
                ElseIf lC <= 400 And PlayerList.Item(lNS).Credits <= 500 Then
                    lOP = True
                Else : lOP = False
                End If

                Dim lPR As Boolean = True
                Dim lOL As Short = 0
                ' Each of the three style preferences (perimeter, post, drive) must differ by no
                ' more than 10.
                lOL = Math.Abs(PlayerList.Item(lNS).GetPrefPerim(1) - _
                    N1.GetPrefPerim(1))
                If lOL > 10 Then lPR = False
                lOL = 0
                lOL = Math.Abs(PlayerList.Item(lNS).GetPrefPost(1) - _
                    N1.GetPrefPost(1))
                If lOL > 10 Then lPR = False
                lOL = 0
                lOL = Math.Abs(PlayerList.Item(lNS).GetPrefDrive(1) - _
                    N1.GetPrefDrive(1))
                If lOL > 10 Then lPR = False

                If lMD And lWT And lPM And lOP And lPR Then

                    lST = 0
                    ' The difference score compares the veteran's index 1 ratings with the
                    ' prospect's index 2 ratings, and a lower score is closer. Rebounds are summed
                    ' before the absolute value, so an offensive gap can offset a defensive one.
                    lST = Math.Abs(PlayerList.Item(lNS).GetScoring(1) - N1.GetScoring(2))
                    lST += Math.Abs(PlayerList.Item(lNS).GetPassing(1) - N1.GetPassing(2))
                    lST += Math.Abs(PlayerList.Item(lNS).GetOReb(1) - N1.GetOReb(2) + _
                        PlayerList.Item(lNS).GetDReb(1) - N1.GetDReb(2))
                    lST += Math.Abs(PlayerList.Item(lNS).GetSteal(1) - N1.GetSteal(2))
                    lST += Math.Abs(PlayerList.Item(lNS).GetBlock(1) - N1.GetBlock(2))
                    lST += Math.Abs(PlayerList.Item(lNS).GetDefender(1) - N1.GetDefender(2))

                    ' An off-position match costs 25%: a score of 40 becomes 50.
                    If Not lLS Then lST = CShort(Int(lST * 1.25))

                    ' Each earlier match of this veteran multiplies the score by 1.5, so one
                    ' repeat turns 40 into 60 and two repeats turn it into 90.
                    For lRE As Integer = 1 To 75
                        If MatchedPros(lRE) = PlayerList.Item(lNS).PlayerID Then
                            lST = CShort(Int(lST * 1.5))
                        End If
                    Next

                    ' The strict < keeps the first veteran found when scores tie.
                    If lST < lLowest Then
                        lR = PlayerList.Item(lNS).PlayerID
                        lLowest = lST
                    End If

                End If
            End If
        Next
        N1 = Nothing
        If lR > 0 Then
            MatchProspect = PlayerList.Item(lR).GetFirstName & " " & PlayerList.Item(lR).GetLastName
            ' Records the winner in the first empty slot; once all 75 slots are filled, further
            ' matches are not recorded.
            For lIS As Short = 1 To 75
                If MatchedPros(lIS) = 0 Then
                    MatchedPros(lIS) = lR : lIS = 75
                End If
            Next
        Else
            ' No candidate passed every filter, so the fixed "n/a" text is returned.
            MatchProspect = "n/a"
        End If
    End Function
End Module
