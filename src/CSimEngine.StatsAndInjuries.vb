' Turns a finished simulated game's per-player box scores into season totals and applies injuries
' to rostered players. MatchStats sums slots 1 through 12 of each side in PlayerStats and adds the
' totals to that side's own team line and to the other team's opponent line in
' modGlobal.TeamStatsList. PostGameInjury decides from durability and playing time whether a
' player is hurt. ApplyInjury and ApplyInjury2 pick an injury from modGlobal.InjuryList, set the
' player's injury fields in modGlobal.PlayerList, and may append a row to the Transactions table
' of the working save file. Sides are indexed 0 and 1 in GameRatings, PlayerStats and RosterArray,
' so all three must describe the same game.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Public Class CSimEngine


    ''' <summary>
    ''' Team records for the current game; MatchStats treats element 0 as home and element 1 as
    ''' away, and uses each TeamID as the key into TeamStatsList.
    ''' </summary>
    Private ReadOnly Property GameRatings As TeamBasic()
        Get
            Return m_Teams
        End Get
    End Property
    ''' <summary>
    ''' Box-score lines indexed by (side, roster slot); MatchStats reads slots 1 to 12, and
    ''' PostGameInjury reads SecondsPlayed from it.
    ''' </summary>
    Private ReadOnly Property PlayerStats As BoxscoreStats(,)
        Get
            Return m_RosterStats
        End Get
    End Property
    ''' <summary>
    ''' Player entries indexed by (side, roster slot); their PlayerID is the key used to reach the
    ''' matching record in modGlobal.PlayerList.
    ''' </summary>
    Private ReadOnly Property RosterArray As PlayerInfo(,)
        Get
            Return m_Roster
        End Get
    End Property
    ''' <summary>
    ''' Adds one game to both teams' season lines. The game count goes up by one for each team, then
    ''' each side's twelve player lines are summed and credited both to that team and to its
    ''' opponent's allowed totals. Running it twice for the same game counts everything twice, since
    ''' it only adds.
    ''' </summary>
    Private Sub MatchStats()
        Dim PointsScored As Integer
        Dim FGA As Integer
        Dim FGM As Integer
        Dim FTA As Integer
        Dim FTM As Integer
        Dim FG3PA As Integer
        Dim FG3PM As Integer
        Dim AST As Integer
        Dim Orebs As Integer
        Dim Blocks As Integer
        Dim Steals As Integer
        Dim TOs As Integer
        Dim p As Short

        'add a game
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).SetTeamName((GameRatings(0).TeamName))
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).SetTeamName((GameRatings(1).TeamName))
        ' Each team gets one game played, whatever the result.
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamG = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamG + 1
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamG = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamG + 1

        'first do Home team
        PointsScored = 0
        FGA = 0
        FGM = 0
        FTA = 0
        FTM = 0
        FG3PA = 0
        FG3PM = 0
        AST = 0
        Orebs = 0
        Blocks = 0
        Steals = 0
        TOs = 0

        ' Slot 0 is skipped; the loop covers slots 1 through 12 and, being Do...Loop Until, runs
        ' its body before the first test.
        p = 1

        Do
            PointsScored = PointsScored + PlayerStats(0, p).Points
            FGA = FGA + PlayerStats(0, p).FGA
            FGM = FGM + PlayerStats(0, p).FGM
            FTA = FTA + PlayerStats(0, p).FTA
            FTM = FTM + PlayerStats(0, p).FTM
            FG3PA = FG3PA + PlayerStats(0, p).FGA3
            FG3PM = FG3PM + PlayerStats(0, p).FGM3
            AST = AST + PlayerStats(0, p).Assists
            ' Orebs collects offensive plus defensive rebounds, so it holds the team's total
            ' rebounds and feeds TeamRebounds, not an offensive count.
            Orebs = Orebs + PlayerStats(0, p).ORebs + PlayerStats(0, p).DRebs
            Blocks = Blocks + PlayerStats(0, p).Blocks
            Steals = Steals + PlayerStats(0, p).Steals
            TOs = TOs + PlayerStats(0, p).Turnovers
            p = p + 1
        Loop Until p > 12

        ' The home totals go to the home team's own line here and, below, to the away team's
        ' opponent line, so the two entries mirror each other. Example: home players scoring 40,
        ' 30 and 30 add 100 to home TeamPoints and 100 to away OpponentPoints.
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamPoints = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamPoints + PointsScored
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFGA = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFGA + FGA
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFGM = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFGM + FGM
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFTA = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFTA + FTA
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFTM = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFTM + FTM
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFG3PA = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFG3PA + FG3PA
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFG3PM = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamFG3PM + FG3PM
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamAssists = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamAssists + AST
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamRebounds = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamRebounds + Orebs
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamBlocks = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamBlocks + Blocks
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamSteals = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamSteals + Steals
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamTurnovers = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).TeamTurnovers + TOs

        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentPoints = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentPoints + PointsScored
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFGA = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFGA + FGA
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFGM = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFGM + FGM
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFTA = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFTA + FTA
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFTM = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFTM + FTM
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFG3PA = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFG3PA + FG3PA
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFG3PM = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentFG3PM + FG3PM
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentAssists = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentAssists + AST
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentRebounds = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentRebounds + Orebs
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentBlocks = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentBlocks + Blocks
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentSteals = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentSteals + Steals
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentTurnovers = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).OpponentTurnovers + TOs

        'now do Away team
        PointsScored = 0
        ' PointsScored and every other accumulator must be back at zero before the away loop, or
        ' the away totals would include the home ones.
        FGA = 0
        FGM = 0
        FTA = 0
        FTM = 0
        FG3PA = 0
        FG3PM = 0
        AST = 0
        Orebs = 0
        Blocks = 0
        Steals = 0
        TOs = 0

        p = 1

        Do
            PointsScored = PointsScored + PlayerStats(1, p).Points
            FGA = FGA + PlayerStats(1, p).FGA
            FGM = FGM + PlayerStats(1, p).FGM
            FTA = FTA + PlayerStats(1, p).FTA
            FTM = FTM + PlayerStats(1, p).FTM
            FG3PA = FG3PA + PlayerStats(1, p).FGA3
            FG3PM = FG3PM + PlayerStats(1, p).FGM3
            AST = AST + PlayerStats(1, p).Assists
            Orebs = Orebs + PlayerStats(1, p).ORebs + PlayerStats(1, p).DRebs
            Blocks = Blocks + PlayerStats(1, p).Blocks
            Steals = Steals + PlayerStats(1, p).Steals
            TOs = TOs + PlayerStats(1, p).Turnovers
            p = p + 1
        Loop Until p > 12

        ' Same mirroring as for the home side: away totals credit the away team and become the
        ' home team's opponent figures.
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamPoints = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamPoints + PointsScored
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFGA = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFGA + FGA
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFGM = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFGM + FGM
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFTA = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFTA + FTA
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFTM = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFTM + FTM
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFG3PA = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFG3PA + FG3PA
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFG3PM = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamFG3PM + FG3PM
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamAssists = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamAssists + AST
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamRebounds = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamRebounds + Orebs
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamBlocks = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamBlocks + Blocks
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamSteals = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamSteals + Steals
        modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamTurnovers = modGlobal.TeamStatsList.Item(GameRatings(1).TeamID).TeamTurnovers + TOs

        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentPoints = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentPoints + PointsScored
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFGA = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFGA + FGA
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFGM = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFGM + FGM
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFTA = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFTA + FTA
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFTM = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFTM + FTM
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFG3PA = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFG3PA + FG3PA
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFG3PM = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentFG3PM + FG3PM
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentAssists = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentAssists + AST
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentRebounds = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentRebounds + Orebs
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentBlocks = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentBlocks + Blocks
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentSteals = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentSteals + Steals
        modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentTurnovers = modGlobal.TeamStatsList.Item(GameRatings(0).TeamID).OpponentTurnovers + TOs


    End Sub

    ''' <summary>
    ''' Injures the player at RosterArray(Side, ArrayLoc) with an injury from IDs 21 to 54. If that
    ''' player already has injury time left, it extends the existing injury instead. Side and
    ''' ArrayLoc are only read. Both paths need the chosen InjuryList entry to exist and may write a
    ''' Transactions row to the working save.
    ''' </summary>
    Private Sub ApplyInjury(ByRef Side As Short, ByRef ArrayLoc As Short)
        Dim TimeH As Short
        Dim dbTemp As DAO.Database
        Dim Roll As Short
        Dim Injury As Short
        Dim InjuryWord As Short
        Dim Temp_RS As DAO.Recordset

        'apply an injury if necessary.

        If modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).TimeInjured <= 0 Then
            ' Roll is 1 to 100. Rolls of 90 to 100 (11 values) pick 51 to 54, 40 to 89 (50 values)
            ' pick 41 to 50, 5 to 39 (35 values) pick 31 to 40, and 1 to 4 (4 values) pick 21 to
            ' 30; within each band the ID is uniform. Example: a roll of 72 with Rnd 0.35 gives
            ' Int(3.5)+41 = 44.
            Roll = CShort(Int(100 * Rnd()) + 1)
            If Roll >= 90 Then
                Injury = CShort(Int(4 * Rnd()) + 51)
            ElseIf Roll >= 40 Then
                Injury = CShort(Int(10 * Rnd()) + 41)
            ElseIf Roll >= 5 Then
                Injury = CShort(Int(10 * Rnd()) + 31)
            Else
                Injury = CShort(Int(10 * Rnd()) + 21)
            End If

            'now then, do a random day of injury!
            InjuryWord = modGlobal.InjuryList.Item(Injury).InjuryCode
            ' TimeH falls between Int(MaxTime/2)+1 and that value plus Int(MaxTime/2+1)-1.
            ' Example: MaxTime 7 gives Int(4.5)=4 possible offsets added to Int(3.5)+1=4, so 4 to
            ' 7; MaxTime 10 gives 6 offsets from 6, so 6 to 11.
            TimeH = CShort(Int(Int(modGlobal.InjuryList.Item(Injury).MaxTime / 2 + 1) * Rnd()) + Int(modGlobal.InjuryList.Item(Injury).MaxTime / 2) + 1)
            'update PlayerList and add an injury on the record
            modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).TimeInjured = TimeH
            ' InjuryLength keeps the value set here even when the aggravation path below raises
            ' TimeInjured.
            modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).InjuryLength = TimeH
            'injury day set...
            modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).DayInjured = modGlobal.League.GameDate
            'injury entry set
            modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).InjuryID = Injury

            ' Every ID chosen above is at least 21, so a new injury here always records a
            ' transaction; the same test in ApplyInjury2 does filter out IDs 1 to 10.
            If Injury > 10 Then
                ' Raises the Jet lock limit, opens working.pbb in the saves folder beside the
                ' executable exclusively and writable, and appends one Transactions row; the file
                ' must exist for OpenDatabase to succeed.
                modGlobal.DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                dbTemp = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                Temp_RS = dbTemp.OpenRecordset("Transactions")
                Temp_RS.AddNew()
                Temp_RS.Fields("PlayerID").Value = modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).UniqueID
                Temp_RS.Fields("PlayerName").Value = modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).GetFirstName() & " " & modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).GetLastName()
                Temp_RS.Fields("Day").Value = modGlobal.League.GameDate
                Temp_RS.Fields("Season").Value = modGlobal.League.SeasonID
                Temp_RS.Fields("Transaction").Value = "+ Injured with " & modGlobal.InjuryList.Item(Injury).GetInjuryName() & " (" & modGlobal.ConvertDate(modGlobal.League.GameDate) & ")"
                Temp_RS.Fields("TeamID").Value = 0
                Temp_RS.Update()
                Temp_RS.Close()
                ' Releasing the COM references right after Close frees the database handle at once
                ' instead of leaving it to the finalizer.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Temp_RS)
                dbTemp.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbTemp)
            End If

        Else 'real time > 0, add on time
            ' Aggravation reuses the player's current InjuryID, draws a fresh duration from its
            ' MaxTime, and keeps whichever is longer; InjuryLength, DayInjured and InjuryID are
            ' left unchanged. Example: 3 left and a draw of 5 sets TimeInjured to 5, while 8 left
            ' and a draw of 5 keeps 8.
            Injury = modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).InjuryID
            InjuryWord = modGlobal.InjuryList.Item(Injury).InjuryCode
            TimeH = CShort(Int(Int(modGlobal.InjuryList.Item(Injury).MaxTime / 2 + 1) * Rnd()) + Int(modGlobal.InjuryList.Item(Injury).MaxTime / 2) + 1)

            If TimeH > modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).TimeInjured Then
                modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).TimeInjured = TimeH
            End If

            ' Only current injuries with IDs above 10 produce an "Aggravated injury" row, and that
            ' row names no injury.
            If modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).InjuryID > 10 Then
                modGlobal.DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                dbTemp = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                Temp_RS = dbTemp.OpenRecordset("Transactions")
                Temp_RS.AddNew()
                Temp_RS.Fields("PlayerID").Value = modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).UniqueID
                Temp_RS.Fields("PlayerName").Value = modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).GetFirstName() & " " & modGlobal.PlayerList.Item(RosterArray(Side, ArrayLoc).PlayerID).GetLastName()
                Temp_RS.Fields("Day").Value = modGlobal.League.GameDate
                Temp_RS.Fields("Season").Value = modGlobal.League.SeasonID
                Temp_RS.Fields("Transaction").Value = "+ Aggravated injury (" & modGlobal.ConvertDate(modGlobal.League.GameDate) & ")"
                Temp_RS.Fields("TeamID").Value = 0
                Temp_RS.Update()
                Temp_RS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Temp_RS)
                dbTemp.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbTemp)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True when a player both loses a durability-scaled roll and logged more than 60
    ''' seconds; it changes no player data. The durability band sets the roll range, and a roll of 1
    ''' to 5 counts as an injury, so the odds are 5 in Chance. Durability 85 gives 5/275, about
    ''' 1.8%, while durability 10 gives 5/70, about 7.1%, so higher durability means fewer injuries.
    ''' </summary>
    Function PostGameInjury(ByRef InjuredTeam As Short, ByRef InjuredPlayer As Short) As Boolean
        'determines if the injured player is likely to miss a game (or 2)
        Dim Chance As Short
        Dim RollResult As Short


        'for now (liklihood modifier), using durability to set a bracked of rating which determines how "often" per 82
        'games said player will stick an injury in (random roll of 5 or less = injury).
        If RosterArray(InjuredTeam, InjuredPlayer).Durability >= 80 Then
            'chance is 2.75; 
            Chance = 275
        ElseIf RosterArray(InjuredTeam, InjuredPlayer).Durability >= 60 And RosterArray(InjuredTeam, InjuredPlayer).Durability < 80 Then
            'chance is 2.25
            Chance = 225
        ElseIf RosterArray(InjuredTeam, InjuredPlayer).Durability >= 40 And RosterArray(InjuredTeam, InjuredPlayer).Durability < 60 Then
            'chance is 1.35
            Chance = 135
        ElseIf RosterArray(InjuredTeam, InjuredPlayer).Durability >= 20 And RosterArray(InjuredTeam, InjuredPlayer).Durability < 40 Then
            'chance is 1.00
            Chance = 100
        Else
            'chance is .7
            Chance = 70
        End If

        ' Int(Chance * Rnd()) + 1 spans 1 to Chance, so exactly 5 of the Chance outcomes pass the
        ' test below.
        RollResult = CShort(Int(Chance * Rnd()) + 1)

        If RollResult <= 5 Then
            ' A player with 60 seconds or less is never injured, even on a losing roll.
            If PlayerStats(InjuredTeam, InjuredPlayer).SecondsPlayed > (60) Then
                PostGameInjury = True
            Else
                PostGameInjury = False
            End If
        Else
            PostGameInjury = False
        End If

    End Function
    ''' <summary>
    ''' Works like ApplyInjury but draws from IDs 1 to 30, and rolls the injury and its length
    ''' before checking the player's state. On an existing injury, the new length is added on top of
    ''' the remaining time rather than compared with it.
    ''' </summary>
    Private Sub ApplyInjury2(ByRef side As Short, ByRef ArrayLoc As Short)

        Dim TimeH As Short
        Dim Temp_RS As DAO.Recordset
        Dim dbTemp As DAO.Database
        Dim Roll As Short
        Dim Roll2 As Short
        Dim Injury As Short
        Dim InjuryWord As Short

        'stuff to determine what injury type is applied.  First we must roll a chance, then determine severity.
        'apply an injury if necessary.

        Roll = CShort(Int(100 * Rnd()) + 1)
        ' Rolls of 66 to 100 (35%) pick 21 to 30, 16 to 65 (50%) pick 11 to 20, and 1 to 15 (15%)
        ' pick 1 to 10. Example: a roll of 40 with Rnd 0.9 gives Int(9)+11 = 20.
        If Roll > 65 Then
            Roll2 = CShort(Int(10 * Rnd()) + 21)
        ElseIf Roll > 15 Then
            Roll2 = CShort(Int(10 * Rnd()) + 11)
        Else
            Roll2 = CShort(Int(10 * Rnd()) + 1)
        End If


        'now then, do a random day of injury!
        Injury = Roll2
        InjuryWord = modGlobal.InjuryList.Item(Injury).InjuryCode
        ' Same duration formula as in ApplyInjury, based on the freshly rolled injury's MaxTime
        ' even when the player is already hurt.
        TimeH = CShort(Int(Int(modGlobal.InjuryList.Item(Injury).MaxTime / 2 + 1) * Rnd()) + Int(modGlobal.InjuryList.Item(Injury).MaxTime / 2) + 1)

        If modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).TimeInjured <= 0 Then
            'update PlayerList and add an injury on the record
            modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).TimeInjured = TimeH
            modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).InjuryLength = TimeH
            'injury day set...
            modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).DayInjured = modGlobal.League.GameDate
            'injury entry set
            modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).InjuryID = Injury

            ' Injuries 1 to 10, about 15% of draws, are set on the player but leave no
            ' Transactions row.
            If Injury > 10 Then
                modGlobal.DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                dbTemp = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                Temp_RS = dbTemp.OpenRecordset("Transactions")
                Temp_RS.AddNew()
                Temp_RS.Fields("PlayerID").Value = modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).UniqueID
                Temp_RS.Fields("PlayerName").Value = modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).GetFirstName() & " " & modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).GetLastName()
                Temp_RS.Fields("Day").Value = modGlobal.League.GameDate
                Temp_RS.Fields("Season").Value = modGlobal.League.SeasonID
                Temp_RS.Fields("Transaction").Value = "+ Injured with " & modGlobal.InjuryList.Item(Injury).GetInjuryName() & " (" & modGlobal.ConvertDate(modGlobal.League.GameDate) & ")"
                Temp_RS.Fields("TeamID").Value = 0
                Temp_RS.Update()
                Temp_RS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Temp_RS)
                dbTemp.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbTemp)
            End If
        Else 'real time > 0, add on time
            ' Extension is cumulative: 4 left plus a draw of 6 gives 10. The rolled Injury is
            ' discarded here; the player keeps the old InjuryID, InjuryLength and DayInjured, and
            ' whether the row below is written depends on that old ID.
            modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).TimeInjured = modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).TimeInjured + TimeH
            If modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).InjuryID > 10 Then
                modGlobal.DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                dbTemp = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                Temp_RS = dbTemp.OpenRecordset("Transactions")
                Temp_RS.AddNew()
                Temp_RS.Fields("PlayerID").Value = modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).UniqueID
                Temp_RS.Fields("PlayerName").Value = modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).GetFirstName() & " " & modGlobal.PlayerList.Item(RosterArray(side, ArrayLoc).PlayerID).GetLastName()
                Temp_RS.Fields("Day").Value = modGlobal.League.GameDate
                Temp_RS.Fields("Season").Value = modGlobal.League.SeasonID
                Temp_RS.Fields("Transaction").Value = "+ Aggravated injury (" & modGlobal.ConvertDate(modGlobal.League.GameDate) & ")"
                Temp_RS.Fields("TeamID").Value = 0
                Temp_RS.Update()
                Temp_RS.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Temp_RS)
                dbTemp.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(dbTemp)
            End If
        End If


    End Sub
End Class
