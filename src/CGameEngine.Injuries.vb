' Decides whether a player in the current game gets hurt and applies the result to the player
' list. PostGameInjury only rolls a chance weighted by durability and changes no state.
' DetermineInjury and DetermineGMInjury pick an injury from InjuryList, set the player's injury
' fields in PlayerList, and may append a row to the Transactions table of the working save file.
' All three find players through GameRoster, where the team and slot indexes select a roster box
' whose PlayerID keys PlayerList. A player who is already out keeps the current injury type and
' has its time extended, and the two routines extend it differently.
Option Strict Off
Option Explicit On

Partial Public Class CGameEngine

    ''' <summary>
    ''' Read-only view of m_Roster, indexed by team and roster slot; every lookup below goes through
    ''' it to reach a PlayerList key.
    ''' </summary>
    Private ReadOnly Property GameRoster As g_UPlayerBox(,)
        Get
            Return m_Roster
        End Get
    End Property

    ''' <summary>
    ''' Gives the player in this team and slot a new injury, or, if the player is already injured,
    ''' may lengthen the current one; neither ByRef argument is assigned.
    ''' </summary>
    Private Sub DetermineInjury(ByRef TeamID As Short, ByRef PlayerID As Short)

        Dim db As DAO.Database
        Dim tst As DAO.Recordset
        Dim rnd1 As Short
        Dim InjuryID As Short
        Dim InjuryCode As Short
        Dim InjuryLength As Short

        ' TimeInjured at zero or below means the player is healthy, so a fresh injury type is
        ' drawn.
        If PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured <= 0 Then

            rnd1 = CShort(Int(100 * Rnd()) + 1)

            ' Severity bands from the 1-100 roll: 90-100 (11%) gives IDs 51-54, 40-89 (50%) gives
            ' 41-50, 5-39 (35%) gives 31-40, and 1-4 (4%) gives 21-30; each of these IDs must
            ' exist in InjuryList.
            If rnd1 >= 90 Then
                InjuryID = CShort(Int(4 * Rnd()) + 51)
            ElseIf rnd1 >= 40 Then
                InjuryID = CShort(Int(10 * Rnd()) + 41)
            ElseIf rnd1 >= 5 Then
                InjuryID = CShort(Int(10 * Rnd()) + 31)
            Else
                InjuryID = CShort(Int(10 * Rnd()) + 21)
            End If

            InjuryCode = InjuryList.Item(InjuryID).InjuryCode
            ' Length is uniform from Int(MaxTime/2)+1 to 2*Int(MaxTime/2)+1; for MaxTime 10,
            ' Int(6*Rnd) gives 0-5 and adding 6 yields 6 to 11, and for MaxTime 7 it yields 4 to
            ' 7.
            InjuryLength = CShort(Int(Int(CDbl(InjuryList.Item(InjuryID).MaxTime / 2) + 1) * Rnd()) + Int(CDbl(InjuryList.Item(InjuryID).MaxTime / 2)) + 1)
            ' TimeInjured holds the remaining time, InjuryLength keeps the original length, and
            ' DayInjured stamps the game date.
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured = InjuryLength
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryLength = InjuryLength
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).DayInjured = League.GameDate
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryID = InjuryID

            ' Every ID drawn above is 21 or higher, so each fresh injury here is logged.
            If InjuryID > 10 Then
                ' The lock limit is raised before the working save is opened exclusively and
                ' writable.
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                tst = db.OpenRecordset("Transactions")
                tst.AddNew()
                tst.Fields("PlayerID").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).UniqueID
                tst.Fields("PlayerName").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetFirstName & " " & PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetLastName
                tst.Fields("Day").Value = League.GameDate
                tst.Fields("Season").Value = League.SeasonID
                tst.Fields("Transaction").Value = "+ Injured with " & InjuryList.Item(InjuryID).GetInjuryName & " (" & ConvertDate(League.GameDate) & ")"
                tst.Fields("TeamID").Value = 0
                tst.Update(,)
                tst.Close()
                ' Releasing the COM wrappers right after Close frees the file at once instead of
                ' at garbage collection, so a later exclusive open of the same file does not wait
                ' on it.
                System.Runtime.InteropServices.Marshal.ReleaseComObject(tst)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If
        Else

            ' Already injured: the stored injury type is kept and a fresh length is rolled from
            ' its MaxTime.
            InjuryID = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryID
            InjuryCode = InjuryList.Item(InjuryID).InjuryCode
            InjuryLength = CShort(Int(Int(CDbl(InjuryList.Item(InjuryID).MaxTime / 2) + 1) * Rnd()) + Int(CDbl(InjuryList.Item(InjuryID).MaxTime / 2)) + 1)

            ' The remaining time is only raised, never added to: with 3 left, a roll of 6 sets 6
            ' while a roll of 2 leaves 3. InjuryLength and DayInjured keep the first injury's
            ' values.
            If InjuryLength > PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured Then
                PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured = InjuryLength
            End If

            ' Checks the stored ID, which can be 10 or less when the injury came from
            ' DetermineGMInjury; such injuries are not logged.
            If PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryID > 10 Then
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                tst = db.OpenRecordset("Transactions")
                tst.AddNew()
                tst.Fields("PlayerID").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).UniqueID
                tst.Fields("PlayerName").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetFirstName & " " & PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetLastName
                tst.Fields("Day").Value = League.GameDate
                tst.Fields("Season").Value = League.SeasonID
                tst.Fields("Transaction").Value = "+ Aggravated injury (" & ConvertDate(League.GameDate) & ")"
                tst.Fields("TeamID").Value = 0
                tst.Update(,)
                tst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(tst)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only decides whether a player is hurt after the game and changes no state. Returns True when
    ''' a roll from 1 to malus lands at 5 or below and the player logged more than 60 seconds.
    ''' </summary>
    Public Function PostGameInjury(ByRef InjuredTeam As Short, ByRef InjuredPlayer As Short) As Boolean

        Dim malus As Short
        Dim rndinjury As Short

        ' Higher durability widens the roll range and lowers the odds: 5/275 is about 1.8% at 80
        ' or more, 5/225 about 2.2%, 5/135 about 3.7%, 5/100 is 5%, and 5/70 about 7.1% below 20.
        If GameRoster(InjuredTeam, InjuredPlayer).Durability >= 80 Then
            malus = 275
        ElseIf (GameRoster(InjuredTeam, InjuredPlayer).Durability >= 60 And GameRoster(InjuredTeam, InjuredPlayer).Durability < 80) Then
            malus = 225
        ElseIf (GameRoster(InjuredTeam, InjuredPlayer).Durability >= 40 And GameRoster(InjuredTeam, InjuredPlayer).Durability < 60) Then
            malus = 135
        ElseIf (GameRoster(InjuredTeam, InjuredPlayer).Durability >= 20 And GameRoster(InjuredTeam, InjuredPlayer).Durability < 40) Then
            malus = 100
        Else
            malus = 70
        End If

        rndinjury = CShort(Int(malus * Rnd()) + 1)

        If rndinjury <= 5 Then
            ' Stats come from m_RosterStats with the same team and slot indexes, so a player with
            ' 60 seconds or less never returns True.
            If m_RosterStats(InjuredTeam, InjuredPlayer).SecondsPlayed > 60 Then
                PostGameInjury = True
            Else
                PostGameInjury = False
            End If
        Else
            PostGameInjury = False
        End If

    End Function

    ''' <summary>
    ''' Applies a lighter injury: types come from IDs 1-30 instead of 21-54, and an existing injury
    ''' has the new length added to it.
    ''' </summary>
    Private Sub DetermineGMInjury(ByRef TeamID As Short, ByRef PlayerID As Short)

        Dim db As DAO.Database
        Dim tst As DAO.Recordset

        ' day to day injury


        ' determine injury type.

        Dim Rnd1 As Short

        Dim InjuryID As Short
        Dim InjuryCode As Short
        Dim InjuryLength As Short

        ' Roll 66-100 (35%) gives IDs 21-30, 16-65 (50%) gives 11-20, and 1-15 (15%) gives 1-10.
        ' Type and length are drawn before the player's state is checked, so the random sequence
        ' advances the same way on both paths.
        Rnd1 = CShort(Int(100 * Rnd()) + 1)

        If Rnd1 > 65 Then
            InjuryID = CShort(Int(10 * Rnd()) + 21)
        ElseIf Rnd1 > 15 Then
            InjuryID = CShort(Int(10 * Rnd()) + 11)
        Else
            InjuryID = CShort(Int(10 * Rnd()) + 1)
        End If

        InjuryCode = InjuryList.Item(InjuryID).InjuryCode
        InjuryLength = CShort(Int(Int(CDbl(InjuryList.Item(InjuryID).MaxTime / 2) + 1) * Rnd()) + Int(CDbl(InjuryList.Item(InjuryID).MaxTime / 2)) + 1)

        If PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured <= 0 Then

            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured = InjuryLength
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryLength = InjuryLength
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).DayInjured = League.GameDate
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryID = InjuryID

            ' IDs 1-10 set the injury fields but write no transaction row.
            If InjuryID > 10 Then
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                tst = db.OpenRecordset("Transactions")
                tst.AddNew()
                tst.Fields("PlayerID").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).UniqueID
                tst.Fields("PlayerName").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetFirstName & " " & PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetLastName
                tst.Fields("Day").Value = League.GameDate
                tst.Fields("Season").Value = League.SeasonID
                tst.Fields("Transaction").Value = "+ Injured with " & InjuryList.Item(InjuryID).GetInjuryName & " (" & ConvertDate(League.GameDate) & ")"
                tst.Fields("TeamID").Value = 0
                tst.Update(,)
                tst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(tst)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If
        Else

            ' Unlike DetermineInjury, the new length is added to the remaining time: 3 left plus a
            ' roll of 4 gives 7. The InjuryID just drawn is not stored, so the earlier type stays.
            PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).TimeInjured + InjuryLength

            ' Logging depends on the stored type, not the one just drawn.
            If PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).InjuryID > 10 Then
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
                tst = db.OpenRecordset("Transactions")
                tst.AddNew()
                tst.Fields("PlayerID").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).UniqueID
                tst.Fields("PlayerName").Value = PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetFirstName & " " & PlayerList.Item(GameRoster(TeamID, PlayerID).PlayerID).GetLastName
                tst.Fields("Day").Value = League.GameDate
                tst.Fields("Season").Value = League.SeasonID
                tst.Fields("Transaction").Value = "+ Aggravated injury (" & ConvertDate(League.GameDate) & ")"
                tst.Fields("TeamID").Value = 0
                tst.Update(,)
                tst.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(tst)
                db.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
            End If
        End If

    End Sub


End Class
