' Runs a two-round college draft screen in which every pick goes through MakePick, whether it is
' chosen from the grid, left to the CPU for one pick, skipped ahead until a human team is on the
' clock, or left to the CPU for the rest of the draft. The Declarations region exposes the shared
' draft state of this partial class through properties. Timers drive the broadcast presentation:
' CurrentPickTimer reveals the pick just made and calls CARDSHOWING, CardTimer then hides the card
' and starts "postpick" commentary, and CommentTimer steps speakers and commentary stages. Exiting
' writes pick order into the rookies database, sets up rosters and contracts, shifts each team's
' future picks, advances the date and closes the form.
Imports System.Runtime.InteropServices

Partial Public Class frmCollegeDraft
    Inherits System.Windows.Forms.Form
#Region "Declarations"
    Private DraftTimer As System.Windows.Forms.Timer
    Friend WithEvents butCloseTradeOffer As System.Windows.Forms.Button
    Friend WithEvents butCloseTradeBox As System.Windows.Forms.Button
    Friend WithEvents butClosePlayerBox As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents DraftGrid As System.Windows.Forms.DataGridView
    Friend WithEvents GeneralGrid As System.Windows.Forms.DataGridView
    ' The handlers' names of the draft state kept in the fields of frmCollegeDraft.Picks.vb/.Timers.vb.
    Private Property ShowStep As Short
        Get
            Return iShowStep
        End Get
        Set(ByVal value As Short)
            iShowStep = value
        End Set
    End Property
    ''' <summary>
    ''' Tick counter for CurrentPickTimer_Tick, which acts only when it reaches 1, 4 and 10.
    ''' </summary>
    Private Property ShowCount As Short
        Get
            Return iAnnounceTicks
        End Get
        Set(ByVal value As Short)
            iAnnounceTicks = value
        End Set
    End Property
    ''' <summary>
    ''' Tick counter for CommentTimer_Tick; at 10 it is reset to 0 and the next speaker or stage is
    ''' shown.
    ''' </summary>
    Private Property CommentCount As Short
        Get
            Return iCommentTicks
        End Get
        Set(ByVal value As Short)
            iCommentTicks = value
        End Set
    End Property
    ''' <summary>
    ''' Tick counter for CardTimer_Tick; the card stays up for ten ticks, after which the counter
    ''' returns to 0.
    ''' </summary>
    Dim CurrentCard As Short
    ''' <summary>
    ''' Commentary stage read by ShowCommentary; CommentTimer_Tick moves it from "start" to
    ''' "prepick" and from "postpick" to "secondpost", then to "prepick" or "end".
    ''' </summary>
    Dim CurrentMovement As String
    Private Property CommentSpeaker As Short
        Get
            Return iSpeaker
        End Get
        Set(ByVal value As Short)
            iSpeaker = value
        End Set
    End Property
    ''' <summary>
    ''' Copied into CommentSpeaker when a comment's ten ticks run out; a value above 3 ends the
    ''' current stage's comments.
    ''' </summary>
    Dim PickStage As Short
    ''' <summary>
    ''' Player the CPU would take; the CPU buttons copy it into CurrentPlayerID before calling
    ''' MakePick.
    ''' </summary>
    Private Property CPUPickPlayerID As Short
        Get
            Return iCPUPickPID
        End Get
        Set(ByVal value As Short)
            iCPUPickPID = value
        End Set
    End Property
    Private Property CurrentRound As Short
        Get
            Return iCurrentDraftRound
        End Get
        Set(ByVal value As Short)
            iCurrentDraftRound = value
        End Set
    End Property
    ''' <summary>
    ''' Overall pick number from 1 to League.NumTeams * 2, where values above NumTeams are round 2;
    ''' intOrder maps it to the team on the clock. The pick reveal reads CurrentPickIndex - 1 as the
    ''' pick just made.
    ''' </summary>
    Private Property CurrentPickIndex As Short
        Get
            Return iOverallPick
        End Get
        Set(ByVal value As Short)
            iOverallPick = value
        End Set
    End Property
    ''' <summary>
    ''' Number of leading DraftGrid rows copied into PlayerOrder when a row is double-clicked.
    ''' </summary>
    Private Property DraftedCount As Short
        Get
            Return up
        End Get
        Set(ByVal value As Short)
            up = value
        End Set
    End Property
    Private Property PicksPerRound As Short
        Get
            Return iPicksPerRound
        End Get
        Set(ByVal value As Short)
            iPicksPerRound = value
        End Set
    End Property
    Private Property ProspectTotal As Short
        Get
            Return iNumProspects
        End Get
        Set(ByVal value As Short)
            iNumProspects = value
        End Set
    End Property
    ''' <summary>
    ''' Indexed as (pick within round, round), so with 30 teams overall pick 31 is Names(1, 2);
    ''' RookieData uses the same layout.
    ''' </summary>
    Private ReadOnly Property Names As String(,)
        Get
            Return sPickFullNames
        End Get
    End Property
    Private ReadOnly Property RookieData As String(,)
        Get
            Return sPickColleges
        End Get
    End Property
    ''' <summary>
    ''' Indexed by overall pick from 1 to League.NumTeams * 2; on exit each name is matched against
    ''' the Rookies table.
    ''' </summary>
    Private ReadOnly Property DraftedNames As String()
        Get
            Return sDraftedNames
        End Get
    End Property
    ''' <summary>
    ''' Indexed by team ID; a True entry stops the skip loop at that team's pick.
    ''' </summary>
    Private ReadOnly Property HumanTeams As Boolean()
        Get
            Return bHumanTeam
        End Get
    End Property
    Private ReadOnly Property ProspectDetails As teRookies()
        Get
            Return tProspects
        End Get
    End Property
    ''' <summary>
    ''' Holds one player ID per position, 1 to 5, with 0 when no prospect qualifies.
    ''' </summary>
    Private ReadOnly Property SuggestedPIDs As Short()
        Get
            Return iSuggestedPIDs
        End Get
    End Property
    Private Property IsDraftFrom As Boolean
        Get
            Return bDraftRunning
        End Get
        Set(ByVal value As Boolean)
            bDraftRunning = value
        End Set
    End Property
    Private Property LoopDraft As Boolean
        Get
            Return bCPUFinishing
        End Get
        Set(ByVal value As Boolean)
            bCPUFinishing = value
        End Set
    End Property
    ''' <summary>
    ''' True only while the skip loop in butSkipPick_Click is running.
    ''' </summary>
    Private Property SkipToUserPick As Boolean
        Get
            Return bSkippingPicks
        End Get
        Set(ByVal value As Boolean)
            bSkippingPicks = value
        End Set
    End Property
    Private Property CurrentPlayerID As Short
        Get
            Return iSelectedPID
        End Get
        Set(ByVal value As Short)
            iSelectedPID = value
        End Set
    End Property
    Private ReadOnly Property PickLabels As Label()
        Get
            Return labPicks
        End Get
    End Property
    Private ReadOnly Property SuggestionLabels As Label()
        Get
            Return labSuggestions
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Hides only the roster frame; the draft form stays open.
    ''' </summary>
    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraRoster.Visible = False
    End Sub
    Private Sub butCloseSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCloseSuggest.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraSuggest.Visible = False
    End Sub
    ''' <summary>
    ''' Hands all remaining picks to the CPU. All the controls that could interrupt the run are
    ''' disabled first.
    ''' </summary>
    Private Sub butCPUFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCPUFinish.Click
        Dim A As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        LoopDraft = True
        SkipToUserPick = False
        butCPUFinish.Enabled = False
        ' Clearing the human flags for team IDs 1 to 30 means that no team is treated as human for
        ' the picks that follow.
        For A = 1 To 30
            HumanTeams(A) = False
        Next A
        butSkipPick.Enabled = False
        butCPUPick.Enabled = False
        ' Makes one CPU pick per pass from the current pick through the last one; with 30 teams
        ' and pick 41 on the clock that is 20 passes. DoEvents lets the timers and the screen
        ' update between picks.
        For A = CurrentPickIndex To (League.NumTeams * 2)
            CurrentPlayerID = CPUPickPlayerID
            Call MakePick()
            Application.DoEvents()
        Next A
    End Sub
    ''' <summary>
    ''' Makes a single CPU pick for the team on the clock and refreshes the grid.
    ''' </summary>
    Private Sub butCPUPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCPUPick.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        CurrentPlayerID = CPUPickPlayerID
        Call MakePick()
        Call FillDraftGrid()
    End Sub
    ''' <summary>
    ''' One button both starts and exits the draft, and the branch is chosen by its caption.
    ''' </summary>
    Private Sub butDraftControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDraftControl.Click
        Dim DrafterGroup As CRosterSetup = New CRosterSetup
        Dim UpdateDB As DAO.Database
        Dim RookieQuery As DAO.QueryDef
        Dim NonUpdateRS As DAO.Recordset
        Dim i2, B, C As Short
        Dim CurrentYearCount(League.NumTeams) As Short
        Dim NextYearCount(League.NumTeams) As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        IsDraftFrom = True
        ' Start path: opens the "start" commentary at pick 1, unlocks the pick controls and starts
        ' the main and show timers.
        If butDraftControl.Text = "Start Draft" Then
            CommentSpeaker = 1
            CurrentMovement = "start"
            CurrentPickIndex = 1
            Call ShowCommentary()
            butDraftControl.Text = "Exit Draft"
            butDraftControl.Enabled = False
            butCPUPick.Enabled = True
            butCPUFinish.Enabled = True
            butSelectPlayer.Enabled = True
            butSuggest.Enabled = True
            butSkipPick.Enabled = True
            butOfferTrade.Enabled = True
            Call UpdateDraftBoard()
            Call FillDraftGrid()
            Timer1.Enabled = True
            ShowTimer.Enabled = True
        Else
            ' Exit path: it finishes the draft's effects on the league and closes the form.
            Call StopLoopSound()
            frmPowerBar.Timer1.Interval = 2000
            butDraftControl.Enabled = False
            ' A path of "none", a single space or an empty string skips the rookie database
            ' update, as does a missing rookies.cbb file.
            If League.GetDDSCBPath = "none" Or League.GetDDSCBPath = " " Or League.GetDDSCBPath = "" Then
            ElseIf fileExists(League.GetDDSCBPath & "rookies.cbb") Then
                ' Raises the DAO per-file lock limit before editing up to League.NumTeams * 2
                ' rows.
                DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
                UpdateDB = DAODBEngine_definst.OpenDatabase(League.GetDDSCBPath & "rookies.cbb", True, False, ";pwd=DB_PASSWORD_PLACEHOLDER")
                ' Each overall pick runs its own parameterized query that finds the rookie by
                ' drafted name. Names with no matching row are left alone.
                For i2 = 1 To League.NumTeams * 2
                    RookieQuery = UpdateDB.CreateQueryDef("", "PARAMETERS pPlayerName Text ( 255 ); SELECT * FROM Rookies WHERE PlayerName = pPlayerName")
                    RookieQuery.Parameters("pPlayerName").Value = DraftedNames(i2)
                    NonUpdateRS = RookieQuery.OpenRecordset()
                    If NonUpdateRS.EOF = False Then
                        NonUpdateRS.Edit()
                        ' Earlier picks get larger values: pick 1 stores 10064, and with 30 teams
                        ' pick 60 stores 10005.
                        NonUpdateRS.Fields("Credits").Value = 10065 - i2
                        NonUpdateRS.Update()
                    End If
                    NonUpdateRS.Close()
                    ' Each pass releases its recordset and query COM objects, so they do not pile
                    ' up over the loop.
                    Marshal.ReleaseComObject(NonUpdateRS)
                    RookieQuery.Close()
                    Marshal.ReleaseComObject(RookieQuery)
                Next i2
                UpdateDB.Close()
                Marshal.ReleaseComObject(UpdateDB)
            End If
            ' The free agent list is built, then rosters are set up, then drafted players are
            ' signed, in that order.
            BuildFreeAgentList()
            RosterSetup()
            SignDraftedPlayers()
            For i2 = 1 To PicksPerRound
                Call DrafterGroup.Initialize(i2, False)
            Next i2
            ' Scouted ratings are recomputed only for non-player staff flagged as human, before
            ' the top bar's rating display is rebuilt.
            For i2 = 1 To NonPlayerList.Count
                If NonPlayerList.Item(i2).IsHuman = True Then
                    B = NonPlayerList.Item(i2).NonPlayerID
                    Call ScoutRatings(B, False)
                End If
            Next i2
            frmTopBar.SetupRatingDisplay()
            ' Shifts each team's six pick slots down by two: slots 1 to 4 take the values of slots
            ' 3 to 6, and slots 5 and 6 get the team's own ID. Because C ascends, slot 3 is read
            ' (C = 1) before it is overwritten (C = 3).
            For i2 = 1 To League.NumTeams
                For C = 1 To 4
                    TeamList.Item(i2).SetDraftPicks(TeamList.Item(i2).GetDraftPicks(C + 2), C)
                Next C
                For C = 5 To 6
                    TeamList.Item(i2).SetDraftPicks(TeamList.Item(i2).TeamID, C)
                Next C
            Next i2
            ' Resets the news ticker to a single entry.
            TickerCount = 1
            TickerList1(TickerCount) = " "
            TickerList2(TickerCount) = UCase("For more info log onto www.cynono.com")
            TickerList3(TickerCount) = " "
            TickerList4(TickerCount) = " "
            Call AdvanceDate(2)
            ' Every draft timer is stopped before the email check and the close.
            DraftGrid.Visible = False
            Timer1.Enabled = False
            ShowTimer.Enabled = False
            CurrentPickTimer.Enabled = False
            CommentTimer.Enabled = False
            CardTimer.Enabled = False
            If UserLoaded > 0 Then
                frmOffice.CheckEmail()
            Else
                frmCommishOffice.CheckEmail()
            End If
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' frmTrades is hidden while it is reformatted for draft trades, then shown again.
    ''' </summary>
    Private Sub butOfferTrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOfferTrade.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        frmTrades.Visible = False
        frmTrades.txtWord.Text = "draft"
        Call frmTrades.FormatPage()
        frmTrades.Initialize()
        frmTrades.Visible = True
    End Sub
    ''' <summary>
    ''' Drafts the player last chosen in the grid, then closes the war room through butStage_Click,
    ''' which also plays its beep.
    ''' </summary>
    Private Sub butSelectPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectPlayer.Click
        Call MakePick()
        Call butStage_Click(butStage, New System.EventArgs)
    End Sub
    Private Sub butSkipPick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSkipPick.Click
        Dim A As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        LoopDraft = False
        SkipToUserPick = True
        butCPUFinish.Enabled = False
        butCPUPick.Enabled = False
        For A = CurrentPickIndex To (League.NumTeams * 2)
            ' Skipping stops at the first team flagged in HumanTeams, or while a trade offer is
            ' open. A only bounds the number of passes; the team checked is the one at
            ' CurrentPickIndex.
            If HumanTeams(intOrder(CurrentPickIndex)) = False And fraTradeOffer.Visible = False Then
                CurrentPlayerID = CPUPickPlayerID
                Call MakePick()
                Application.DoEvents()
            Else
                butCPUFinish.Enabled = True
                butCPUPick.Enabled = True
                A = League.NumTeams * 2
            End If
        Next A
        SkipToUserPick = False
    End Sub
    Private Sub butStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butStage.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraWarRoom.Visible = False
    End Sub
    ''' <summary>
    ''' For each position 1 to 5, finds the undrafted prospect with the highest CoachCredits. Ties
    ''' keep the earliest prospect, and prospects with CoachCredits of 0 or less are never chosen,
    ''' so such a position shows "none".
    ''' </summary>
    Private Sub butSuggest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSuggest.Click
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraSuggest.Visible = False
        Dim POS As Short
        Dim SuggestedNumber As Short
        Dim HolderBest As Integer
        Dim HolderPID As Short
        Dim SuggestedPosition As String = ""
        ' Earlier suggestions are cleared first, so no position keeps a stale player ID.
        For POS = 1 To 5
            SuggestedPIDs(POS) = 0
        Next POS
        For POS = 1 To 5 'pick the best players (in my humble opinion)
            HolderBest = 0
            HolderPID = 0
            For SuggestedNumber = 1 To ProspectTotal Step 1
                If ProspectDetails(SuggestedNumber).PositionNumber = POS And ProspectDetails(SuggestedNumber).Drafted = False Then
                    If ProspectDetails(SuggestedNumber).CoachCredits > HolderBest Then
                        HolderBest = ProspectDetails(SuggestedNumber).CoachCredits
                        HolderPID = ProspectDetails(SuggestedNumber).PID
                    End If
                End If
            Next SuggestedNumber
            SuggestedPIDs(POS) = HolderPID
        Next POS
        ' Maps the position numbers 1 to 5 to PG, SG, SF, PF and C.
        For POS = 1 To 5
            If POS = 1 Then
                SuggestedPosition = "PG"
            ElseIf POS = 2 Then
                SuggestedPosition = "SG"
            ElseIf POS = 3 Then
                SuggestedPosition = "SF"
            ElseIf POS = 4 Then
                SuggestedPosition = "PF"
            ElseIf POS = 5 Then
                SuggestedPosition = "C"
            End If
            If SuggestedPIDs(POS) > 0 Then
                SuggestionLabels(POS).Text = SuggestedPosition & " - " & PlayerList.Item(SuggestedPIDs(POS)).GetFirstName & " " & PlayerList.Item(SuggestedPIDs(POS)).GetLastName & " (" & PlayerList.Item(SuggestedPIDs(POS)).GetCollege & ")"
            Else
                SuggestionLabels(POS).Text = SuggestedPosition & " - none"
            End If
        Next POS
        fraSuggest.Visible = True
    End Sub
    ''' <summary>
    ''' Opens the war room only when a pick is active in rounds 1 or 2.
    ''' </summary>
    Private Sub butWarRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butWarRoom.Click
        Dim TeamCheck As Short
        PlayNonLoopSound(True, "\audio\interface\beep.wav")
        If CurrentPickIndex > 0 And CurrentRound < 3 Then
            ' Shows the team on the clock when its GM is human or no user is loaded; otherwise it
            ' shows the user's own team.
            If (NonPlayerList.Item(TeamList.Item(intOrder(CurrentPickIndex)).GMID).IsHuman = True) Or (UserLoaded = Nothing) Then
                TeamCheck = intOrder(CurrentPickIndex)
            Else
                TeamCheck = NonPlayerList.Item(UserLoaded).TeamID
            End If
            ' All four logo boxes get copies of the same logo, or are cleared if the file is
            ' missing.
            If fileExists(League.GetLogoPath & TeamList.Item(TeamCheck).GetLogoPath) Then
                SetLogo(imgWarRoomLogo0, LoadLogoCopy(League.GetLogoPath & TeamList.Item(TeamCheck).GetLogoPath))
                SetLogo(imgWarRoomLogo1, LoadLogoCopy(League.GetLogoPath & TeamList.Item(TeamCheck).GetLogoPath))
                SetLogo(imgWarRoomLogo2, LoadLogoCopy(League.GetLogoPath & TeamList.Item(TeamCheck).GetLogoPath))
                SetLogo(imgWarRoomLogo3, LoadLogoCopy(League.GetLogoPath & TeamList.Item(TeamCheck).GetLogoPath))
            Else
                SetLogo(imgWarRoomLogo0, Nothing)
                SetLogo(imgWarRoomLogo1, Nothing)
                SetLogo(imgWarRoomLogo2, Nothing)
                SetLogo(imgWarRoomLogo3, Nothing)
            End If
            ' Drafting is allowed only when the team shown is the one on the clock; a user viewing
            ' their own team during another team's pick can look but not select.
            If TeamCheck = intOrder(CurrentPickIndex) Then
                butSelectPlayer.Enabled = True
            Else
                butSelectPlayer.Enabled = False
            End If
            fraWarRoom.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Copies the file's image into a new Bitmap so that disposing the source at End Using releases
    ''' the file while the copy stays usable.
    ''' </summary>
    Private Function LoadLogoCopy(ByVal LogoFile As String) As Image
        Using Source As Image = Image.FromFile(LogoFile)
            Return New Bitmap(Source)
        End Using
    End Function
    ''' <summary>
    ''' Swaps the image in first and disposes the old one afterwards, so the box never holds a
    ''' disposed image.
    ''' </summary>
    Private Sub SetLogo(ByVal Box As PictureBox, ByVal NewImage As Image)
        Dim OldImage As Image = Box.Image
        Box.Image = NewImage
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub
    ''' <summary>
    ''' After ten ticks the card is hidden, the timer stops, and the host opens the "postpick"
    ''' commentary.
    ''' </summary>
    Private Sub CardTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardTimer.Tick
        CurrentCard += 1
        If CurrentCard = 10 Then
            fraCard.Visible = False
            CurrentCard = 0
            CardTimer.Enabled = False
            CommentSpeaker = 1
            CurrentMovement = "postpick"
            Call ShowCommentary()
        End If
    End Sub
    ''' <summary>
    ''' Each comment stays up for ten ticks. When a stage's speakers run out (PickStage above 3),
    ''' all comment bubbles are hidden and the stage moves on.
    ''' </summary>
    Private Sub CommentTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentTimer.Tick
        CommentCount += 1
        If CommentCount = 10 Then
            CommentCount = 0
            CommentSpeaker = PickStage
            CommentTimer.Enabled = False
            If CommentSpeaker > 3 Then
                CommentSpeaker = 1 'reset it
                imgExpertComment.Visible = False
                labExpertComment.Visible = False
                imgExPlayerComment.Visible = False
                labExPlayerComment.Visible = False
                imgHostComment.Visible = False
                labHostComment.Visible = False
                If CurrentMovement = "start" Then
                    CurrentMovement = "prepick"
                    Call ShowCommentary()
                ElseIf CurrentMovement = "postpick" Then
                    CurrentMovement = "secondpost"
                    Call ShowCommentary()
                ElseIf CurrentMovement = "secondpost" Then
                    ' After "secondpost", rounds 1 and 2 return to "prepick" for the next pick,
                    ' and any later round goes to "end".
                    If CurrentRound <= 2 Then
                        CurrentMovement = "prepick"
                    Else
                        CurrentMovement = "end"
                    End If
                    Call ShowCommentary()
                End If
            Else
                Call ShowCommentary()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reveals the pick just made in three steps: tick 1 shows the host's hand-off line, tick 4
    ''' shows the team, round, pick and player, and tick 10 clears the display, restarts ShowTimer
    ''' and shows the card.
    ''' </summary>
    Private Sub CurrentPickTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentPickTimer.Tick
        If CurrentPickTimer.Enabled = True Then
            ShowTimer.Enabled = False
        End If
        ShowCount = ShowCount + 1
        If ShowCount = 1 Then
            labHostComment.Text = "Let's go to the commissioner for the pick."
            labHostComment.Visible = True
            imgHostComment.Visible = True
            labExPlayerComment.Visible = False
            imgExPlayerComment.Visible = False
            labExpertComment.Visible = False
            imgExpertComment.Visible = False
            SetLogo(imgShowTeamLogo, Nothing)
            imgCommishCover.Visible = False
        ElseIf ShowCount = 4 Then
            labHostComment.Visible = False
            imgHostComment.Visible = False
            If fileExists(League.GetLogoPath & TeamList.Item(intOrder(CurrentPickIndex - 1)).GetLogoPath) Then
                imgShowTeamLogo.Image = Image.FromFile(League.GetLogoPath & TeamList.Item(intOrder(CurrentPickIndex - 1)).GetLogoPath)
            End If
            ' With 30 teams and CurrentPickIndex 32, the pick shown is 31, so this gives "RD 2"
            ' and the player comes from Names(1, 2).
            If (CurrentPickIndex - 1) <= League.NumTeams Then
                labShowRound.Text = "RD 1"
            Else
                labShowRound.Text = "RD 2"
            End If
            labShowPick.Text = CStr(CurrentPickIndex - 1)
            If (CurrentPickIndex - 1) <= League.NumTeams Then
                labShowPlayer.Text = Names(CurrentPickIndex - 1, 1)
                labShowPlayer.Text = labShowPlayer.Text & " / " & RookieData(CurrentPickIndex - 1, 1)
            Else
                labShowPlayer.Text = Names(CurrentPickIndex - League.NumTeams - 1, 2)
                labShowPlayer.Text = labShowPlayer.Text & " / " & RookieData(CurrentPickIndex - League.NumTeams - 1, 2)
            End If
            labShowComment.Text = ""
            picCurrentCover.Visible = False
            If (CurrentPickIndex - 1) <= League.NumTeams Then
                ' PickLabels is zero-based, so pick 1 (CurrentPickIndex 2) reveals label 0. With
                ' 30 teams, pick 35 reveals label 4.
                PickLabels(CurrentPickIndex - 2).Visible = True
            Else
                PickLabels(CurrentPickIndex - League.NumTeams - 2).Visible = True
            End If
        ElseIf ShowCount = 10 Then
            SetLogo(imgShowTeamLogo, Nothing)
            labShowRound.Text = ""
            labShowPick.Text = ""
            labShowPlayer.Text = ""
            labShowComment.Text = ""
            ShowStep = 0
            ShowTimer.Enabled = True
            CurrentPickTimer.Enabled = False
            imgCommishCover.Visible = True
            Call CARDSHOWING()
        End If
    End Sub
    ''' <summary>
    ''' Column 13 of the grid holds the player ID, which becomes the selection for butSelectPlayer.
    ''' </summary>
    Private Sub DraftGrid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellClick
        If e.RowIndex > -1 Then
            CurrentPlayerID = CShort(DraftGrid.Item(13, e.RowIndex).Value)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds PlayerOrder from the first DraftedCount grid rows, in grid order, so the rookie
    ''' card can page through them. The card is then opened at the clicked row's index.
    ''' </summary>
    Private Sub DraftGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DraftGrid.CellDoubleClick
        Dim i, OrderNumber As Short
        If e.RowIndex > -1 Then
            PlayNonLoopSound(True, "\audio\interface\beep.wav")
            If DraftGrid.Item(13, e.RowIndex).Value > 0 Then
                OrderNumber = e.RowIndex
                For i = 1 To 1800
                    PlayerOrder(i) = Nothing
                Next i
                For i = 0 To DraftedCount - 1
                    PlayerOrder(i + 1) = DraftGrid.Item(13, i).Value
                Next i
                frmRookieCard.txtPID.Text = DraftGrid.Item(13, e.RowIndex).Value
                frmRookieCard.Visible = False
                frmRookieCard.ShowCard(OrderNumber, True)
            End If
        End If
    End Sub
End Class
