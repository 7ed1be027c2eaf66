' Manages contract offers in the offseason free-agent form. SetOfferLimits fills per-year minimum
' and maximum salaries (NewSalary, MaxSalary and the labLow and labHigh labels), plus RaisedSalary
' and YearsAvailable. It picks them from the finance model, the loaded team, the player's rights
' and the exception flags. ValidContract then checks the six txtContract boxes against those
' stored values, snaps each bad entry back to an allowed amount and reports it by message box.
' Grid handlers keep CurrentPlayer and PlayerOrder in step with the grid before opening the player
' card, and sort the grid by column.
Option Strict Off
Option Explicit On

#Region "Imports"
Imports System.ComponentModel
#End Region

Partial Public Class frmFreeAgentsOffseason
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared lost-focus logic for the six year boxes: it finds the box whose Name matches the
    ''' sender and rewrites its text as a whole number, so blank, negative or non-numeric entries
    ''' all end up as "0".
    ''' </summary>
    Private Sub txtContract_LostFocus(sender As Object, e As EventArgs)
        Dim i As Short

        For i = 1 To 6
            If txtContract(i).Name = sender.name Then
                If txtContract(i).Text = "" Or txtContract(i).Text = " " Then
                    txtContract(i).Text = 0
                End If
                ' Val reads only the leading numeric text, so "12abc" gives 12 and "abc" gives 0;
                ' Format with "0" rounds away decimals, for example 999.6 becomes "1000".
                If Val(txtContract(i).Text) > 0 Then
                    txtContract(i).Text = Format(Val(txtContract(i).Text), "0")
                Else
                    txtContract(i).Text = "0"
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Only a blank or single-space box is replaced with 0 on entry; any other text, including
    ''' non-numeric text, is left as it is.
    ''' </summary>
    Private Sub txtYears_Enter(sender As Object, e As EventArgs) Handles txtYears.Enter
        If txtYears.Text = "" Or txtYears.Text = " " Then txtYears.Text = 0
    End Sub

    ''' <summary>
    ''' Same rule as the years box: only a blank or single-space entry is replaced with 0.
    ''' </summary>
    Private Sub txtRaise_Enter(sender As Object, e As EventArgs) Handles txtRaise.Enter
        If txtRaise.Text = "" Or txtRaise.Text = " " Then txtRaise.Text = 0
    End Sub

    ''' <summary>
    ''' Returns True only when year 1 is nonzero and every year passes. The minimum, maximum and
    ''' raise checks are all gated on IsValid, so after the first failure the remaining years are
    ''' checked only for decreases. Each failure shows a message and overwrites the box with the
    ''' nearest allowed value.
    ''' </summary>
    Private Function ValidContract() As Boolean
        Dim IsValid As Boolean
        Dim MoveLimit As Integer
        Dim i As Integer
        IsValid = True

        ' An empty year 1 fails the whole offer. MoveLimit then stays 0, but the raise check below
        ' never runs because it requires IsValid.
        If Val(txtContract(1).Text) = 0 Then
            IsValid = False
        Else
            ' Int truncates the product, for example 1,234,567 at RaisedSalary 10.5 gives
            ' 129,629.535, so the limit is 129,629.
            MoveLimit = Int(Val(txtContract(1).Text) * (RaisedSalary / 100))
        End If

        For i = 1 To 6
            If i > 1 Then
                ' A zero later year is treated as the end of the contract and is exempt. A nonzero
                ' year below the one before it is set to the previous box's text, for example
                ' 900,000 then 800,000 makes year 2 read 900,000.
                If Val(txtContract(i).Text) < Val(txtContract(i - 1).Text) And Val(txtContract(i).Text) <> 0 Then
                    MsgBox("You cannot decrease the value of a contract in future years.")
                    txtContract(i).Text = txtContract(i - 1).Text
                    IsValid = False
                End If
            End If

            If IsValid Then
                ' Zero years skip the minimum check, so a shorter contract can leave later boxes
                ' at 0. A nonzero year below NewSalary(i) is set to that year's minimum.
                If Val(txtContract(i).Text) < NewSalary(i) And Val(txtContract(i).Text) > 0 Then
                    MsgBox("You cannot offer a salary below the minimum amount.")
                    txtContract(i).Text = NewSalary(i)
                    IsValid = False
                End If
            End If

            If IsValid Then
                ' Whichever flags are set, the box is compared with MaxSalary(i). In the
                ' CurrentException case year 6 has a maximum of 0, and in the SalaryAvailable case
                ' years 3 to 6 do, so any nonzero amount there is pulled back to 0. Those years
                ' also have a minimum of 0, so the earlier minimum check lets them through to this
                ' one.
                If Not (CurrentException Or SalaryAvailable) Then
                    If Val(txtContract(i).Text) > MaxSalary(i) Then
                        MsgBox("You cannot offer a salary above the maximum amount.")
                        txtContract(i).Text = MaxSalary(i)
                        IsValid = False
                    End If
                Else
                    If Val(txtContract(i).Text) > MaxSalary(i) Then
                        MsgBox("You cannot offer a salary above the maximum amount.")
                        txtContract(i).Text = MaxSalary(i)
                        IsValid = False
                    End If
                End If
            End If

            If IsValid = True And i > 1 Then
                ' Raises are limited to a flat MoveLimit taken from year 1, not from the previous
                ' year. For example, year 1 at 1,000,000 with RaisedSalary 8 allows at most 80,000 more
                ' per year. A year at or below its minimum is never held to this limit.
                If (Val(txtContract(i).Text) - Val(txtContract(i - 1).Text)) > MoveLimit And Val(txtContract(i).Text) > NewSalary(i) Then
                    MsgBox("Your offer is above the maximum increase allowed per year!")
                    ' The reset value compounds on the previous year (prior year times 1 +
                    ' RaisedSalary/100) rather than adding MoveLimit. For example, a prior year of
                    ' 1,000,000 at 8 becomes 1,080,000.
                    txtContract(i).Text = Format(Int(Val(txtContract(i - 1).Text) * (1 + (RaisedSalary / 100))), "0")
                    IsValid = False
                End If
            End If
        Next i
        Return IsValid
    End Function

    ''' <summary>
    ''' Fills the min and max labels and the NewSalary/MaxSalary arrays for years 1 to 6, and sets
    ''' RaisedSalary and YearsAvailable, which ValidContract reads. It disables year boxes beyond the allowed
    ''' length but never re-enables them.
    ''' </summary>
    Private Sub SetOfferLimits()
        Dim i As Short
        Dim Raise As Integer

        ' Three paths are possible: FinanceModel 0 for a team within NumTeams, FinanceModel 1 or a
        ' team index above NumTeams, and any other combination. An example of the last is
        ' FinanceModel 2 with a league team, which writes nothing and leaves the earlier arrays
        ' and labels in place.
        If League.FinanceModel = 0 And TempTeamLoaded <= League.NumTeams Then
            ' With neither flag set, each year's minimum is GetLeagueMin at the player's
            ' experience plus the year offset, so year 3 uses the minimum for two more years of
            ' experience than year 1.
            If Not CurrentException And Not SalaryAvailable Then
                For i = 0 To 5
                    labLow(i + 1).Text = Format(League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i)), "0,000")
                    NewSalary(i + 1) = League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i))
                Next i
                ' When the player's last team is the loaded team, the ceiling depends on
                ' BirdYears. With 3 or more, year 1 is the league max, all six years are open and
                ' raises are a flat 10.5% of year 1. For example, a 10,000,000 max gives Raise
                ' 1,050,000 and year 6 at 15,250,000. Raise is parsed back from the label just
                ' formatted, which shows the same amount as MaxSalary(1).
                If PlayerList.Item(CurrentPlayer).LastTeamID = TempTeamLoaded Then
                    If PlayerList.Item(CurrentPlayer).BirdYears >= 3 Then
                        labHigh(1).Text = Format(League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))), "0,000")
                        MaxSalary(1) = League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1)))
                        Raise = CInt(Int(CDbl(labHigh(1).Text) * 0.105))
                        For i = 2 To 6
                            labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                            MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                        Next i
                        RaisedSalary = 10.5
                        YearsAvailable = 6
                    ElseIf PlayerList.Item(CurrentPlayer).BirdYears = 2 Then
                        ' With exactly 2 BirdYears, the year-1 ceiling is the current year-1
                        ' contract divided by 1.3 and times 1.75, capped at the league max. For
                        ' example, 1,300,000 gives 1,750,000. Only five years are allowed, so box
                        ' 6 is disabled.
                        If Int(PlayerList.Item(CurrentPlayer).GetContractYear(1) / 1.3 * 1.75) < League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                            labHigh(1).Text = Format(Int(PlayerList.Item(CurrentPlayer).GetContractYear(1) / 1.3 * 1.75), "0,000")
                            MaxSalary(1) = CInt(Int(PlayerList.Item(CurrentPlayer).GetContractYear(1) / 1.3 * 1.75))
                        Else
                            labHigh(1).Text = Format(League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))), "0,000")
                            MaxSalary(1) = League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1)))
                        End If
                        Raise = CInt(Int(CDbl(labHigh(1).Text) * 0.105))
                        For i = 2 To 6
                            labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                            MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                        Next i
                        txtContract(6).Enabled = False
                        RaisedSalary = 10.5
                        YearsAvailable = 5
                    Else
                        ' With fewer than 2 BirdYears, the ceiling is the current year-1 salary
                        ' itself, capped at the league max, with flat 8% raises. For example,
                        ' 2,000,000 gives Raise 160,000 and year 5 at 2,640,000.
                        If Int(PlayerList.Item(CurrentPlayer).GetContractYear(1)) < League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                            labHigh(1).Text = Format(Int(PlayerList.Item(CurrentPlayer).GetContractYear(1) * 1), "0,000")
                            MaxSalary(1) = Int(PlayerList.Item(CurrentPlayer).GetContractYear(1) * 1)
                        Else
                            labHigh(1).Text = Format(League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))), "0,000")
                            MaxSalary(1) = League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1)))
                        End If
                        Raise = CInt(Int(CDbl(labHigh(1).Text) * 0.08))
                        For i = 2 To 6
                            labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                            MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                        Next i
                        txtContract(6).Enabled = False
                        RaisedSalary = 8
                        YearsAvailable = 5
                    End If
                    ' Cap room larger than the rights-based maximum replaces it, up to the league
                    ' max. The yearly maximums are then rebuilt with the RaisedSalary chosen above, so
                    ' this block must run after the branch that sets RaisedSalary.
                    If CapTakenThisYear(TempTeamLoaded) > MaxSalary(1) Then
                        If CapTakenThisYear(TempTeamLoaded) > League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                            labHigh(1).Text = Format(League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))), "0,000")
                            MaxSalary(1) = League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1)))
                        Else
                            labHigh(1).Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                            MaxSalary(1) = CapTakenThisYear(TempTeamLoaded)
                        End If
                        Raise = CInt(Int(CDbl(labHigh(1).Text) * (RaisedSalary / 100)))
                        For i = 2 To 6
                            labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                            MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                        Next i
                    End If
                ElseIf CapTakenThisYear(TempTeamLoaded) > League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                    If CapTakenThisYear(TempTeamLoaded) > League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                        labHigh(1).Text = Format(League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))), "0,000")
                        MaxSalary(1) = League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1)))
                    Else
                        labHigh(1).Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                        MaxSalary(1) = CapTakenThisYear(TempTeamLoaded)
                    End If
                    Raise = CInt(Int(CDbl(labHigh(1).Text) * 0.08))
                    For i = 2 To 6
                        labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                        MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                    Next i
                    txtContract(6).Enabled = False
                    RaisedSalary = 8
                    YearsAvailable = 5
                Else
                    For i = 0 To 5
                        labHigh(i + 1).Text = Format(League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i)), "0,000")
                        MaxSalary(i + 1) = League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i))
                    Next i
                    txtContract(3).Enabled = False
                    txtContract(4).Enabled = False
                    txtContract(5).Enabled = False
                    txtContract(6).Enabled = False
                    RaisedSalary = 8
                    YearsAvailable = 2
                End If
            ElseIf CurrentException Then
                ' The exception floor is SalaryCap times 0.1011, truncated down to a multiple of
                ' 100,000. For example, a 60,000,000 cap gives 6,066,000, which becomes 6,000,000.
                ' This branch and the SalaryAvailable one set neither RaisedSalary nor
                ' YearsAvailable, so ValidContract's raise limit uses whatever value was left from
                ' before.
                labLow(1).Text = Format(Int(League.SalaryCap * 0.1011 / 100000) * 100000, "0,000")
                NewSalary(1) = CInt(Int(League.SalaryCap * 0.1011 / 100000) * 100000)
                ' The minimums for years 2 to 5 are the amounts currently typed in the previous
                ' year's box, raised to the exception floor if lower. That makes these limits
                ' depend on the boxes' contents at the time of the call.
                For i = 1 To 4
                    labLow(i + 1).Text = Format(Val(txtContract(i).Text), "0,000")
                    NewSalary(i + 1) = CInt(Val(txtContract(i).Text))
                    If NewSalary(i + 1) < Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                        labLow(i + 1).Text = Format(Int(League.SalaryCap * 0.1011 / 100000) * 100000, "0,000")
                        NewSalary(i + 1) = CInt(Int(League.SalaryCap * 0.1011 / 100000) * 100000)
                    End If
                Next i
                labHigh(1).Text = Format(Int(League.SalaryCap * 0.1011 / 100000) * 100000, "0,000")
                MaxSalary(1) = CInt(Int(League.SalaryCap * 0.1011 / 100000) * 100000)
                ' Raise is 8% of the year-1 floor, and each year's maximum is that year's own
                ' minimum plus Raise. For example, a floor of 6,000,000 gives 480,000, so a year-1
                ' entry of 6,500,000 makes year 2 range from 6,500,000 to 6,980,000.
                Raise = CInt(Int(CDbl(labLow(1).Text) * 0.08))
                For i = 2 To 5
                    labHigh(i).Text = Format(Int(NewSalary(i) + Raise), "0,000")
                    MaxSalary(i) = Int(NewSalary(i) + Raise)
                    If MaxSalary(i) < Int(League.SalaryCap * 0.1011 / 100000) * 100000 Then
                        labHigh(i).Text = Format(Int(League.SalaryCap * 0.1011 / 100000) * 100000, "0,000")
                        MaxSalary(i) = CInt(Int(League.SalaryCap * 0.1011 / 100000) * 100000)
                    End If
                Next i
                ' Year 6 gets 0 for both bounds, which limits this offer to five years through
                ' ValidContract's maximum check.
                labLow(6).Text = "0"
                NewSalary(6) = 0
                labHigh(6).Text = "0"
                MaxSalary(6) = 0
            ElseIf SalaryAvailable Then
                ' Years 1 and 2 start from SalaryCap times 0.03374, truncated to a multiple of
                ' 10,000, and year 2's maximum is 8% above that. For example, a 60,000,000 cap
                ' gives 2,020,000 and 2,181,600.
                For i = 0 To 1
                    labLow(i + 1).Text = Format(Int(League.SalaryCap * 0.03374 / 10000) * 10000, "0,000")
                    NewSalary(i + 1) = CInt(Int(League.SalaryCap * 0.03374 / 10000) * 10000)
                Next i
                labHigh(1).Text = Format(Int(League.SalaryCap * 0.03374 / 10000) * 10000, "0,000")
                ' After the loop above, i is 2, so labHigh(i - 1) reads labHigh(1).
                labHigh(2).Text = Format(Int(CDbl(labHigh(i - 1).Text) * 1.08), "0,000")
                MaxSalary(1) = CInt(Int(League.SalaryCap * 0.03374 / 10000) * 10000)
                MaxSalary(2) = CInt(Int(CDbl(labHigh(i - 1).Text) * 1.08))
                ' Years 3 to 6 get zero bounds, limiting this offer to two years.
                For i = 3 To 6
                    labLow(i).Text = "0"
                    labHigh(i).Text = "0"
                    NewSalary(i) = 0
                    MaxSalary(i) = 0
                Next i
            End If
        ElseIf League.FinanceModel = 1 Or TempTeamLoaded > League.NumTeams Then
            ' For a league team under finance model 1, the player's last team and BirdYears are
            ' not consulted. Only CapTakenThisYear against the experience minimum chooses between
            ' a five-year offer with 8% raises and a two-year offer at the minimums.
            If TempTeamLoaded <= League.NumTeams Then
                For i = 0 To 5
                    labLow(i + 1).Text = Format(League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i)), "0,000")
                    NewSalary(i + 1) = League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i))
                Next i
                If CapTakenThisYear(TempTeamLoaded) > League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                    If CapTakenThisYear(TempTeamLoaded) > League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))) Then
                        labHigh(1).Text = Format(League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1))), "0,000")
                        MaxSalary(1) = League.GetLeagueMax(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1)))
                    Else
                        labHigh(1).Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                        MaxSalary(1) = CapTakenThisYear(TempTeamLoaded)
                    End If
                    Raise = CInt(Int(CDbl(labHigh(1).Text) * 0.08))
                    For i = 2 To 6
                        labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                        MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                    Next i
                    txtContract(6).Enabled = False
                    RaisedSalary = 8
                    YearsAvailable = 5
                Else
                    For i = 0 To 5
                        labHigh(i + 1).Text = Format(League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i)), "0,000")
                        MaxSalary(i + 1) = League.GetLeagueMin(CShort(PlayerList.Item(CurrentPlayer).GetExperience(1) + i))
                    Next i
                    txtContract(3).Enabled = False
                    txtContract(4).Enabled = False
                    txtContract(5).Enabled = False
                    txtContract(6).Enabled = False
                    RaisedSalary = 8
                    YearsAvailable = 2
                End If
            Else
                ' For a team index above NumTeams, every year has a flat 50,000 floor. The ceiling
                ' is CapTakenThisYear when it exceeds 50,000, with no league-max cap. Otherwise
                ' every box is disabled and YearsAvailable is 0.
                For i = 0 To 5
                    labLow(i + 1).Text = "50,000"
                    NewSalary(i + 1) = 50000
                Next i
                If CapTakenThisYear(TempTeamLoaded) > 50000 Then
                    labHigh(1).Text = Format(CapTakenThisYear(TempTeamLoaded), "0,000")
                    MaxSalary(1) = CapTakenThisYear(TempTeamLoaded)
                    Raise = CInt(Int(CDbl(labHigh(1).Text) * 0.08))
                    For i = 2 To 6
                        labHigh(i).Text = Format(Int(CDbl(labHigh(i - 1).Text) + Raise), "0,000")
                        MaxSalary(i) = Int(MaxSalary(i - 1) + Raise)
                    Next i
                    txtContract(6).Enabled = False
                    RaisedSalary = 8
                    YearsAvailable = 5
                Else
                    For i = 0 To 5
                        labHigh(i + 1).Text = "50,000"
                        MaxSalary(i + 1) = 50000
                    Next i
                    txtContract(1).Enabled = False
                    txtContract(2).Enabled = False
                    txtContract(3).Enabled = False
                    txtContract(4).Enabled = False
                    txtContract(5).Enabled = False
                    txtContract(6).Enabled = False
                    RaisedSalary = 0
                    YearsAvailable = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' PlayerOrder is cleared for slots 1 to 1800 and then refilled from column 33 of each row in
    ''' the grid's current display order, 1-based. The card is then given that column's value for
    ''' the double-clicked row, plus the 0-based row index.
    ''' </summary>
    Private Sub RosterGrid_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RosterGrid.CellDoubleClick
        Dim i As Integer
        Dim cRow As Integer
        If e.RowIndex > -1 Then
            For i = 1 To 1800
                PlayerOrder(i) = 0
            Next i
            For cRow = 1 To RosterGrid.RowCount
                ' The row is read as cRow - 1 because PlayerOrder is 1-based while grid rows start
                ' at 0.
                PlayerOrder(cRow) = CShort(RosterGrid.Item(33, (cRow - 1)).Value)
            Next cRow
            modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
            i = e.RowIndex
            frmPlayerCard.txtPID.Text = CStr(RosterGrid.Item(33, e.RowIndex).Value)
            frmPlayerCard.Visible = False
            frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(i, True)
        End If
    End Sub

    ''' <summary>
    ''' A single click only sets CurrentPlayer from column 33, the same column that double-clicks
    ''' pass to the player card. Offer limits are not recomputed here.
    ''' </summary>
    Private Sub PlayersGrid_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PlayersGrid.CellClick
        If e.RowIndex >= 0 Then
            CurrentPlayer = CShort(PlayersGrid.Item(33, e.RowIndex).Value)
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the roster double-click, but takes the order and the value from
    ''' PlayersGrid instead.
    ''' </summary>
    Private Sub PlayersGrid_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PlayersGrid.CellDoubleClick
        Dim i As Integer
        Dim cRow As Integer

        If e.RowIndex > -1 Then
            For i = 1 To 1800
                PlayerOrder(i) = 0
            Next i
            For cRow = 1 To PlayersGrid.RowCount
                PlayerOrder(cRow) = CShort(PlayersGrid.Item(33, (cRow - 1)).Value)
            Next cRow
            modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
            i = e.RowIndex
            frmPlayerCard.txtPID.Text = CStr(PlayersGrid.Item(33, e.RowIndex).Value)
            frmPlayerCard.Visible = False
            frmPlayerCard.FormatCard()
            frmPlayerCard.ShowCard(i, True)
        End If
    End Sub

    ''' <summary>
    ''' Stores the clicked index in SortByCol. Columns 0, 2 and 22 to 31 and 48 sort on separately
    ''' named columns instead of the clicked one. Only columns 0 and 1 sort ascending; every other
    ''' column sorts descending.
    ''' </summary>
    Private Sub SortByHead(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles PlayersGrid.ColumnHeaderMouseClick
        SortByCol = e.ColumnIndex
        If e.ColumnIndex = 0 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dpos"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 1 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("lname"), System.ComponentModel.ListSortDirection.Ascending)
        ElseIf e.ColumnIndex = 2 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dht"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 22 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dMPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 23 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dPPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 24 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dAPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 25 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dRPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 26 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dBPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 27 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dSPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 28 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dTOPG"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 29 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dFG%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 30 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("d3P%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 31 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("dFT%"), System.ComponentModel.ListSortDirection.Descending)
        ElseIf e.ColumnIndex = 48 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item("rating"), System.ComponentModel.ListSortDirection.Descending)
        Else
            PlayersGrid.Sort(PlayersGrid.Columns.Item(e.ColumnIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    ''' <summary>
    ''' SortByCol keeps the index that was passed in, before any remapping. Index 0 is remapped to
    ''' 34, 2 to 35 and 48 to 49. Columns 1, 32 and 34, which includes a passed-in 0, sort
    ''' ascending; all others sort descending.
    ''' </summary>
    Private Sub InitialSort(ByVal ColIndex As Short)
        SortByCol = ColIndex
        If ColIndex = 0 Then
            ColIndex = 34
        ElseIf ColIndex = 2 Then
            ColIndex = 35
        ElseIf ColIndex = 48 Then
            ColIndex = 49
        End If
        If ColIndex = 1 Or ColIndex = 32 Or ColIndex = 34 Then
            PlayersGrid.Sort(PlayersGrid.Columns.Item(ColIndex), System.ComponentModel.ListSortDirection.Ascending)
        Else
            PlayersGrid.Sort(PlayersGrid.Columns.Item(ColIndex), System.ComponentModel.ListSortDirection.Descending)
        End If
    End Sub

    ''' <summary>
    ''' Option 3 requires a nonzero year 5, and any option other than 0 requires a nonzero year 2. A
    ''' failure resets the selection to 0, which fires this handler again, but index 0 triggers
    ''' neither check.
    ''' </summary>
    Private Sub cmbOption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOption.SelectedIndexChanged
        If cmbOption.SelectedIndex = 3 And Val(txtContract(5).Text) <= 0 Then
            MsgBox("You cannot offer an Early Termination Option on a contract less than 5 years!")
            cmbOption.SelectedIndex = 0
            Exit Sub
        End If
        If cmbOption.SelectedIndex > 0 And Val(txtContract(2).Text) <= 0 Then
            MsgBox("You cannot offer an option on a one year contract!")
            cmbOption.SelectedIndex = 0
            Exit Sub
        End If
    End Sub

End Class
