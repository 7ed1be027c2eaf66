''' <summary>
''' Lets the user split training camp time for the loaded team into three groups: seven per-player
''' amounts, five per-position amounts and six team-wide amounts. Each group is capped at 100 and
''' moves in steps of 5. Picking a league rebuilds an alphabetical team list, and picking a team
''' sets League.TeamLoaded; RedrawScreen then reloads the players, the logo and all eighteen
''' selectors from TeamList and PlayerList. UpdateSelect handles every selector change, trims a
''' group that would pass 100 and writes the amount straight back into the player or team record.
''' The mfInitLoad flag must be raised whenever code fills selectors, so UpdateSelect neither trims
''' nor stores those loads, and LoadTeams keeps team events quiet until Load has bound its lists.
''' </summary>
Public Class frmTrainingCamp
    ''' <summary>
    ''' While True, UpdateSelect only works out which selector fired and does nothing else. Code
    ''' raises it before filling selectors from stored records and lowers it afterwards so that user
    ''' changes are trimmed and saved.
    ''' </summary>
    Private mfInitLoad As Boolean
    ''' <summary>
    ''' Kept False during Load so that cmbTeams events raised while the lists are being bound
    ''' neither change League.TeamLoaded nor redraw the screen.
    ''' </summary>
    Private LoadTeams As Boolean

    ''' <summary>
    ''' Backing lists for the data-bound combos. Each holds ValueDescriptionPair items bound through
    ''' DisplayMember "Description" and ValueMember "Value", so SelectedValue returns the pair's
    ''' number.
    ''' </summary>
    Dim arrLeagues As New ArrayList
    Dim arrTeams As New ArrayList
    Dim arrPositions As New ArrayList
    Dim arrPlayers As New ArrayList

    ''' <summary>
    ''' Eighteen time selectors looked up by name. As mapped in UpdateSelect, indexes 0-6 are the
    ''' player amounts (FT, FGI, FGJ, 3PT, Agility, WeightTrain, FreeTime), 7-11 are the position
    ''' amounts (Hdl, Pass, Reb, Def, Off) and 12-17 are the team amounts (Scrimmage, Film, Running,
    ''' OffSet, DefSet, Strategy).
    ''' </summary>
    Dim ArraySelects() As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The order matters: selectors are prepared first, then the position and league lists are
    ''' bound, and only then is LoadTeams raised and the screen drawn for League.TeamLoaded.
    ''' </summary>
    Private Sub frmTrainingCamp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        MdiParent = frmBackground
        ' The background image is read from a file under the application's directory, so Load
        ' fails if that file is absent.
        Me.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/trainingcamp.res")

        LoadTeams = False

        ' The rest of the form indexes this array 0 to 17 without checking its length.
        ArraySelects = ControlArrayUtils.getControlArray(Me, "cmbTime", "")
        Dim n As Short

        For n = 0 To 17
            ' All eighteen selectors share one handler; UpdateSelect tells them apart by control
            ' name.
            AddHandler ArraySelects(n).SelectedIndexChanged, AddressOf UpdateSelect
        Next

        For n = 0 To 17
            ArraySelects(n).Items.Clear()
        Next

        ' Each selector gets 20 items, 5, 10, ... 100, so item index k holds (k+1)*5 and a stored
        ' amount v maps to index v/5 - 1. For example, 35 maps to index 6. Every line that loads a
        ' selector from a record relies on this.
        For i As Short = 1 To 20
            For n = 0 To 17
                ArraySelects(n).Items.Add(i * 5)
            Next
        Next

        'combo box init
        mfInitLoad = True

        'Position combo not user changeable
        arrPositions.Clear()
        ' DataSource is cleared before Items.Clear because a bound ComboBox does not allow its
        ' Items to be changed directly.
        cmbPosition.DataSource = Nothing
        cmbPosition.Items.Clear()

        ' These values 1-5 are what cmbPosition_SelectedIndexChanged and UpdateSelect pass as the
        ' position argument to the TC_Pos getters and setters.
        arrPositions.Add(New ValueDescriptionPair(1, "PG"))
        arrPositions.Add(New ValueDescriptionPair(2, "SG"))
        arrPositions.Add(New ValueDescriptionPair(3, "SF"))
        arrPositions.Add(New ValueDescriptionPair(4, "PF"))
        arrPositions.Add(New ValueDescriptionPair(5, "C"))

        With cmbPosition
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = arrPositions
        End With

        'fill the league combo
        arrLeagues.Clear()
        cmbLeagues.DataSource = Nothing
        cmbLeagues.Items.Clear()

        'add US leagues
        For n = 1 To 2
            ' Values 1 and 2 must stay the first two entries, because
            ' cmbLeagues_SelectedIndexChanged branches on combo index 0 and 1 for these leagues.
            arrLeagues.Add(New ValueDescriptionPair(n, League.GetLeagueName(n)))
        Next
        'as long as foreign leagues weren't ignored
        'add foreign confs
        If League.IgnoreForeign = False Then
            ' Values 3 to 11 become League.LeagueLoaded and feed the formula for each conference's
            ' starting team ID in cmbLeagues_SelectedIndexChanged.
            For n = 3 To 11
                arrLeagues.Add(New ValueDescriptionPair(n, League.GetConfName(n)))
            Next
        End If

        With cmbLeagues
            .DisplayMember = "Description"
            .ValueMember = "Value"
            ' While LoadTeams is False, any cmbTeams change caused by filling the team list is
            ' ignored.
            .DataSource = arrLeagues
        End With

        'select the user's team on the list
        If League.TeamLoaded <= 32 Then
            ' Team IDs up to 32 fall in the first league and IDs 33-48 in the second, matching the
            ' ranges used when the team list is built. Higher IDs are placed through
            ' GetEuroDivision.
            cmbLeagues.SelectedIndex = 0
        ElseIf League.TeamLoaded <= 48 Then
            cmbLeagues.SelectedIndex = 1
        Else
            cmbLeagues.SelectedIndex = GetEuroDivision(League.TeamLoaded) - 10
        End If

        ' From here on, a team picked in cmbTeams becomes League.TeamLoaded and redraws the
        ' screen.
        LoadTeams = True
        ' Raised again before RedrawScreen, which loads the selectors and lowers the flag at its
        ' end so user edits start being handled.
        mfInitLoad = True
        'changing the selection for league formats it and loads the teams, so we don't need to do any more

        RedrawScreen()
        ' Fixed position inside the MDI parent.
        Top = 133
        Left = 3
    End Sub

    ''' <summary>
    ''' Overwrites every camp amount for the loaded team, team-wide and positional first, then per
    ''' player, and redraws so the selectors show the result. Every group it fills adds up to 100
    ''' for the inputs traced below.
    ''' </summary>
    Private Sub butAISuggest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butAISuggest.Click
        Dim n As Short
        Dim lMinTime As Short

        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        lMinTime = 0

        ' The team split depends on the head coach's (GetCoachID(1)) DefIntesity. Running + DefSet
        ' + OffSet totals 65 in the top three tiers (15+30+20, 10+25+30, 10+20+35) and 55 in the
        ' lowest tier (5+15+35), with the total kept in lMinTime.
        If NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).DefIntesity >= 9 Then
            TeamList.Item(League.TeamLoaded).TC_Team_Running = 15
            TeamList.Item(League.TeamLoaded).TC_Team_DefSet = 30
            TeamList.Item(League.TeamLoaded).TC_Team_OffSet = 20
            lMinTime = lMinTime + 65
        ElseIf NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).DefIntesity >= 7 Then
            TeamList.Item(League.TeamLoaded).TC_Team_Running = 10
            TeamList.Item(League.TeamLoaded).TC_Team_DefSet = 25
            TeamList.Item(League.TeamLoaded).TC_Team_OffSet = 30
            lMinTime = lMinTime + 65
        ElseIf NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).DefIntesity >= 5 Then
            TeamList.Item(League.TeamLoaded).TC_Team_Running = 10
            TeamList.Item(League.TeamLoaded).TC_Team_DefSet = 20
            TeamList.Item(League.TeamLoaded).TC_Team_OffSet = 35
            lMinTime = lMinTime + 65
        Else
            TeamList.Item(League.TeamLoaded).TC_Team_Running = 5
            TeamList.Item(League.TeamLoaded).TC_Team_DefSet = 15
            TeamList.Item(League.TeamLoaded).TC_Team_OffSet = 35
            lMinTime = lMinTime + 55
        End If

        TeamList.Item(League.TeamLoaded).TC_Team_Strategy = 10
        lMinTime = lMinTime + 10

        TeamList.Item(League.TeamLoaded).TC_Team_Film = 5
        lMinTime = lMinTime + 5

        ' Scrimmage takes the rest: 65+10+5 = 80 leaves 20, and 55+10+5 = 70 leaves 30, so the six
        ' team amounts total 100.
        TeamList.Item(League.TeamLoaded).TC_Team_Scrimmage = CShort(100 - lMinTime)

        'assign positional time
        For n = 1 To 5
            ' Positions 1-5 each get a handling/passing/rebounding/defense/offense split that adds
            ' up to 100 in both tables, e.g. PG 20+20+10+25+25. Which table is used depends only
            ' on whether DefIntesity is at least 7.
            If NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).DefIntesity >= 7 Then
                If n = 1 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(25, n)
                ElseIf n = 2 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(35, n)
                ElseIf n = 3 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(30, n)
                ElseIf n = 4 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(30, n)
                Else 'center
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(30, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(25, n)
                End If
            Else
                If n = 1 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(30, n)
                ElseIf n = 2 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(35, n)
                ElseIf n = 3 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(15, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(30, n)
                ElseIf n = 4 Then
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(35, n)
                Else 'center
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(10, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(25, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(20, n)
                    TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(35, n)
                End If
            End If
        Next n

        ' For each rostered player, lMinTime restarts at 0 and collects every amount as it is set,
        ' so that FGI can take whatever is left.
        For n = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            lMinTime = 0

            'assign free time
            If (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).Age >= 32) Or (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).WorkEthic <= 40) Then
                ' Age 32+ or work ethic of 40 or less gives 15; age 27-31 or Credits of at least
                ' 2750 gives 10; anything else gives 5. The first test wins, so a low-ethic
                ' 25-year-old with high credits still gets 15.
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FreeTime = 15
                lMinTime = lMinTime + 15
            ElseIf ((PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).Age >= 27) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).Age < 32)) Or (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).Credits >= 2750) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FreeTime = 10
                lMinTime = lMinTime + 10
            Else
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FreeTime = 5
                lMinTime = lMinTime + 5
            End If

            'assign weight training
            If PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).WorkEthic <= 40 Then
                ' Low work ethic (40 or less) gets double weight training.
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_WeightTrain = 10
                lMinTime = lMinTime + 10
            Else
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_WeightTrain = 5
                lMinTime = lMinTime + 5
            End If

            'assign ability focus starting with agility
            If NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).DefIntesity >= 7 Then
                ' Agility follows the same coach intensity cut-off of 7 as the positional tables.
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_Agility = 25
                lMinTime = lMinTime + 25
            Else
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_Agility = 20
                lMinTime = lMinTime + 20
            End If

            'then assign 3pt
            If PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefPerim(1) <= 5 Then
                ' More three-point time as GetPrefPerim(1) rises: up to 5 gives 5, over 5 to 15
                ' gives 10, over 15 to 25 gives 15, and above 25 gives 20.
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_3PT = 5
                lMinTime = lMinTime + 5
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefPerim(1) > 5) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefPerim(1) <= 15) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_3PT = 10
                lMinTime = lMinTime + 10
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefPerim(1) > 15) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefPerim(1) <= 25) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_3PT = 15
                lMinTime = lMinTime + 15
            Else
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_3PT = 20
                lMinTime = lMinTime + 20
            End If

            'then assign FGJ
            If PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) <= 5 Then
                ' Jumper time steps at GetPrefJumper(1) breakpoints 5, 20, 35 and 50, giving 5,
                ' 10, 15, 20, or 25 above 50.
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGJ = 5
                lMinTime = lMinTime + 5
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) > 5) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) <= 20) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGJ = 10
                lMinTime = lMinTime + 10
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) > 20) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) <= 35) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGJ = 15
                lMinTime = lMinTime + 15
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) > 35) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetPrefJumper(1) <= 50) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGJ = 20
                lMinTime = lMinTime + 20
            Else
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGJ = 25
                lMinTime = lMinTime + 25
            End If

            'then assign FT
            If PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetFT(1) >= 90 Then
                ' Free throws run the other way: a higher GetFT(1) gets less time. 90 and up gives
                ' 10, 80-89 gives 15, 70-79 gives 20, and below 70 gives 25.
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FT = 10
                lMinTime = lMinTime + 10
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetFT(1) < 90) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetFT(1) >= 80) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FT = 15
                lMinTime = lMinTime + 15
            ElseIf (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetFT(1) < 80) And (PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetFT(1) >= 70) Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FT = 20
                lMinTime = lMinTime + 20
            Else
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FT = 25
                lMinTime = lMinTime + 25
            End If

            If lMinTime <= 40 Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_Agility = CShort(PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_Agility + 10)
                lMinTime = lMinTime + 10
            End If

            ' FGI receives the remainder. For example, 5+5+20+10+10+15 = 65 gives FGI 35 and a
            ' total of 100.
            If lMinTime <= 95 Then
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGI = CShort(100 - lMinTime)
            Else
                ' Past 95, FGI is pinned at 5 and agility is recomputed so the seven still total
                ' 100. For example, 10+5+25+20+20+20 = 100 gives lMinTime = 100+5-25 = 80, so
                ' agility becomes 20 and the total is 10+5+20+20+20+20+5 = 100.
                lMinTime = CShort(lMinTime + 5 - PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_Agility)
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_FGI = 5
                PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).TC_Agility = CShort(100 - lMinTime)
            End If
        Next

        ' Reloads every selector from the records just written.
        RedrawScreen()
    End Sub

    Private Sub butExportCamp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butExportCamp.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' The export runs only in a multiplayer league where the logged-in user (UserLoaded) is
        ' the GM of the team on screen.
        If League.IsMPLeague = True And NonPlayerList.Item(UserLoaded).TeamID = League.TeamLoaded And NonPlayerList.Item(UserLoaded).IsGM = True Then
            CreateMPBinary()
        End If
    End Sub

    Private Sub butViewCard_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles butViewCard.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")

        ' The selected player's ID keys into PlayerList. The card form receives the ID as text and
        ' is hidden while it is formatted and shown.
        If PlayerList.Item(cmbPlayer.SelectedValue).PlayerID > 0 Then
            frmPlayerCard.txtPID.Text = CStr(CInt(PlayerList.Item(cmbPlayer.SelectedValue).PlayerID))
            frmPlayerCard.Visible = False

            frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(0, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets League.LeagueLoaded from the chosen entry and rebuilds cmbTeams as that league's teams
    ''' sorted by "City Team" text, each valued by team ID.
    ''' </summary>
    Private Sub cmbLeagues_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLeagues.SelectedIndexChanged
        Dim i, j, w As Short
        Dim TempWord As String
        Dim TempLong As Short
        ' Both work arrays are used from slot 1, with slot 0 unused; their 33 slots hold up to 32
        ' teams.
        Dim lWorkArray2(32) As Short
        Dim lWorkArray(32) As String
        Dim lTempID As Short

        League.LeagueLoaded = CShort(cmbLeagues.SelectedValue)

        'change the team combo
        arrTeams.Clear()
        cmbTeams.DataSource = Nothing
        cmbTeams.Items.Clear()

        ' Branches on the combo index, not its value. Index 0 lists IDs 1 to NumTeams, index 1
        ' lists IDs 33-48, and any other index lists one eight-team European block.
        If cmbLeagues.SelectedIndex = 0 Then
            'NBA is 1-32
            For i = 1 To League.NumTeams
                lWorkArray(i) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
                lWorkArray2(i) = TeamList.Item(i).TeamID
            Next i

            'bubble sort
            For i = 1 To League.NumTeams
                ' Bubble sort on the names with the ID array swapped in step, so lWorkArray2(k)
                ' stays the ID of lWorkArray(k). The names are compared with VB string ordering.
                For j = 1 To League.NumTeams - 1
                    If lWorkArray(j) > lWorkArray(j + 1) Then
                        TempWord = lWorkArray(j)
                        lWorkArray(j) = lWorkArray(j + 1)
                        lWorkArray(j + 1) = TempWord
                        TempLong = lWorkArray2(j)
                        lWorkArray2(j) = lWorkArray2(j + 1)
                        lWorkArray2(j + 1) = TempLong
                    End If
                Next j
            Next i


            For i = 1 To League.NumTeams
                TempWord = lWorkArray(i)
                arrTeams.Add(New ValueDescriptionPair(lWorkArray2(i), TempWord))
            Next i

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = arrTeams
            End With

            ' arrTeams is 0-based, unlike the work arrays. The entry matching League.TeamLoaded is
            ' selected; if that team is not in this league, the selection is left as it is.
            For i = 0 To League.NumTeams - 1
                If arrTeams.Item(i).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = i
                End If
            Next i
        ElseIf cmbLeagues.SelectedIndex = 1 Then
            'ABA is 33-48
            For i = 33 To 48
                ' i - 32 maps IDs 33-48 onto slots 1-16.
                lWorkArray(i - 32) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
                lWorkArray2(i - 32) = TeamList.Item(i).TeamID
            Next i

            For i = 1 To 16
                For j = 1 To 15
                    If lWorkArray(j) > lWorkArray(j + 1) Then
                        TempWord = lWorkArray(j)
                        lWorkArray(j) = lWorkArray(j + 1)
                        lWorkArray(j + 1) = TempWord
                        TempLong = lWorkArray2(j)
                        lWorkArray2(j) = lWorkArray2(j + 1)
                        lWorkArray2(j + 1) = TempLong
                    End If
                Next j
            Next i

            For i = 1 To 16
                TempWord = lWorkArray(i)
                arrTeams.Add(New ValueDescriptionPair(lWorkArray2(i), TempWord))
            Next i

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = arrTeams
            End With

            For i = 0 To 15
                If arrTeams.Item(i).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = i
                End If
            Next i
        Else
            'Default is European conferences
            w = 0

            'Euro codes start at 49, these are the starting locations for each eurpoean conference
            lTempID = CShort(((League.LeagueLoaded - 3) * 8) + 49)

            ' A conference's first ID is (LeagueLoaded - 3) * 8 + 49. Value 3 gives 49-56, value 4
            ' gives 57-64, and value 11 gives 113-120. The counter w fills slots 1-8.
            For i = lTempID To lTempID + 7
                w = w + 1
                lWorkArray(w) = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
                lWorkArray2(w) = TeamList.Item(i).TeamID
            Next i

            For i = 1 To 8
                For j = 1 To 7
                    If lWorkArray(j) > lWorkArray(j + 1) Then
                        TempWord = lWorkArray(j)
                        lWorkArray(j) = lWorkArray(j + 1)
                        lWorkArray(j + 1) = TempWord
                        TempLong = lWorkArray2(j)
                        lWorkArray2(j) = lWorkArray2(j + 1)
                        lWorkArray2(j + 1) = TempLong
                    End If
                Next j
            Next i

            For i = 1 To 8
                TempWord = lWorkArray(i)
                arrTeams.Add(New ValueDescriptionPair(lWorkArray2(i), TempWord))
            Next i

            With cmbTeams
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = arrTeams
            End With

            For i = 0 To 7
                If arrTeams.Item(i).value = League.TeamLoaded Then
                    cmbTeams.SelectedIndex = i
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Loads the seven player amounts into selectors 0-6 through value/5 - 1, e.g. TC_FT 25 becomes
    ''' index 4 (item 25). The flag is raised so UpdateSelect does not trim them or write them back.
    ''' </summary>
    Private Sub cmbPlayer_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPlayer.SelectedIndexChanged
        mfInitLoad = True

        ' SelectedValue is Nothing when the list is empty or has just been unbound, and the loads
        ' are skipped then.
        If cmbPlayer.SelectedValue <> Nothing Then
            ArraySelects(0).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_FT / 5) - 1)
            ArraySelects(1).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_FGI / 5) - 1)
            ArraySelects(2).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_FGJ / 5) - 1)
            ArraySelects(3).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_3PT / 5) - 1)
            ArraySelects(4).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_Agility / 5) - 1)
            ArraySelects(5).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_WeightTrain / 5) - 1)
            ArraySelects(6).SelectedIndex = CInt((PlayerList.Item(cmbPlayer.SelectedValue).TC_FreeTime / 5) - 1)

            ' The time left is 100 minus the seven selected items, computed from the items rather
            ' than the stored fields.
            labITimeLeft.Text = CStr(100 - ArraySelects(0).SelectedItem - ArraySelects(1).SelectedItem - ArraySelects(2).SelectedItem - ArraySelects(3).SelectedItem - ArraySelects(4).SelectedItem - ArraySelects(5).SelectedItem - ArraySelects(6).SelectedItem)
        End If
        ' The flag is lowered unconditionally, so a caller that needs it raised afterwards must
        ' raise it again; RedrawScreen does so before loading the team selectors.
        mfInitLoad = False
    End Sub

    ''' <summary>
    ''' Same pattern for selectors 7-11: reads the loaded team's positional amounts for position
    ''' value 1-5 and shows what is left of 100 in labPTimeLeft.
    ''' </summary>
    Private Sub cmbPosition_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPosition.SelectedIndexChanged
        mfInitLoad = True

        If cmbPosition.SelectedValue <> Nothing Then
            ArraySelects(7).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).GetTC_Pos_Hdl(CShort(cmbPosition.SelectedValue)) / 5) - 1)
            ArraySelects(8).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).GetTC_Pos_Pass(CShort(cmbPosition.SelectedValue)) / 5) - 1)
            ArraySelects(9).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).GetTC_Pos_Reb(CShort(cmbPosition.SelectedValue)) / 5) - 1)
            ArraySelects(10).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).GetTC_Pos_Def(CShort(cmbPosition.SelectedValue)) / 5) - 1)
            ArraySelects(11).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).GetTC_Pos_Off(CShort(cmbPosition.SelectedValue)) / 5) - 1)

            labPTimeLeft.Text = CStr(100 - ArraySelects(7).SelectedItem - ArraySelects(8).SelectedItem - ArraySelects(9).SelectedItem - ArraySelects(10).SelectedItem - ArraySelects(11).SelectedItem)
        End If
        mfInitLoad = False
    End Sub

    ''' <summary>
    ''' Ignored until Load has raised LoadTeams and a team value is selected. The new
    ''' League.TeamLoaded is what RedrawScreen, UpdateSelect and the AI suggestion all read, and
    ''' RedrawScreen lowers the flag again when it finishes.
    ''' </summary>
    Private Sub cmbTeams_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTeams.SelectedIndexChanged
        If (LoadTeams = True) And (cmbTeams.SelectedValue <> Nothing) Then
            mfInitLoad = True

            League.TeamLoaded = CShort(cmbTeams.SelectedValue)

            RedrawScreen()
        End If
    End Sub

    ''' <summary>
    ''' Shared SelectedIndexChanged handler for all eighteen selectors. It keeps the changed
    ''' selector's group at or under 100, updates that group's time-left label and stores the amount
    ''' in the matching record.
    ''' </summary>
    Private Sub UpdateSelect(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
        Dim Idx As Short
        Dim n As Short

        ' Finds the sender by Name; if no name matches, Idx stays 0.
        For n = 0 To 17
            If (CStr(ArraySelects(n).Name) = eventSender.name) Then
                Idx = n
            End If
        Next n

        ' Skipped entirely while code is loading selectors.
        If mfInitLoad = False Then
            ' Groups are indexes 0-6, 7-11 and 12-17, each checked against 100 on its own.
            If Idx <= 6 Then
                If Val(ArraySelects(0).Text) + Val(ArraySelects(1).Text) + Val(ArraySelects(2).Text) + Val(ArraySelects(3).Text) + Val(ArraySelects(4).Text) + Val(ArraySelects(5).Text) + Val(ArraySelects(6).Text) > 100 Then
                    ' Over the cap, the changed selector is reset to 100 minus the others. If the
                    ' group reaches 110 after selector 0 is set to 20, the others hold 90, so 100
                    ' - 110 + 20 = 10 gives index 1 (item 10). That index change raises this
                    ' handler again with the group at exactly 100, and the nested call stores the
                    ' trimmed amount first.
                    ArraySelects(Idx).SelectedIndex = CInt(((100 - Val(ArraySelects(0).Text) - Val(ArraySelects(1).Text) - Val(ArraySelects(2).Text) - Val(ArraySelects(3).Text) - Val(ArraySelects(4).Text) - Val(ArraySelects(5).Text) - Val(ArraySelects(6).Text) + Val(ArraySelects(Idx).Text)) / 5) - 1)
                    labITimeLeft.Text = CStr(0)
                Else
                    labITimeLeft.Text = CStr(100 - Val(ArraySelects(0).Text) - Val(ArraySelects(1).Text) - Val(ArraySelects(2).Text) - Val(ArraySelects(3).Text) - Val(ArraySelects(4).Text) - Val(ArraySelects(5).Text) - Val(ArraySelects(6).Text))
                End If
            ElseIf ((Idx > 6) And (Idx <= 11)) Then
                ' The positional group follows the same trim rule and updates labPTimeLeft.
                If Val(ArraySelects(7).Text) + Val(ArraySelects(8).Text) + Val(ArraySelects(9).Text) + Val(ArraySelects(10).Text) + Val(ArraySelects(11).Text) > 100 Then
                    ArraySelects(Idx).SelectedIndex = CInt((100 - Val(ArraySelects(7).Text) - Val(ArraySelects(8).Text) - Val(ArraySelects(9).Text) - Val(ArraySelects(10).Text) - Val(ArraySelects(11).Text) + Val(ArraySelects(Idx).Text)) / 5 - 1)
                    labPTimeLeft.Text = CStr(0)
                Else
                    labPTimeLeft.Text = CStr(100 - Val(ArraySelects(7).Text) - Val(ArraySelects(8).Text) - Val(ArraySelects(9).Text) - Val(ArraySelects(10).Text) - Val(ArraySelects(11).Text))
                End If
            Else
                ' The team group follows the same trim rule and also puts the trimmed amount into
                ' the selector's text.
                If Val(ArraySelects(12).Text) + Val(ArraySelects(13).Text) + Val(ArraySelects(14).Text) + Val(ArraySelects(15).Text) + Val(ArraySelects(16).Text) + Val(ArraySelects(17).Text) > 100 Then
                    ArraySelects(Idx).SelectedIndex = CInt((((100 - Val(ArraySelects(12).Text) - Val(ArraySelects(13).Text) - Val(ArraySelects(14).Text) - Val(ArraySelects(15).Text) - Val(ArraySelects(16).Text) - Val(ArraySelects(17).Text)) + Val(ArraySelects(Idx).Text)) / 5) - 1)
                    ArraySelects(Idx).Text = CStr((100 - Val(ArraySelects(12).Text) - Val(ArraySelects(13).Text) - Val(ArraySelects(14).Text) - Val(ArraySelects(15).Text) - Val(ArraySelects(16).Text) - Val(ArraySelects(17).Text)) + Val(ArraySelects(Idx).Text))
                    labTTimeLeft.Text = CStr(0)
                Else
                    labTTimeLeft.Text = CStr(100 - Val(ArraySelects(12).Text) - Val(ArraySelects(13).Text) - Val(ArraySelects(14).Text) - Val(ArraySelects(15).Text) - Val(ArraySelects(16).Text) - Val(ArraySelects(17).Text))
                End If
            End If

            ' Stores the selector's final SelectedItem, so a trimmed amount is what gets saved.
            ' Indexes 0-6 go to the player chosen in cmbPlayer, 7-11 to the loaded team for the
            ' chosen position, and 12-17 to the team-wide fields.
            If Idx = 0 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_FT = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 1 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_FGI = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 2 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_FGJ = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 3 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_3PT = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 4 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_Agility = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 5 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_WeightTrain = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 6 Then
                PlayerList.Item(cmbPlayer.SelectedValue).TC_FreeTime = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 7 Then
                TeamList.Item(League.TeamLoaded).SetTC_Pos_Hdl(CType(ArraySelects(Idx).SelectedItem, Short), CType(cmbPosition.SelectedValue, Short))
            ElseIf Idx = 8 Then
                TeamList.Item(League.TeamLoaded).SetTC_Pos_Pass(CType(ArraySelects(Idx).SelectedItem, Short), CType(cmbPosition.SelectedValue, Short))
            ElseIf Idx = 9 Then
                TeamList.Item(League.TeamLoaded).SetTC_Pos_Reb(CType(ArraySelects(Idx).SelectedItem, Short), CType(cmbPosition.SelectedValue, Short))
            ElseIf Idx = 10 Then
                TeamList.Item(League.TeamLoaded).SetTC_Pos_Def(CType(ArraySelects(Idx).SelectedItem, Short), CType(cmbPosition.SelectedValue, Short))
            ElseIf Idx = 11 Then
                TeamList.Item(League.TeamLoaded).SetTC_Pos_Off(CType(ArraySelects(Idx).SelectedItem, Short), CType(cmbPosition.SelectedValue, Short))
            ElseIf Idx = 12 Then
                TeamList.Item(League.TeamLoaded).TC_Team_Scrimmage = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 13 Then
                TeamList.Item(League.TeamLoaded).TC_Team_Film = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 14 Then
                TeamList.Item(League.TeamLoaded).TC_Team_Running = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 15 Then
                TeamList.Item(League.TeamLoaded).TC_Team_OffSet = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 16 Then
                TeamList.Item(League.TeamLoaded).TC_Team_DefSet = CShort(ArraySelects(Idx).SelectedItem)
            ElseIf Idx = 17 Then
                TeamList.Item(League.TeamLoaded).TC_Team_Strategy = CShort(ArraySelects(Idx).SelectedItem)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds everything shown for League.TeamLoaded. Callers raise mfInitLoad first, and it is
    ''' lowered only at the end, so user edits are handled again once the redraw is complete.
    ''' </summary>
    Private Sub RedrawScreen()
        Dim n As Short

        'change the player combo
        arrPlayers.Clear()
        cmbPlayer.DataSource = Nothing
        cmbPlayer.Items.Clear()

        ' Each entry is valued by the player ID from GetCurrentPlayers(n) and shows "First Last".
        For n = 1 To TeamList.Item(League.TeamLoaded).NumPlayers
            arrPlayers.Add(New ValueDescriptionPair(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n), PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetFirstName & " " & PlayerList.Item(TeamList.Item(League.TeamLoaded).GetCurrentPlayers(n)).GetLastName))
        Next n

        With cmbPlayer
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = arrPlayers
        End With

        'redraw the logo
        Dim oldLogo As System.Drawing.Image = imgLogo.Image
        ' The old logo is disposed only after the PictureBox holds the new image or Nothing, so a
        ' disposed image is never on display; disposing also releases the file that Image.FromFile
        ' keeps open.
        If fileExists(League.GetLogoPath() & TeamList.Item(League.TeamLoaded).GetLogoPath()) = True Then
            imgLogo.Image = System.Drawing.Image.FromFile(League.GetLogoPath() & TeamList.Item(League.TeamLoaded).GetLogoPath())
        Else
            imgLogo.Image = Nothing
        End If
        If oldLogo IsNot Nothing Then oldLogo.Dispose()

        'redraw team label and points left
        labTeam.Text = TeamList.Item(League.TeamLoaded).GetCityName & " " & TeamList.Item(League.TeamLoaded).GetTeamName

        cmbPlayer.Enabled = True
        cmbPosition.Enabled = True

        'Only enable building out the camp if user controls this team and it's not a live game
        If (UserLoaded = 0) Or (NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GetCoachID(1)).IsHuman = True) Or (NonPlayerList.Item(TeamList.Item(League.TeamLoaded).GMID).IsHuman = True And League.LocalMode = False) Then
            ' Editing is allowed when UserLoaded is 0, when the head coach is human, or when the
            ' GM is human and LocalMode is False. Otherwise every selector and the AI button are
            ' disabled.
            For n = 0 To 17
                ArraySelects(n).Enabled = True
            Next n
            butAISuggest.Enabled = True
        Else
            For n = 0 To 17
                ArraySelects(n).Enabled = False
            Next n
            butAISuggest.Enabled = False
        End If


        ' Selecting the first player loads selectors 0-6; with an empty roster there is no card to
        ' view.
        If cmbPlayer.Items.Count > 0 Then
            cmbPlayer.SelectedIndex = 0
            butViewCard.Enabled = True
        Else
            butViewCard.Enabled = False
        End If

        ' Setting SelectedIndex to its current value raises no event, so the handler is called
        ' directly when position 0 is already selected, which still refreshes selectors 7-11 for
        ' the new team.
        If cmbPosition.SelectedIndex = 0 Then
            cmbPosition_SelectedIndexChanged(cmbPosition, EventArgs.Empty)
        Else
            cmbPosition.SelectedIndex = 0
        End If

        ' The team selectors are loaded with mfInitLoad raised, so UpdateSelect neither trims
        ' nor stores them.
        mfInitLoad = True

        ' Team amounts map to items through value/5 - 1, the same as the player and position
        ' loads.
        ArraySelects(12).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).TC_Team_Scrimmage / 5) - 1)
        ArraySelects(13).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).TC_Team_Film / 5) - 1)
        ArraySelects(14).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).TC_Team_Running / 5) - 1)
        ArraySelects(15).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).TC_Team_OffSet / 5) - 1)
        ArraySelects(16).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).TC_Team_DefSet / 5) - 1)
        ArraySelects(17).SelectedIndex = CInt((TeamList.Item(League.TeamLoaded).TC_Team_Strategy / 5) - 1)

        ' Shows what is left of 100 after the six team amounts.
        labTTimeLeft.Text = CStr(100 - ArraySelects(12).SelectedItem - ArraySelects(13).SelectedItem - ArraySelects(14).SelectedItem - ArraySelects(15).SelectedItem - ArraySelects(16).SelectedItem - ArraySelects(17).SelectedItem)

        ' Lowered so that later user changes are trimmed and stored by UpdateSelect.
        mfInitLoad = False
    End Sub
End Class
