' Drives the drafting form for the team whose turn it is, which every method finds as
' Team(PickInRound). SortPlayers fills the roster labels. When League.GameDate is 0 it uses the
' names picked so far; otherwise it uses the team's current players. Then, only while
' txtIsDraftGoing reads "Yes", it calls IsDraftGoing and CanPickBePlayed. IsDraftGoing decides
' which buttons and position checkboxes the user may use, and CanPickBePlayed reads DraftGrid to
' put a suggested value into txtSelectedPlayer. The read-only properties return the form's own
' fields and control arrays, so changes made through them land directly in that shared state.
Partial Public Class frmOtherDraft
    Inherits Form

    ' The readable names of the draft state that Load (frmOtherDraft.Load.vb) fills.
    Private ReadOnly Property RoundNumber As Short
        Get
            Return iCurrentRound
        End Get
    End Property
    Private ReadOnly Property PickInRound As Short
        Get
            Return iPickInRound
        End Get
    End Property
    Private ReadOnly Property PoolCount As Short
        Get
            Return iPoolSize
        End Get
    End Property
    ''' <summary>
    ''' Indexed by PickInRound to get the team on the clock; the result also indexes PickedNames,
    ''' SkipOwner and, offset by 32, TeamList.
    ''' </summary>
    Private ReadOnly Property Team As Short()
        Get
            Return iPickOrder
        End Get
    End Property
    Private ReadOnly Property PickedNames As String(,)
        Get
            Return sPickedNames
        End Get
    End Property
    Private ReadOnly Property SkipOwner As Boolean()
        Get
            Return bPicksByHand
        End Get
    End Property
    Private ReadOnly Property PickArray As teDraftee()
        Get
            Return tDraftPool
        End Get
    End Property
    Private ReadOnly Property DraftLabel As Label()
        Get
            Return labRosterLines
        End Get
    End Property
    Private ReadOnly Property DraftCheck As CheckBox()
        Get
            Return chkPositions
        End Get
    End Property

#Region "SortPlayers Details"
    Private Sub SortPlayers()

        ' With GameDate 0, labels 1 to 12 show the current team's picked names; an empty name
        ' hides its slot rather than showing a bare number. Past round 12 the labels are left as
        ' they were.
        If League.GameDate = 0 Then
            If RoundNumber <= 12 Then
                For Counter As Integer = 1 To 12
                    If PickedNames(Team(PickInRound), Counter) = "" Then
                        DraftLabel(Counter).Visible = False
                    Else
                        DraftLabel(Counter).Visible = True
                        DraftLabel(Counter).Text = CStr(Counter) & ". " & PickedNames(Team(PickInRound), Counter)
                    End If
                Next
                For Counter As Integer = 13 To 15
                    DraftLabel(Counter).Visible = False
                Next
            End If
        Else
            ' The roster comes from TeamList at the team's index plus 32. Each line is number,
            ' converted position, first and last name, looked up in PlayerList by the id
            ' GetCurrentPlayers returns for that slot.
            For p As Integer = 1 To TeamList.Item(Team(PickInRound) + 32).NumPlayers
                DraftLabel(p).Visible = True
                DraftLabel(p).Text = CStr(p) & ". " & ConvertPosition(PlayerList.Item(TeamList.Item(Team(PickInRound) + 32).GetCurrentPlayers(p)).Position) & " " & PlayerList.Item(TeamList.Item(Team(PickInRound) + 32).GetCurrentPlayers(p)).GetFirstName & " " & PlayerList.Item(TeamList.Item(Team(PickInRound) + 32).GetCurrentPlayers(p)).GetLastName
            Next
            ' Labels above NumPlayers up to 15 are hidden so a shorter roster doesn't leave the
            ' previous team's lines showing.
            For p As Integer = TeamList.Item(Team(PickInRound) + 32).NumPlayers + 1 To 15
                DraftLabel(p).Visible = False
            Next

        End If

        ' Button state and the suggestion are refreshed only when the text box holds exactly
        ' "Yes"; any other text leaves them as they were.
        If txtIsDraftGoing.Text = "Yes" Then
            IsDraftGoing()
            CanPickBePlayed()
        End If
    End Sub
#End Region

