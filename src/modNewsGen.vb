' Writes news stories into the MediaNews table of the working save database. MakeGameStory first
' calls GeneratePossibleTitles, which finds the game in the schedule, fills the module-level team
' slots and the POTG player's score, and sets the story value. MakeGameStory then picks a headline
' from that state and writes one row. MakeAwardStory writes an award headline directly. Arrays are
' used from index 1, and slot 1 of m_GameTeams holds the higher-scoring side.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Module modNewsGen
    ''' <summary>
    ''' Only element 1 of m_WinPlayers ever receives a player; indexes 1 to 3 of both arrays are
    ''' cleared for each game and index 0 is never touched.
    ''' </summary>
    Private m_WinPlayers(3) As PlayerScore
    Private m_LossPlayers(3) As PlayerScore
    ''' <summary>
    ''' Index 1 is the winning side and index 2 the losing side, as assigned in
    ''' GeneratePossibleTitles.
    ''' </summary>
    Private m_GameTeams(2) As TeamScore
    Private m_iStoryValue As Short

    ''' <summary>
    ''' GameDate and GameID must identify a game in ScheduleList; GameDate selects the schedule day,
    ''' while the Day field and the date thresholds read League.GameDate instead.
    ''' </summary>
    Public Sub MakeGameStory(ByRef GameDate As Short, ByRef GameID As String)

        'data generation routine
        GeneratePossibleTitles(GameDate, GameID)

        'check special events first, then biggest win
        Dim wtitle As Short
        ' Scores 1000 and 1001 are markers for a triple double by a player on the winning or
        ' losing side; any other score, including 0 when no stats were found, gives the plain
        ' result headline.
        If m_WinPlayers(1).Score = 1000 Then
            wtitle = 1
        ElseIf m_WinPlayers(1).Score = 1001 Then
            wtitle = 2
        Else
            wtitle = 3
        End If

        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        DAODBEngine_definst.SetOption(62, 15000)
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True)

        rs = db.OpenRecordset("MediaNews")
        rs.AddNew()
        rs.Fields("Day").Value = League.GameDate + 1
        rs.Fields("StoryType").Value = 5
        If wtitle = 1 Then
            'triple double
            rs.Fields("Title").Value = m_WinPlayers(1).LastName & "'s triple double leads " & m_GameTeams(1).TeamName & " to victory"
        ElseIf wtitle = 2 Then
            'triple double loss
            rs.Fields("Title").Value = m_WinPlayers(1).LastName & "'s triple double not enough in loss"
        ElseIf wtitle = 3 Then
            'game result
            Dim wverb As String
            ' An upset needs the loser's WinPct at least 200 above the winner's and
            ' League.GameDate of 165 or later; otherwise the margin decides.
            If m_GameTeams(2).WinPct - m_GameTeams(1).WinPct >= 200 And League.GameDate >= 165 Then
                'upset
                wverb = GetSynonym("upset")
            ElseIf m_GameTeams(1).Score - m_GameTeams(2).Score <= 12 Then
                'defeat
                wverb = GetSynonym("defeat")
            Else
                'blowout
                wverb = GetSynonym("blowout")
            End If

            rs.Fields("Title").Value = m_GameTeams(1).TeamName & " " & wverb & " " & m_GameTeams(2).TeamName & " " & m_GameTeams(1).Score & "-" & m_GameTeams(2).Score
        End If

        rs.Fields("Story").Value = ""
        rs.Fields("RefID").Value = GameID
        rs.Fields("MainTeam").Value = m_GameTeams(1).TeamID
        rs.Fields("SecondTeam").Value = m_GameTeams(2).TeamID

        ' IDs up to League.NumTeams or above 500 go to league 1, IDs up to 48 to league 2, both
        ' with their TeamList division; the rest go to league 3 with GetEuroDivision.
        If m_GameTeams(1).TeamID <= League.NumTeams Or m_GameTeams(1).TeamID > 500 Then
            rs.Fields("League").Value = 1
            rs.Fields("Division").Value = TeamList.Item(m_GameTeams(1).TeamID).DivisionID
        ElseIf m_GameTeams(1).TeamID <= 48 Then
            rs.Fields("League").Value = 2
            rs.Fields("Division").Value = TeamList.Item(m_GameTeams(1).TeamID).DivisionID
        Else
            rs.Fields("League").Value = 3
            rs.Fields("Division").Value = GetEuroDivision(m_GameTeams(1).TeamID)
        End If
        rs.Fields("StoryValue").Value = m_iStoryValue


        ' The recordset is closed and released before the database, with each COM reference
        ' released at once rather than left to garbage collection.
        rs.Update(1, False)
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

    End Sub
    Private Sub GeneratePossibleTitles(ByRef GameDate As Short, ByRef GameID As String)
        Dim j As Short
        For j = 1 To 3
            m_WinPlayers(j).PID = 0
            m_WinPlayers(j).Score = 0
            m_LossPlayers(j).PID = 0
            m_LossPlayers(j).Score = 0
        Next

        m_iStoryValue = 0
        Dim iStartGame As Short = 1
        Dim iEndGame As Short = ScheduleList(GameDate).Count
        Dim opt As Short

        For j = iStartGame To iEndGame
            ' Only the game whose GameNo equals GameID fills the team slots and sets opt from its
            ' POTG field; opt stays 0 if no game matches.
            With ScheduleList(GameDate).Item(j)
                If .GameNo = GameID Then
                    ' A tie puts the visitor in slot 1, the same as a visitor win.
                    If .HomeScore > .VisitorScore Then
                        m_GameTeams(1).TeamID = .Home
                        m_GameTeams(1).Score = .HomeScore
                        m_GameTeams(1).TeamName = TeamList.Item(m_GameTeams(1).TeamID).GetTeamName
                        m_GameTeams(1).WinPct = TeamList.Item(m_GameTeams(1).TeamID).WinPct
                        m_GameTeams(2).TeamID = .Visitor
                        m_GameTeams(2).Score = .VisitorScore
                        m_GameTeams(2).TeamName = TeamList.Item(m_GameTeams(2).TeamID).GetTeamName
                        m_GameTeams(2).WinPct = TeamList.Item(m_GameTeams(2).TeamID).WinPct
                    Else
                        m_GameTeams(2).TeamID = .Home
                        m_GameTeams(2).Score = .HomeScore
                        m_GameTeams(2).TeamName = TeamList.Item(m_GameTeams(2).TeamID).GetTeamName
                        m_GameTeams(2).WinPct = TeamList.Item(m_GameTeams(2).TeamID).WinPct
                        m_GameTeams(1).TeamID = .Visitor
                        m_GameTeams(1).Score = .VisitorScore
                        m_GameTeams(1).TeamName = TeamList.Item(m_GameTeams(1).TeamID).GetTeamName
                        m_GameTeams(1).WinPct = TeamList.Item(m_GameTeams(1).TeamID).WinPct
                    End If
                    opt = .POTG
                End If
            End With
        Next j

        ' Zeroing both WinPct values makes the upset test and the 600-and-600 test fail early in
        ' the season.
        If League.GameDate < 134 Then
            'neither team has winpct before this point
            For j = 1 To 2
                m_GameTeams(j).WinPct = 0
            Next

        End If

        If opt > 0 Then
            'check triple double
            Dim tTD As Short = 0
            Dim NumDoubles As Short
            With PlayerList.Item(opt)
                ' Without a stat entry for this game the scores stay reset, the story value stays
                ' 0 and the plain result headline is used.
                If Not .clsGameStatsList.Item(GameID) Is Nothing Then
                    ' Points, blocks and steals count double: 25 points, 8 assists, 3 ORebs, 7
                    ' DRebs, 1 block and 2 steals give 50+8+3+7+2+4 = 74.
                    tTD = (.clsGameStatsList.Item(GameID).Points * 2) + .clsGameStatsList.Item(GameID).Assists + .clsGameStatsList.Item(GameID).ORebs + .clsGameStatsList.Item(GameID).DRebs + (.clsGameStatsList.Item(GameID).Blocks * 2) + (.clsGameStatsList.Item(GameID).Steals * 2)
                    NumDoubles = 0
                    ' Rebounds are combined before the test; in the example above points and
                    ' rebounds reach 10, so NumDoubles is 2 and 74 sets the story value to 2.
                    If .clsGameStatsList.Item(GameID).Points >= 10 Then NumDoubles = NumDoubles + 1
                    If .clsGameStatsList.Item(GameID).ORebs + .clsGameStatsList.Item(GameID).DRebs >= 10 Then NumDoubles = NumDoubles + 1
                    If .clsGameStatsList.Item(GameID).Assists >= 10 Then NumDoubles = NumDoubles + 1
                    If .clsGameStatsList.Item(GameID).Steals >= 10 Then NumDoubles = NumDoubles + 1
                    If .clsGameStatsList.Item(GameID).Blocks >= 10 Then NumDoubles = NumDoubles + 1
                    ' m_iStoryValue starts at 0 for each game and is only raised here. A score of 80 or more
                    ' gives 4, and 60 or more gives 2. A triple double, or two teams at 600 or
                    ' more from League.GameDate 160 on, gives 3.
                    If tTD >= 80 And m_iStoryValue < 4 Then
                        m_iStoryValue = 4
                    ElseIf (m_iStoryValue < 3) And (NumDoubles >= 3 Or ((m_GameTeams(1).WinPct >= 600 And m_GameTeams(2).WinPct >= 600) And League.GameDate >= 160)) Then
                        m_iStoryValue = 3
                    ElseIf tTD >= 60 And m_iStoryValue < 2 Then
                        m_iStoryValue = 2
                    End If
                    ' The marker is chosen by which slot the player's team fills; a team matching
                    ' neither slot keeps the raw score.
                    If NumDoubles >= 3 Then
                        If .TeamID = m_GameTeams(1).TeamID Then
                            tTD = 1000
                        ElseIf .TeamID = m_GameTeams(2).TeamID Then
                            tTD = 1001
                        End If
                    End If

                    m_WinPlayers(1).LastName = .GetLastName
                    m_WinPlayers(1).PID = .PlayerID
                    m_WinPlayers(1).Score = tTD

                End If
            End With
        End If

    End Sub
    ''' <summary>
    ''' iPlayer is stored as RefID, and iTeam fills both MainTeam and SecondTeam.
    ''' </summary>
    Public Sub MakeAwardStory(ByVal sTitle As String, ByVal iTeam As Short, ByVal iPlayer As Short)

        DAODBEngine_definst.SetOption(62, 15000)
        Dim db As DAO.Database, rs As DAO.Recordset
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True)

        rs = db.OpenRecordset("MediaNews")
        rs.AddNew()
        rs.Fields("Day").Value = League.GameDate + 1
        rs.Fields("StoryType").Value = 3
        rs.Fields("Title").Value = PlayerList.Item(iPlayer).GetLastName & " named " & sTitle
        rs.Fields("Story").Value = ""
        rs.Fields("RefID").Value = iPlayer
        rs.Fields("MainTeam").Value = iTeam
        rs.Fields("SecondTeam").Value = iTeam

        ' There is no test for IDs above 500 here, so such a team falls to league 3.
        If iTeam <= League.NumTeams Then
            rs.Fields("League").Value = 1
            rs.Fields("Division").Value = TeamList.Item(iTeam).DivisionID
        ElseIf iTeam <= 48 Then
            rs.Fields("League").Value = 2
            rs.Fields("Division").Value = TeamList.Item(iTeam).DivisionID
        Else
            rs.Fields("League").Value = 3
            rs.Fields("Division").Value = GetEuroDivision(iTeam)
        End If
        ' Award stories carry a fixed StoryValue of 10, above the 0 to 4 range a game story can
        ' reach.
        rs.Fields("StoryValue").Value = 10


        rs.Update(1, False)
        rs.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        db.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

    End Sub
    Private Structure PlayerScore
        Dim PID As Short
        Dim LastName As String
        Dim Score As Short
    End Structure
    Private Structure TeamScore
        Dim TeamID As Short
        Dim TeamName As String
        Dim Score As Short
        Dim WinPct As Short
    End Structure

End Module
