' Moves a team's settings between the players of a shared league as fixed-layout binary files.
' CreateMPBinary copies the loaded team's strategy, roster, coach offers, cap data, free-agent
' offers and training plan into the private structures below. It writes them with FilePut in a
' fixed order, then either reports the local path or uploads the file by FTP through LoadFile.
' DownloadFiles fetches a named team file from the FTP site into the league folder and deletes the
' remote copy. ReadMPBinary reads the records back in the same order, checks them against the
' current league and applies them. The file has no field names or section markers, so the writer
' and reader must keep the record order and every structure's layout identical.
Imports System.Net
Imports System.IO
Module modMultiplayer

    ''' <summary>
    ''' Holds the team's coach offers. Each array gets indices 0 to 4 from Initialize, but only
    ''' slots 1 to 4 are filled, so slot 0 stays zero and is still written to the file.
    ''' </summary>
    Private Structure tCoach
        Dim CoachOffering() As Short
        Dim CoachOfferSalary() As Integer
        Dim CoachOfferYears() As Short
        ''' <summary>
        ''' Array fields of a structure cannot be declared with a size, so Initialize must run
        ''' before the arrays are filled by the writer.
        ''' </summary>
        Public Sub Initialize()
        ReDim CoachOffering(4)
        ReDim CoachOfferSalary(4)
        ReDim CoachOfferYears(4)
        End Sub
    End Structure

    ''' <summary>
    ''' Holds the team's cap status and exception flags, with 50 target slots (1 to 50 used).
    ''' iFAPlayers tells the reader how many tFreeAgent records follow this record in the file.
    ''' </summary>
    Private Structure tCapSpace
        Dim CapStatus As Integer
        Dim UsedLowException As Boolean
        Dim UsedMidException As Boolean
        Dim OfferedLowException As Boolean
        Dim OfferedMidException As Boolean
        Dim Targets() As Short
        Dim iFAPlayers As Short
        Public Sub Initialize()
            ReDim Targets(50)
        End Sub
    End Structure
    ''' <summary>
    ''' Holds one team's offer to one free agent, with offer slots 1 to 7. One such record is
    ''' written for each counted free agent, directly after the cap record.
    ''' </summary>
    Private Structure tFreeAgent
        Dim PlayerID As Short
        Dim SalaryOffer() As Integer
        Dim OptionOffer() As Integer
        Dim TotalSalary As Integer
        Dim AvgSalary As Integer
        Dim SalaryYears As Short
        Dim Exception As Boolean
        Public Sub Initialize()
            ReDim SalaryOffer(7)
            ReDim OptionOffer(7)
        End Sub
    End Structure
    ''' <summary>
    ''' Holds a snapshot of the roster, depth chart, playbook and the substitution and locked
    ''' matrices (rows 1 to 5 and columns 1 to 26 used). The reader compares CurrentPlayers and
    ''' RosterPlayers (slots 1 to 20) with the live roster before it applies any of this.
    ''' </summary>
    Private Structure tRoster
        Dim NumPlayers As Short
        Dim NumInactive As Short
        Dim DepthChart() As Short
        Dim CurrentPlayers() As Short
        Dim SubMatrix(,) As Short
        Dim LockedMatrix(,) As Short
        Dim Playbook() As Short
        Dim UseCoachSetting As Boolean
        Dim PlanSpend As Short
        Dim PlanWin As Short
        Dim RosterPlayers() As tMPlayer
        Public Sub Initialize()
        ReDim DepthChart(15)
        ReDim CurrentPlayers(20)
        ReDim SubMatrix(5, 26)
        ReDim LockedMatrix(5, 26)
        ReDim Playbook(10)
        ReDim RosterPlayers(20)
        End Sub
    End Structure
    ''' <summary>
    ''' Holds one roster slot's position flags, inactive flag, sub-out value and three attitude
    ''' values. A PlayerID of 0 marks an empty slot, which both methods skip.
    ''' </summary>
    Private Structure tMPlayer
        Dim PlayerID As Short
        Dim DepthPG As Boolean
        Dim DepthSG As Boolean
        Dim DepthSF As Boolean
        Dim DepthPF As Boolean
        Dim DepthC As Boolean
        Dim Inactive As Boolean
        Dim SubOut As Short
        Dim AttitudeC As Double
        Dim AttitudeT As Double
        Dim AttitudeO As Double
    End Structure
    ''' <summary>
    ''' This is the first record of every file. The reader uses Day and Team to reject a file from
    ''' another game date or team. NPID selects which NonPlayerList entry receives the strategy
    ''' values that follow.
    ''' </summary>
    Private Structure tNonPlayer
        Dim Day As Short
        Dim Team As Short
        Dim NPID As Short 'NPID of Team Owner
        Dim Rotation As Short
        Dim PlayerPref As Short
        Dim FullCtD As Short
        Dim ZoneD As Short
        Dim DefIntesity As Short
        Dim CrashDefReb As Short
        Dim CrashOffReb As Short
        Dim OffPace As Short
    End Structure
    ''' <summary>
    ''' This is the last record of the file. It holds team-level training values and five
    ''' per-position arrays (slots 1 to 5). Its per-player entries are filled only for slots 1 to
    ''' NumPlayers, and the rest keep PlayerID 0.
    ''' </summary>
    Private Structure TeamComm
        Dim TC_Pos_Hdl() As Short
        Dim TC_Pos_Pass() As Short
        Dim TC_Pos_Reb() As Short
        Dim TC_Pos_Def() As Short
        Dim TC_Pos_Off() As Short
        Dim TC_Team_Scrimmage As Short 'Split 50/50 Starters/backups
        Dim TC_Team_Film As Short 'Shut it down boys, know your opponent.
        Dim TC_Team_Running As Short 'Based on OffPace
        Dim TC_Team_OffSet As Short 'Minor changes, system.
        Dim TC_Team_DefSet As Short 'What they are running on D
        Dim TC_Team_Strategy As Short 'What are they focused on.
        Dim TCPlayers() As TCPlayer
        Public Sub Initialize()
            ReDim TC_Pos_Hdl(5)
            ReDim TC_Pos_Pass(5)
            ReDim TC_Pos_Reb(5)
            ReDim TC_Pos_Def(5)
            ReDim TC_Pos_Off(5)
            ReDim TCPlayers(20)
        End Sub
    End Structure
    Private Structure TCPlayer
        Dim PlayerID As Short
        Dim TC_FT As Short 'Expeiremental on Coachability LIMIT
        Dim TC_FGD As Short 'Personal focus. LIMIT
        Dim TC_FGI As Short 'Personal focus. LIMIT
        Dim TC_FGJ As Short 'Personal focus. LIMIT
        Dim TC_3PT As Short 'Personal focus. LIMIT
        Dim TC_Agility As Short ' Fitness LIMIT
        Dim TC_WeightTrain As Short 'Fitness LIMIT
        Dim TC_FreeTime As Short 'Attitude/Dunks/Fast Break
    End Structure
    ''' <summary>
    ''' Exports the loaded team as six sections in a fixed order: non-player settings, roster, coach
    ''' offers, cap record, iFAPlayers free-agent records, then the training record. For team 7 the
    ''' file is Team7.tem, in the Multiplayer folder's subfolder named by GetSaveName(0) under the
    ''' application directory.
    ''' </summary>
    Public Sub CreateMPBinary()
        Dim player As Short
        Dim player2 As Short
        Dim Coach As tCoach
        Dim Cap As tCapSpace
        Dim FreeAgent As tFreeAgent
        Dim Roster As tRoster
        Dim NonPlayerDetails As tNonPlayer
        Dim TeamCommm As TeamComm
        Dim iTeam As Short
        Dim sDir As String
        Dim strCheck As String
        Dim NPID As String

        iTeam = League.TeamLoaded
        NPID = CStr(iTeam)

        'Check for direcotry
        sDir = Dir(My.Application.Info.DirectoryPath & "\Multiplayer", FileAttribute.Directory)
        ' Dir returns an empty string when nothing matches, so the folder is created only on the
        ' first export. The league subfolder below is handled the same way.
        If sDir = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\Multiplayer\")
        End If

        strCheck = My.Application.Info.DirectoryPath & "\Multiplayer\" & League.GetSaveName(0)
        sDir = Dir(strCheck, FileAttribute.Directory)
        If sDir = "" Then
            MkDir(strCheck & "\")
        End If

        strCheck = strCheck & "\Team" & NPID & ".tem"

        ' sFile is the bare name used as the remote file name on upload, while strCheck is the
        ' full local path that is opened, uploaded and then removed.
        Dim sFile As String = "Team" & NPID & ".tem"
        'Create File
        FileOpen(7, strCheck, OpenMode.Binary, OpenAccess.Write)

        'Write NPNonplayerdetails
        NonPlayerDetails.Day = League.GameDate
        NonPlayerDetails.Team = iTeam
        ' NPID stores UserLoaded, not the team number. The reader uses this value as the
        ' NonPlayerList key when it applies the strategy values.
        NonPlayerDetails.NPID = CShort(UserLoaded)
        With NonPlayerList.Item(UserLoaded)
            NonPlayerDetails.Rotation = .Rotation
            NonPlayerDetails.PlayerPref = .PlayerPref
            NonPlayerDetails.FullCtD = .FullCtD
            NonPlayerDetails.ZoneD = .ZoneD
            NonPlayerDetails.DefIntesity = .DefIntesity
            NonPlayerDetails.CrashDefReb = .CrashDefReb
            NonPlayerDetails.CrashOffReb = .CrashOffReb
            NonPlayerDetails.OffPace = .OffPace
        End With

        ' Written first because the reader checks this record's Day and Team before it reads
        ' anything else.
        FilePut(7, NonPlayerDetails)

        'Write Roster
        Roster.Initialize()
        With TeamList.Item(iTeam)
            Roster.NumInactive = .NumInactive
            Roster.NumPlayers = .NumPlayers
            Roster.UseCoachSetting = .UseCoachSetting
            Roster.PlanSpend = .PlanSpend
            Roster.PlanWin = .PlanWin

            ' The loops here and below start at 1, so index 0 of every array keeps its default
            ' value.
            For player = 1 To 10
                Roster.Playbook(player) = .GetPlaybook(player)
            Next player

            For player = 1 To 15
                Roster.DepthChart(player) = .GetDepthChart(player)
            Next player
            For player = 1 To 20
                Roster.CurrentPlayers(player) = .GetCurrentPlayers(player)
                Roster.RosterPlayers(player).PlayerID = .GetCurrentPlayers(player)
                ' An ID of 0 is an empty slot, so no PlayerList lookup is made and the slot's
                ' flags and values stay False or zero.
                If Roster.RosterPlayers(player).PlayerID > 0 Then
                    With PlayerList.Item(Roster.RosterPlayers(player).PlayerID)
                        Roster.RosterPlayers(player).DepthC = .DepthC
                        Roster.RosterPlayers(player).DepthPF = .DepthPF
                        Roster.RosterPlayers(player).DepthPG = .DepthPG
                        Roster.RosterPlayers(player).DepthSF = .DepthSF
                        Roster.RosterPlayers(player).DepthSG = .DepthSG
                        Roster.RosterPlayers(player).Inactive = .Inactive
                        Roster.RosterPlayers(player).SubOut = .SubOut
                        Roster.RosterPlayers(player).AttitudeC = .AttitudeC
                        Roster.RosterPlayers(player).AttitudeO = .AttitudeO
                        Roster.RosterPlayers(player).AttitudeT = .AttitudeT
                    End With
                End If
            Next player

            ' Copies the full 5 by 26 grid of both matrices, cell by cell, through the team's
            ' getters.
            For player = 1 To 5
                For player2 = 1 To 26
                    Roster.SubMatrix(player, player2) = .GetSubMatrix(player, player2)
                    Roster.LockedMatrix(player, player2) = .GetLockedMatrix(player, player2)
                Next player2
            Next player

        End With
        ' Written second, after the non-player record, so the reader can compare the roster before
        ' it reads the coach and cap sections.
        FilePut(7, Roster)

        'Write Coach
        Coach.Initialize()
        With TeamList.Item(iTeam)

            For player = 1 To 4
                Coach.CoachOffering(player) = .GetCoachOffering(player)
                Coach.CoachOfferSalary(player) = .GetCoachOfferSalary(player)
                Coach.CoachOfferYears(player) = .GetCoachOfferYears(player)
            Next player
        End With

        FilePut(7, Coach)
        'Write Cap Info

        Cap.Initialize()

        With TeamList.Item(iTeam)
            Cap.CapStatus = .CapStatus
            Cap.UsedLowException = .UsedLowException
            Cap.UsedMidException = .UsedMidException
            Cap.OfferedLowException = .OfferedLowException
            Cap.OfferedMidException = .OfferedMidException
            For player = 1 To 50
                Cap.Targets(player) = .GetTargets(player)
            Next player

            ' Caps the count of free-agent records. For example, 30 free agents give 30 records,
            ' while 2500 give only the first 2000 by position in FAList.
            If FAList.Count < 2000 Then
                Cap.iFAPlayers = FAList.Count
            Else
                Cap.iFAPlayers = 2000
            End If
        End With

        FilePut(7, Cap)

        ' Initialized once and reused. Every field is overwritten before each FilePut, so no
        ' values carry over from one free agent to the next.
        FreeAgent.Initialize()

        ' The bound is iFAPlayers, not FAList.Count, so the number of records written equals the
        ' count stored in the cap record, which the reader loops over.
        For player = 1 To Cap.iFAPlayers
            FreeAgent.PlayerID = FAList.Item(player).PlayerID
            FreeAgent.AvgSalary = FAList.Item(player).GetAvgSalary(iTeam)
            FreeAgent.SalaryYears = FAList.Item(player).GetSalaryYears(iTeam)
            FreeAgent.TotalSalary = FAList.Item(player).GetTotalSalary(iTeam)
            FreeAgent.Exception = FAList.Item(player).GetException(iTeam)

            For player2 = 1 To 7
                FreeAgent.SalaryOffer(player2) = FAList.Item(player).GetSalaryOffer(iTeam, player2)
                FreeAgent.OptionOffer(player2) = FAList.Item(player).GetOptionOffer(iTeam, player2)

            Next player2
            FilePut(7, FreeAgent)
        Next player

        'Write Team Commm
        TeamCommm.Initialize()

        With TeamList.Item(iTeam)
            TeamCommm.TC_Team_DefSet = .TC_Team_DefSet
            TeamCommm.TC_Team_Film = .TC_Team_Film
            TeamCommm.TC_Team_OffSet = .TC_Team_OffSet
            TeamCommm.TC_Team_Running = .TC_Team_Running
            TeamCommm.TC_Team_Scrimmage = .TC_Team_Scrimmage
            TeamCommm.TC_Team_Strategy = .TC_Team_Strategy

            For player = 1 To 5
                TeamCommm.TC_Pos_Def(player) = .GetTC_Pos_Def(player)
                TeamCommm.TC_Pos_Hdl(player) = .GetTC_Pos_Hdl(player)
                TeamCommm.TC_Pos_Off(player) = .GetTC_Pos_Off(player)
                TeamCommm.TC_Pos_Pass(player) = .GetTC_Pos_Pass(player)
                TeamCommm.TC_Pos_Reb(player) = .GetTC_Pos_Reb(player)
            Next

            ' Only slots 1 to NumPlayers are filled, and they get no zero-ID check. Higher slots
            ' keep PlayerID 0 in the written record.
            For player = 1 To .NumPlayers
                TeamCommm.TCPlayers(player).PlayerID = .GetCurrentPlayers(player)
                With PlayerList.Item(TeamCommm.TCPlayers(player).PlayerID)
                    TeamCommm.TCPlayers(player).TC_3PT = .TC_3PT
                    TeamCommm.TCPlayers(player).TC_Agility = .TC_Agility
                    TeamCommm.TCPlayers(player).TC_FGD = .TC_FGD
                    TeamCommm.TCPlayers(player).TC_FGI = .TC_FGI
                    TeamCommm.TCPlayers(player).TC_FGJ = .TC_FGJ
                    TeamCommm.TCPlayers(player).TC_FreeTime = .TC_FreeTime
                    TeamCommm.TCPlayers(player).TC_FT = .TC_FT
                    TeamCommm.TCPlayers(player).TC_WeightTrain = .TC_WeightTrain

                End With
            Next player
        End With
        ' Written last, so the reader reaches it only after skipping or applying every free-agent
        ' record.
        FilePut(7, TeamCommm)

        ' The file must be closed before it is uploaded or deleted: LoadFile reopens it with
        ' File.OpenRead and Kill removes it.
        FileClose(7)
        ' The value "none" keeps the file on disk and shows its path. Otherwise the file is
        ' uploaded and the local copy deleted. LoadFile catches its WebException and shows it
        ' itself, so Kill runs after a successful upload and after a failed one alike.
        If League.GetFTPSite = "none" Then
            MsgBox("Your team multiplayer file has been saved here: " & strCheck & ".", MsgBoxStyle.OkOnly)
        Else
            LoadFile(strCheck, sFile)
            Kill(strCheck)
        End If

    End Sub
    ''' <summary>
    ''' Imports the file Team&lt;iTeamId&gt;.tem from the league folder, in the same section order
    ''' that CreateMPBinary writes. If no file is there, it returns without a message. It applies
    ''' the data in stages: the non-player settings after the Day and Team checks, everything else
    ''' only if the roster matches, and the free-agent offers only if the cap status also matches.
    ''' The file is closed and deleted at the end, whether or not its data was accepted.
    ''' </summary>
    Public Sub ReadMPBinary(ByVal iTeamId As Short)
        Dim player As Short
        Dim player2 As Short
        Dim PlayerId As Short
        Dim isRead As Boolean
        Dim Coach As tCoach
        Dim Cap As tCapSpace
        Dim FreeAgent As tFreeAgent
        Dim Roster As tRoster
        Dim NonPlayerDetails As tNonPlayer
        Dim TeamCommm As TeamComm
        Dim NPID As String
        Dim strCheck As String
        Dim sInput As String

        NPID = CStr(iTeamId)

        'Check for direcotry
        strCheck = My.Application.Info.DirectoryPath & "\Multiplayer\" & League.GetSaveName(0) & "\Team" & NPID & ".tem"
        ' With FileAttribute.Normal, Dir returns an empty string when the file is absent, which
        ' ends the import silently.
        sInput = Dir(strCheck, FileAttribute.Normal)

        If sInput = "" Then
            Exit Sub
        Else
            isRead = True
            FileOpen(7, strCheck, OpenMode.Binary, OpenAccess.Read)
        End If

        'Read NPNonplayerdetails
        FileGet(7, NonPlayerDetails)
        ' Because of the ElseIf, a date mismatch shows only the date message and the team check is
        ' not reached. Either failure skips all updates, but the file is still deleted at the end.
        If NonPlayerDetails.Day <> League.GameDate Then
            'Error End
            MsgBox("The file for the " & TeamList.Item(iTeamId).GetTeamName & " is not a current file")
            isRead = False
        ElseIf NonPlayerDetails.Team <> iTeamId Then
            'Error End
            MsgBox("The team listed in for file " & strCheck & " is not the " & TeamList.Item(iTeamId).GetTeamName)
            isRead = False
        End If

        If isRead Then

            ' These strategy values are applied before the roster checks. A file that is later
            ' rejected for a roster change has therefore already updated them.
            With NonPlayerList.Item(NonPlayerDetails.NPID)
                .Rotation = NonPlayerDetails.Rotation
                .PlayerPref = NonPlayerDetails.PlayerPref
                .FullCtD = NonPlayerDetails.FullCtD
                .ZoneD = NonPlayerDetails.ZoneD
                .DefIntesity = NonPlayerDetails.DefIntesity
                .CrashDefReb = NonPlayerDetails.CrashDefReb
                .CrashOffReb = NonPlayerDetails.CrashOffReb
                .OffPace = NonPlayerDetails.OffPace
            End With

            'Read Roster
            FileGet(7, Roster)
            With TeamList.Item(iTeamId)
                ' A player count or inactive count different from the team's current one marks the
                ' file invalid. For example, a team now at 13 players rejects a file written at
                ' 12.
                If Roster.NumPlayers <> .NumPlayers Or Roster.NumInactive <> .NumInactive Then isRead = False ' Flag so we error out.

                ' All 20 slots, empty ones included, must equal the live roster, so any signing,
                ' release or reordering since the export rejects the file. The second check
                ' requires the file's own RosterPlayers IDs to agree with its CurrentPlayers list.
                For player = 1 To 20
                    If Roster.CurrentPlayers(player) <> .GetCurrentPlayers(player) Then
                        isRead = False
                    End If
                    If Roster.RosterPlayers(player).PlayerID <> Roster.CurrentPlayers(player) Then
                        isRead = False
                    End If
                Next player
                If isRead Then
                    For player = 1 To 15
                        .SetDepthChart(Roster.DepthChart(player), player)
                    Next player

                    .UseCoachSetting = Roster.UseCoachSetting
                    .PlanSpend = Roster.PlanSpend
                    .PlanWin = Roster.PlanWin

                    For player = 1 To 10
                        .SetPlaybook(Roster.Playbook(player), player)
                    Next player

                    For player = 1 To 20
                        ' Repeats the slot comparison already passed above. Empty slots (ID 0) are
                        ' skipped, so no PlayerList lookup is made for them.
                        If Roster.CurrentPlayers(player) = .GetCurrentPlayers(player) Then
                            If Roster.RosterPlayers(player).PlayerID > 0 Then
                                With PlayerList.Item(Roster.RosterPlayers(player).PlayerID)
                                    .DepthC = Roster.RosterPlayers(player).DepthC
                                    .DepthPF = Roster.RosterPlayers(player).DepthPF
                                    .DepthPG = Roster.RosterPlayers(player).DepthPG
                                    .DepthSF = Roster.RosterPlayers(player).DepthSF
                                    .DepthSG = Roster.RosterPlayers(player).DepthSG
                                    .Inactive = Roster.RosterPlayers(player).Inactive
                                    .SubOut = Roster.RosterPlayers(player).SubOut
                                    .AttitudeC = Roster.RosterPlayers(player).AttitudeC
                                    .AttitudeO = Roster.RosterPlayers(player).AttitudeO
                                    .AttitudeT = Roster.RosterPlayers(player).AttitudeT
                                End With
                            End If
                        End If
                    Next player

                    For player = 1 To 5
                        For player2 = 1 To 26
                            .SetSubMatrix(Roster.SubMatrix(player, player2), player, player2)
                            .SetLockedMatrix(Roster.LockedMatrix(player, player2), player, player2)
                        Next player2
                    Next player

                    'Read Coach
                    FileGet(7, Coach)

                    ' Only slots 1 to 4 are applied, which matches the slots the writer filled.
                    For player = 1 To 4
                        .SetCoachOffering(Coach.CoachOffering(player), player)
                        .SetCoachOfferSalary(Coach.CoachOfferSalary(player), player)
                        .SetCoachOfferYears(Coach.CoachOfferYears(player), player)
                    Next player

                    'Read Cap Info
                    FileGet(7, Cap)
                    ' The exception flags and free-agent offers are applied only when the stored
                    ' cap status equals the team's current one. Otherwise the else branch still
                    ' reads past the records.
                    If Cap.CapStatus = .CapStatus Then
                        .UsedLowException = Cap.UsedLowException
                        .UsedMidException = Cap.UsedMidException

                        .OfferedLowException = Cap.OfferedLowException
                        .OfferedMidException = Cap.OfferedMidException

                        ' The loop count comes from the file's cap record. Each record's PlayerID
                        ' is converted to a string and used as the FAList key, so every stored ID
                        ' must be present in FAList under that key.
                        For player = 1 To Cap.iFAPlayers
                            FileGet(7, FreeAgent)
                            PlayerId = FreeAgent.PlayerID
                            FAList.Item(CStr(PlayerId)).SetAvgSalary(FreeAgent.AvgSalary, iTeamId)
                            FAList.Item(CStr(PlayerId)).SetSalaryYears(FreeAgent.SalaryYears, iTeamId)
                            FAList.Item(CStr(PlayerId)).SetTotalSalary(FreeAgent.TotalSalary, iTeamId)
                            FAList.Item(CStr(PlayerId)).SetException(FreeAgent.Exception, iTeamId)

                            For player2 = 1 To 7
                                FAList.Item(CStr(PlayerId)).SetSalaryOffer(FreeAgent.SalaryOffer(player2), iTeamId, player2)
                                FAList.Item(CStr(PlayerId)).SetOptionOffer(FreeAgent.OptionOffer(player2), iTeamId, player2)
                            Next player2
                        Next player
                    Else
                        ' The file holds the free agents' records all the same: they are read and left unused.
                        For player = 1 To Cap.iFAPlayers
                            FileGet(7, FreeAgent)
                        Next player
                    End If
                    'Read Team Commm

                    FileGet(7, TeamCommm)
                    .TC_Team_DefSet = TeamCommm.TC_Team_DefSet
                    .TC_Team_Film = TeamCommm.TC_Team_Film
                    .TC_Team_OffSet = TeamCommm.TC_Team_OffSet
                    .TC_Team_Running = TeamCommm.TC_Team_Running
                    .TC_Team_Scrimmage = TeamCommm.TC_Team_Scrimmage
                    .TC_Team_Strategy = TeamCommm.TC_Team_Strategy

                    For player = 1 To 5
                        .SetTC_Pos_Def(TeamCommm.TC_Pos_Def(player), player)
                        .SetTC_Pos_Hdl(TeamCommm.TC_Pos_Hdl(player), player)
                        .SetTC_Pos_Off(TeamCommm.TC_Pos_Off(player), player)
                        .SetTC_Pos_Pass(TeamCommm.TC_Pos_Pass(player), player)
                        .SetTC_Pos_Reb(TeamCommm.TC_Pos_Reb(player), player)
                    Next

                    ' Training values are copied only for slots whose stored ID equals the player
                    ' now in that slot, so a changed slot keeps its current values.
                    For player = 1 To .NumPlayers
                        If TeamCommm.TCPlayers(player).PlayerID = .GetCurrentPlayers(player) Then
                            With PlayerList.Item(TeamCommm.TCPlayers(player).PlayerID)
                                .TC_3PT = TeamCommm.TCPlayers(player).TC_3PT
                                .TC_Agility = TeamCommm.TCPlayers(player).TC_Agility
                                .TC_FGD = TeamCommm.TCPlayers(player).TC_FGD
                                .TC_FGI = TeamCommm.TCPlayers(player).TC_FGI
                                .TC_FGJ = TeamCommm.TCPlayers(player).TC_FGJ
                                .TC_FreeTime = TeamCommm.TCPlayers(player).TC_FreeTime
                                .TC_FT = TeamCommm.TCPlayers(player).TC_FT
                                .TC_WeightTrain = TeamCommm.TCPlayers(player).TC_WeightTrain
                            End With
                        End If
                    Next player
                Else
                    ' This message covers every roster-count or slot mismatch found above. In that
                    ' case the coach, cap, free-agent and training sections are not read at all.
                    MsgBox("The file for the " & TeamList.Item(iTeamId).GetTeamName & " contained an invalid change to their roster - data has not been updated")
                    isRead = False
                End If
            End With
        End If

        ' Runs on every path that opened the file, so each downloaded file is imported at most
        ' once and then removed.
        FileClose(7)
        Kill(strCheck)

    End Sub
    ''' <summary>
    ''' Uploads the local file strFile to the league's FTP site under the name NewFile, using the
    ''' site, user and password stored with the league. The name is appended to the site value with
    ''' no separator added, so the site value supplies any trailing slash. The transfer uses active
    ''' mode, binary type and no kept-alive connection. A WebException is shown in a message box,
    ''' while other exception types are not caught here.
    ''' </summary>
    Private Sub LoadFile(ByVal strFile As String, ByVal NewFile As String)
        'Goes into FTP and uploads file.

        Dim sLocation As String
        Dim NetworkCredential As ICredentials
        Dim sUserName As String
        Dim sPassword As String

        Dim Location As String = strFile
        Dim NewName As String = NewFile

        sLocation = League.GetFTPSite()
        sUserName = League.GetFTPUser()
        sPassword = League.GetFTPPassword()

        Try
            'Set the FTP Info
            Dim myUploadRequest As FtpWebRequest = FtpWebRequest.Create(sLocation & NewName)
            'Network Credintials -- Add Logon
            NetworkCredential = New NetworkCredential(sUserName, sPassword)
            myUploadRequest.Credentials = NetworkCredential
            'Properties
            myUploadRequest.KeepAlive = False
            myUploadRequest.UseBinary = True
            myUploadRequest.Method = WebRequestMethods.Ftp.UploadFile
            myUploadRequest.UsePassive = False

            ' The 2048-byte buffer is reused for every chunk. Only the count returned by each Read
            ' is written, so the last partial chunk is not padded.
            Dim buffer(2047) As Byte 'read 2K bytes at a time.
            Dim read As Integer 'here we keep track of how many bytes we just read.

            ' Let's open the file we want to upload for reading now.
            Using uploadFileStream As FileStream = File.OpenRead(Location)

                ' Get the stream to the FTP server so we can write our file to it.
                Using writeStream As Stream = myUploadRequest.GetRequestStream()

                    ' We need to keep reading the file until we run out of bytes.
                    ' The read function returns 0 if we are at the end.
                    read = uploadFileStream.Read(buffer, 0, buffer.Length)
                    ' Read returns 0 only at the end of the file, so the loop sends every byte
                    ' once and stops.
                    While read <> 0
                        ' For every package we read, we need to write it
                        writeStream.Write(buffer, 0, read)
                        ' to our FTP request stream.
                        read = uploadFileStream.Read(buffer, 0, buffer.Length)
                    End While

                    ' Cleanup
                    writeStream.Close()
                End Using

                uploadFileStream.Close()
            End Using
            ' Shown only after both streams have been closed without a WebException.
            MsgBox("Your file has been successfully uploaded!")

        Catch ex As WebException
            ' ex.Response is Nothing when the failure happens before the server replies, so the
            ' message then starts with an empty line followed by the status and text.
            MsgBox(If(ex.Response Is Nothing, "", ex.Response.ToString) & vbCrLf & ex.Status & vbCrLf & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Downloads sFile from the FTP site into the league folder under the same name, overwriting
    ''' any local file of that name (FileMode.Create). It then deletes the remote copy, so each
    ''' uploaded team file is fetched once. A WebException is swallowed without a message, and the
    ''' remote delete is then skipped.
    ''' </summary>
    Public Sub DownloadFiles(ByVal sFile As String)
        Dim sLocation As String
        Dim sUserName As String
        Dim sPassword As String
        Dim strCheck As String

        Dim NetworkCredential As ICredentials

        ' The league's folder, where ReadMPBinary reads the team files, is made if no team file was made here yet.
        Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Multiplayer\" & League.GetSaveName(0))
        strCheck = My.Application.Info.DirectoryPath & "\Multiplayer\" & League.GetSaveName(0) & "\" & sFile
        Dim NewFile As String = sFile
        sLocation = League.GetFTPSite()
        sUserName = League.GetFTPUser()
        sPassword = League.GetFTPPassword()

        Try
            'ADD the FTP site name to the file you want to download
            Dim myDownloadRequest As FtpWebRequest = FtpWebRequest.Create(sLocation & NewFile)
            'Add Logon Name and Password
            NetworkCredential = New NetworkCredential(sUserName, sPassword)
            myDownloadRequest.Credentials = NetworkCredential
            'Properties
            myDownloadRequest.KeepAlive = False
            myDownloadRequest.UseBinary = True
            myDownloadRequest.Method = WebRequestMethods.Ftp.DownloadFile
            myDownloadRequest.UsePassive = False

            ' The using blocks guarantee that the objects are properly disposed of after they are complete
            Using ftpResponse As FtpWebResponse = CType(myDownloadRequest.GetResponse(), FtpWebResponse)
                Using responseStream As Stream = ftpResponse.GetResponseStream()
                    ' This is where the file we download is saved
                    Using fileStream As FileStream = New FileStream(strCheck, FileMode.Create)
                        Dim buffer(2047) As Byte
                        Dim read As Integer = 0
                        ' The loop condition is checked after each write, so the final pass writes
                        ' zero bytes, which leaves the file unchanged.
                        Do
                            read = responseStream.Read(buffer, 0, buffer.Length)
                            fileStream.Write(buffer, 0, read)
                        Loop Until read = 0
                        responseStream.Close()
                        fileStream.Flush()
                        fileStream.Close()
                    End Using
                    responseStream.Close()
                End Using
                ftpResponse.Close()
            End Using
            'Delete remote file
            DeleteFiles(sLocation, NewFile, sUserName, sPassword)
        Catch ex As WebException
        End Try

    End Sub
    ''' <summary>
    ''' Sends an FTP delete for sLocation &amp; sFile and prints the server's status text to the
    ''' console. No UsePassive setting is made here, so this request uses the library default. Any
    ''' exception is caught and ignored, so a failed delete leaves the remote file in place without
    ''' notice.
    ''' </summary>
    Private Sub DeleteFiles(ByVal sLocation As String, ByVal sFile As String, ByVal sUserName As String, ByVal sPassword As String)

        Try
            Dim myFTPDelete As FtpWebRequest = CType(FtpWebRequest.Create(sLocation & sFile), System.Net.FtpWebRequest)
            myFTPDelete.Credentials = New NetworkCredential(sUserName, sPassword)
            'set the request method to delete . 
            myFTPDelete.Method = WebRequestMethods.Ftp.DeleteFile
            Dim deleteresponse As FtpWebResponse = CType(myFTPDelete.GetResponse(), System.Net.FtpWebResponse) ' create the response stream.
            ' StatusDescription holds the server's reply line for the delete request.
            Console.WriteLine("Delete status: {0}", deleteresponse.StatusDescription) ' write stattus desription of operation to console.
            deleteresponse.Close() 'close connection.
        Catch ex As Exception 'ignore errors.

        End Try

    End Sub

End Module