#Region "IsDraftGoing"

    ''' <summary>
    ''' Three cases keyed on SkipOwner for the team on the clock. False with CPU finish "No" leaves
    ''' only the CPU pick, plus skip inside the limits. False with CPU finish "Yes" disables every
    ''' action. True enables select, suggest and CPU pick, with skip off.
    ''' </summary>
    Private Sub IsDraftGoing()
        If SkipOwner(Team(PickInRound)) = False And txtCPUFinish.Text = "No" Then
            butSelectPlayer.Enabled = False
            butSuggest.Enabled = False
            butCPUPick.Enabled = True
            ' And binds tighter than Or, so this reads (RoundNumber <= 12 with GameDate 0) or (RoundNumber <= 10
            ' with GameDate 108). Skipping is offered only inside those pick limits.
            If RoundNumber <= 12 And League.GameDate = 0 Or RoundNumber <= 10 And League.GameDate = 108 Then
                butSkipPick.Enabled = True
            Else
                butSkipPick.Enabled = False

            End If

            ' In every branch the five checkboxes follow the select button; the round-limit
            ' override below turns select off but leaves them alone.
            For Counter As Integer = 1 To 5
                DraftCheck(Counter).Enabled = False
            Next
        ElseIf SkipOwner(Team(PickInRound)) = False And txtCPUFinish.Text = "Yes" Then
            butSelectPlayer.Enabled = False
            butSuggest.Enabled = False
            butCPUPick.Enabled = False
            butSkipPick.Enabled = False
            For Counter As Integer = 1 To 5
                DraftCheck(Counter).Enabled = False
            Next
        Else
            butSelectPlayer.Enabled = True
            butSuggest.Enabled = True
            butCPUPick.Enabled = True
            butSkipPick.Enabled = False
            For Counter As Integer = 1 To 5
                DraftCheck(Counter).Enabled = True
            Next
        End If
        ' This runs after all three branches and overrides them. Once RoundNumber passes the limit for
        ' the current GameDate, the pick, select and suggest buttons stay off.
        If RoundNumber > 12 And League.GameDate = 0 Or RoundNumber > 10 And League.GameDate = 108 Then
            ' A GameDate other than 0 or 108 never matches here, so the branch results stand.
            butCPUPick.Enabled = False
            butSelectPlayer.Enabled = False
            butSuggest.Enabled = False
        End If
    End Sub
#End Region

#Region "Can Pick be Played"
    ''' <summary>
    ''' For each position number 1 to 5, finds the DraftGrid row with the largest column-23 value
    ''' whose column 21 equals that position. It keeps that value in Suggested and the row's
    ''' column-22 value in Positions. The round then decides which positions may compete, and the
    ''' winner's column-22 value goes to txtSelectedPlayer.
    ''' </summary>
    Private Sub CanPickBePlayed()

        Dim Counter As Short
        Dim CanBePlayed As Boolean
        Dim LeadInPosition As Integer
        Dim LeadInPositionPlayer As Short
        Dim SuggestCounter() As Short
        ' Sized 0 to 5 with only indexes 1 to 5 used, one per position number.
        ReDim SuggestCounter(5)
        Dim Positions() As Short
        ReDim Positions(5)
        Dim Suggested() As Integer
        ReDim Suggested(5)
        Dim Checked() As Short
        ReDim Checked(5)
        LeadInPositionPlayer = 0

        For Counter = 1 To 5
            Suggested(Counter) = 0
            Positions(Counter) = 0
            SuggestCounter(Counter) = 0
        Next

        For Counter1 As Short = 1 To 5
            For Counter = 0 To DraftGrid.RowCount - 1
                ' Strict > means a tie keeps the earlier row, and rows with a column-23 value of 0
                ' or less never count, so a position with none stays at 0.
                If DraftGrid.Item(21, Counter).Value = Counter1 And DraftGrid.Item(23, Counter).Value > Suggested(Counter1) Then
                    Suggested(Counter1) = DraftGrid.Item(23, Counter).Value
                    Positions(Counter1) = DraftGrid.Item(22, Counter).Value
                End If
            Next
        Next

        ' True only when every position found at least one positive row; it affects only rounds 7
        ' to 10.
        CanBePlayed = True
        For Counter = 1 To 5
            If Suggested(Counter) = 0 Then
                CanBePlayed = False
            End If
        Next

        ' RoundNumber 1, 6 and above 10 take the highest-rated position with no filtering.
        Select Case RoundNumber
            Case 1 'Top 5 First
                LeadInPosition = 0
                For Counter = 1 To 5
                    If Suggested(Counter) > LeadInPosition Then
                        LeadInPosition = Suggested(Counter)
                        LeadInPositionPlayer = Positions(Counter)
                    End If
                Next
            Case 2 To 5 'Top Player
                LeadInPosition = 0
                ' Rounds 2 to 5 drop any position where this team already holds a pool entry.
                ' Example: Suggested 80, 95, 70, 0, 60, with the team owning a position-2 entry,
                ' becomes 80, 0, 70, 0, 60. Position 1 then wins with 80.
                For Counter = 1 To PoolCount
                    If PickArray(Counter).Team = Team(PickInRound) Then
                        If PickArray(Counter).PositionNumber = 1 Then Suggested(1) = 0
                        If PickArray(Counter).PositionNumber = 2 Then Suggested(2) = 0
                        If PickArray(Counter).PositionNumber = 3 Then Suggested(3) = 0
                        If PickArray(Counter).PositionNumber = 4 Then Suggested(4) = 0
                        If PickArray(Counter).PositionNumber = 5 Then Suggested(5) = 0
                    End If
                Next Counter
                For Counter = 1 To 5
                    If Suggested(Counter) > LeadInPosition Then
                        LeadInPosition = Suggested(Counter)
                        LeadInPositionPlayer = Positions(Counter)
                    End If
                Next
            Case 6       'Top D
                LeadInPosition = 0
                For Counter = 1 To 5
                    If Suggested(Counter) > LeadInPosition Then
                        LeadInPosition = Suggested(Counter)
                        LeadInPositionPlayer = Positions(Counter)
                    End If
                Next
            Case 7 To 10 ' Skip Top Position
                If CanBePlayed = True Then
                    LeadInPosition = 0
                    ' Counts this team's pool entries per position. Only a count of exactly 2
                    ' removes that position, so 1 or 3 entries leave it in.
                    For Counter = 1 To PoolCount
                        If PickArray(Counter).Team = Team(PickInRound) Then
                            If PickArray(Counter).PositionNumber = 1 Then
                                SuggestCounter(1) = SuggestCounter(1) + 1
                            ElseIf PickArray(Counter).PositionNumber = 2 Then
                                SuggestCounter(2) = SuggestCounter(2) + 1
                            ElseIf PickArray(Counter).PositionNumber = 3 Then
                                SuggestCounter(3) = SuggestCounter(3) + 1
                            ElseIf PickArray(Counter).PositionNumber = 4 Then
                                SuggestCounter(4) = SuggestCounter(4) + 1
                            ElseIf PickArray(Counter).PositionNumber = 5 Then
                                SuggestCounter(5) = SuggestCounter(5) + 1
                            End If
                        End If
                    Next Counter
                    If SuggestCounter(1) = 2 Then Suggested(1) = 0
                    If SuggestCounter(2) = 2 Then Suggested(2) = 0
                    If SuggestCounter(3) = 2 Then Suggested(3) = 0
                    If SuggestCounter(4) = 2 Then Suggested(4) = 0
                    If SuggestCounter(5) = 2 Then Suggested(5) = 0
                    For Counter = 1 To 5
                        If Suggested(Counter) > LeadInPosition Then
                            LeadInPosition = Suggested(Counter)
                            LeadInPositionPlayer = Positions(Counter)
                        End If
                    Next

                Else
                    ' When some position had no positive row, the count limit is not applied and
                    ' the plain maximum is taken.
                    LeadInPosition = 0
                    For Counter = 1 To 5
                        If Suggested(Counter) > LeadInPosition Then
                            LeadInPosition = Suggested(Counter)
                            LeadInPositionPlayer = Positions(Counter)
                        End If
                    Next
                End If
            Case Else
                LeadInPosition = 0
                For Counter = 1 To 5
                    If Suggested(Counter) > LeadInPosition Then
                        LeadInPosition = Suggested(Counter)
                        LeadInPositionPlayer = Positions(Counter)
                    End If
                Next
        End Select

        ' If every Suggested value is 0, LeadInPositionPlayer keeps its starting 0 and the text
        ' box shows "0"; the Short is converted to text implicitly.
        txtSelectedPlayer.Text = LeadInPositionPlayer

    End Sub
#End Region

End Class
