' Builds a draft team's scouted view of one player in PlayerList and returns a blended credit
' figure for him. The player's real ratings in slots 1 and 2 are first clamped to 30–100. They are
' then written into slots 3 and 4, either unchanged for experienced players or as a weighted blend
' of five randomly skewed readings, one from each of four coach slots and one from the GM. Each
' evaluator's skew width comes from that staff member's offense, defense or potential evaluation,
' found through TeamList and NonPlayerList. Slots 3 and 4 are then passed to CalcSCOUTCredits, and
' the two results are blended using the head coach's player-development rating. When
' League.DisplayMode is 0, the scouted slots are finally rescaled to a small integer scale, which
' has to come after the credit calls.
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Works on the shared PlayerList record in place, so the clamped and scouted slots remain
    ''' after the call. DraftTeam is used as a TeamList index only when the draft-date test below
    ''' passes.
    ''' </summary>
    Private Function SCOUTPlayer(ByVal PlayerID As Integer, ByVal DraftTeam As Integer) As Long

        Dim i, X, Y As Short
        Dim Last, Change As Integer
        ' Factor has the same shape as the bound arrays below and holds one drawn percentage per
        ' category and evaluator. Rating(1 to 5) holds each evaluator's reading of the attribute
        ' being processed.
        Dim Factor(3, 5), Rating(5) As Short
        Dim Final As Short
        Dim CurAdvance, PrevAdvance As Integer
        ' CoachMult and CoachMultColl are the lower and upper percentage bounds of each
        ' evaluator's random reading. The first index is the category (1 offense, 2 defense, 3
        ' potential) and the second is the evaluator (1 to 4 coach slots, 5 the GM).
        Dim CoachMult(3, 5) As Short
        Dim CoachMultColl(3, 5) As Short

        ' Staff-based skew applies only when GameDate is 0 with a nonzero team, or when GameDate
        ' is 108 with a team index above 32. Every other call, including DraftTeam 0, takes the
        ' flat 85–115 range further down.
        If (League.GameDate = 0 And DraftTeam > 0) Or (League.GameDate = 108 And DraftTeam > 32) Then 'NBA Draft or Rookie Draft
            For X = 1 To 4
                ' An empty coach slot (ID 0) gets the 80–120 default instead of a looked-up band.
                If TeamList(DraftTeam).GetCoachID(X) > 0 Then
                    ' Each band's two bounds sit equally either side of 100, so a better evaluator
                    ' gets a narrower spread. Below 40 gives 75–125, while 90 to 100 gives 95–105.
                    If NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalOff(1) < 40 Then
                        CoachMult(1, X) = 75
                        CoachMultColl(1, X) = 125
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalOff(1) < 55 Then
                        CoachMult(1, X) = 80
                        CoachMultColl(1, X) = 120
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalOff(1) < 75 Then
                        CoachMult(1, X) = 85
                        CoachMultColl(1, X) = 115
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalOff(1) < 90 Then
                        CoachMult(1, X) = 90
                        CoachMultColl(1, X) = 110
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalOff(1) <= 100 Then
                        CoachMult(1, X) = 95
                        CoachMultColl(1, X) = 105
                    End If
                    ' Defense evaluation uses the same cutoffs and fills category 2, which drives
                    ' six of the eight skills in slot 3.
                    If NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalDef(1) < 40 Then
                        CoachMult(2, X) = 75
                        CoachMultColl(2, X) = 125
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalDef(1) < 55 Then
                        CoachMult(2, X) = 80
                        CoachMultColl(2, X) = 120
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalDef(1) < 75 Then
                        CoachMult(2, X) = 85
                        CoachMultColl(2, X) = 115
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalDef(1) < 90 Then
                        CoachMult(2, X) = 90
                        CoachMultColl(2, X) = 110
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalDef(1) <= 100 Then
                        CoachMult(2, X) = 95
                        CoachMultColl(2, X) = 105
                    End If
                    ' Potential evaluation fills category 3, which alone drives every skill in
                    ' slot 4.
                    If NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalPot(1) < 40 Then
                        CoachMult(3, X) = 75
                        CoachMultColl(3, X) = 125
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalPot(1) < 55 Then
                        CoachMult(3, X) = 80
                        CoachMultColl(3, X) = 120
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalPot(1) < 75 Then
                        CoachMult(3, X) = 85
                        CoachMultColl(3, X) = 115
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalPot(1) < 90 Then
                        CoachMult(3, X) = 90
                        CoachMultColl(3, X) = 110
                    ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(X)).GetEvalPot(1) <= 100 Then
                        CoachMult(3, X) = 95
                        CoachMultColl(3, X) = 105
                    End If
                Else
                    CoachMult(1, X) = 80
                    CoachMult(2, X) = 80
                    CoachMult(3, X) = 80
                    CoachMultColl(1, X) = 120
                    CoachMultColl(2, X) = 120
                    CoachMultColl(3, X) = 120
                End If

            Next X
            ' The GM fills evaluator slot 5 with the same bands, except the lowest cutoff is 45
            ' instead of 40. For example, a rating of 42 gives the GM 75–125 where a coach would
            ' get 80–120.
            If TeamList(DraftTeam).GMID > 0 Then
                If NonPlayerList(TeamList(DraftTeam).GMID).GetEvalOff(1) < 45 Then
                    CoachMult(1, 5) = 75
                    CoachMultColl(1, 5) = 125
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalOff(1) < 55 Then
                    CoachMult(1, 5) = 80
                    CoachMultColl(1, 5) = 120
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalOff(1) < 75 Then
                    CoachMult(1, 5) = 85
                    CoachMultColl(1, 5) = 115
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalOff(1) < 90 Then
                    CoachMult(1, 5) = 90
                    CoachMultColl(1, 5) = 110
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalOff(1) <= 100 Then
                    CoachMult(1, 5) = 95
                    CoachMultColl(1, 5) = 105
                End If
                If NonPlayerList(TeamList(DraftTeam).GMID).GetEvalDef(1) < 45 Then
                    CoachMult(2, 5) = 75
                    CoachMultColl(2, 5) = 125
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalDef(1) < 55 Then
                    CoachMult(2, 5) = 80
                    CoachMultColl(2, 5) = 120
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalDef(1) < 75 Then
                    CoachMult(2, 5) = 85
                    CoachMultColl(2, 5) = 115
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalDef(1) < 90 Then
                    CoachMult(2, 5) = 90
                    CoachMultColl(2, 5) = 110
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalDef(1) <= 100 Then
                    CoachMult(2, 5) = 95
                    CoachMultColl(2, 5) = 105
                End If
                If NonPlayerList(TeamList(DraftTeam).GMID).GetEvalPot(1) < 45 Then
                    CoachMult(3, 5) = 75
                    CoachMultColl(3, 5) = 125
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalPot(1) < 55 Then
                    CoachMult(3, 5) = 80
                    CoachMultColl(3, 5) = 120
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalPot(1) < 75 Then
                    CoachMult(3, 5) = 85
                    CoachMultColl(3, 5) = 115
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalPot(1) < 90 Then
                    CoachMult(3, 5) = 90
                    CoachMultColl(3, 5) = 110
                ElseIf NonPlayerList(TeamList(DraftTeam).GMID).GetEvalPot(1) <= 100 Then
                    CoachMult(3, 5) = 95
                    CoachMultColl(3, 5) = 105
                End If
            Else
                ' With no GM, slot 5 falls back to the same 80–120 default as an empty coach slot.
                CoachMult(1, 5) = 80
                CoachMult(2, 5) = 80
                CoachMult(3, 5) = 80
                CoachMultColl(1, 5) = 120
                CoachMultColl(2, 5) = 120
                CoachMultColl(3, 5) = 120
            End If
        Else    '2005 Expansion Draft
            ' Here every evaluator gets an identical 85–115 range, so staff quality has no effect
            ' on the reading.
            For X = 1 To 5
                CoachMult(1, X) = 85
                CoachMult(2, X) = 85
                CoachMult(3, X) = 85
                CoachMultColl(1, X) = 115
                CoachMultColl(2, X) = 115
                CoachMultColl(3, X) = 115
            Next X
        End If

        ' The clamp writes back into slots 1 and 2 of the player record itself. Scouting below
        ' therefore always starts from values in 30–100, and the clamp persists after the call.
        With PlayerList(PlayerID)
            For X = 1 To 2
                If .GetScoring(X) > 100 Then
                    .SetScoring(100, X)
                ElseIf .GetScoring(X) < 30 Then
                    .SetScoring(30, X)
                End If

                If .GetPassing(X) > 100 Then
                    .SetPassing(100, X)
                ElseIf .GetPassing(X) < 30 Then
                    .SetPassing(30, X)
                End If

                If .GetOReb(X) > 100 Then
                    .SetOReb(100, X)
                ElseIf .GetOReb(X) < 30 Then
                    .SetOReb(30, X)
                End If

                If .GetDReb(X) > 100 Then
                    .SetDReb(100, X)
                ElseIf .GetDReb(X) < 30 Then
                    .SetDReb(30, X)
                End If

                If .GetBlock(X) > 100 Then
                    .SetBlock(100, X)
                ElseIf .GetBlock(X) < 30 Then
                    .SetBlock(30, X)
                End If

                If .GetSteal(X) > 100 Then
                    .SetSteal(100, X)
                ElseIf .GetSteal(X) < 30 Then
                    .SetSteal(30, X)
                End If

                If .GetDefender(X) > 100 Then
                    .SetDefender(100, X)
                ElseIf .GetDefender(X) < 30 Then
                    .SetDefender(30, X)
                End If

                If .GetHandling(X) > 100 Then
                    .SetHandling(100, X)
                ElseIf .GetHandling(X) < 30 Then
                    .SetHandling(30, X)
                End If
            Next X
        End With

        ' Players with five or more combined Experience(1) and Experience(2) are seen exactly,
        ' with no random skew applied.
        If (PlayerList(PlayerID).GetExperience(1) + PlayerList(PlayerID).GetExperience(2)) >= 5 Then
            For X = 3 To 4
                With PlayerList(PlayerID)
                    ' X - 2 maps target slot 3 to source slot 1 and target slot 4 to source slot
                    ' 2.
                    .SetScoring(.GetScoring(CShort(X - 2)), X)
                    .SetPassing(.GetPassing(CShort(X - 2)), X)
                    .SetOReb(.GetOReb(CShort(X - 2)), X)
                    .SetDReb(.GetDReb(CShort(X - 2)), X)
                    .SetBlock(.GetBlock(CShort(X - 2)), X)
                    .SetSteal(.GetSteal(CShort(X - 2)), X)
                    .SetDefender(.GetDefender(CShort(X - 2)), X)
                    .SetHandling(.GetHandling(CShort(X - 2)), X)
                End With
            Next X
        Else
            For X = 1 To 5
                Rating(X) = 0
            Next X
            For X = 1 To 3
                For Y = 1 To 5
                    ' Int truncates Rnd times the width, so each factor is a whole percentage from
                    ' the lower bound up to one below the upper bound; for 80–120 that is 80 to
                    ' 119. Each factor is drawn once and reused for every attribute in its
                    ' category, so all skills sharing a category lean the same way for a given
                    ' evaluator.
                    Factor(X, Y) = Int(Rnd() * (CoachMultColl(X, Y) - CoachMult(X, Y))) + CoachMult(X, Y)
                Next Y
            Next X
            For X = 1 To 5
                ' Slot 3 is built from slot 1, using the category 1 factors for scoring and
                ' passing only.
                Rating(X) = Int(PlayerList(PlayerID).GetScoring(1) * (Factor(1, X) / 100))
            Next X
            ' The weights 0.35, 0.15, 0.1, 0.1 and 0.3 sum to 1, giving coach slot 1 and the GM
            ' most of the say. Example: scoring 70 with factors 80, 90, 100, 110 and 120 gives
            ' readings 56, 63, 70, 77 and 84. Their weighted sum is 68.95, stored as 68.
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetScoring(Final, 3)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetPassing(1) * (Factor(1, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetPassing(Final, 3)
            For X = 1 To 5
                ' Offensive rebounding and the five skills after it all use the category 2
                ' factors, even when built from slot 1.
                Rating(X) = Int(PlayerList(PlayerID).GetOReb(1) * (Factor(2, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetOReb(Final, 3)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetDReb(1) * (Factor(2, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetDReb(Final, 3)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetBlock(1) * (Factor(2, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetBlock(Final, 3)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetSteal(1) * (Factor(2, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetSteal(Final, 3)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetDefender(1) * (Factor(2, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetDefender(Final, 3)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetHandling(1) * (Factor(2, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetHandling(Final, 3)
            For X = 1 To 5
                ' Slot 4 is built from slot 2, and every skill uses the category 3 factors.
                Rating(X) = Int(PlayerList(PlayerID).GetScoring(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetScoring(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetPassing(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetPassing(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetOReb(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetOReb(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetDReb(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetDReb(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetBlock(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetBlock(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetSteal(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetSteal(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetDefender(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetDefender(Final, 4)
            For X = 1 To 5
                Rating(X) = Int(PlayerList(PlayerID).GetHandling(2) * (Factor(3, X) / 100))
            Next X
            Final = Int(Rating(1) * 0.35 + Rating(2) * 0.15 + Rating(3) * 0.1 + Rating(4) * 0.1 + Rating(5) * 0.3)
            PlayerList(PlayerID).SetHandling(Final, 4)
        End If

        ' Both credit calls read slots 3 and 4 before the DisplayMode rescale changes them. If
        ' they were moved below that block, they would see the small scale instead.
        CurAdvance = CalcSCOUTCredits(CShort(PlayerID), 3)
        PrevAdvance = CalcSCOUTCredits(CShort(PlayerID), 4)
        If (League.GameDate = 0 And DraftTeam > 0) Or (League.GameDate = 108 And DraftTeam > 32) Then
            ' The head coach's player-development rating sets how much weight the slot 4 result
            ' carries. A rating of 55 or less gives a 40/60 split, 85 or more gives 20/80, and
            ' anything between gives 30/70. Example: CurAdvance 1000 and PrevAdvance 2000 give
            ' 1700 at 30/70.
            If TeamList(DraftTeam).GetCoachID(1) > 0 Then
                If NonPlayerList(TeamList(DraftTeam).GetCoachID(1)).GetDevPlayer(1) <= 55 Then
                    SCOUTPlayer = Int(CurAdvance * 0.4 + PrevAdvance * 0.6)
                ElseIf NonPlayerList(TeamList(DraftTeam).GetCoachID(1)).GetDevPlayer(1) >= 85 Then
                    SCOUTPlayer = Int(CurAdvance * 0.2 + PrevAdvance * 0.8)
                Else
                    SCOUTPlayer = Int(CurAdvance * 0.3 + PrevAdvance * 0.7)
                End If
            Else
                    ' An empty head coach slot gets the middle 30/70 split, the same as every call
                    ' outside the draft-date test.
                    SCOUTPlayer = Int(CurAdvance * 0.3 + PrevAdvance * 0.7)
            End If
        Else
            SCOUTPlayer = Int(CurAdvance * 0.3 + PrevAdvance * 0.7)
        End If

        ' With DisplayMode 0, slots 3 and 4 are rewritten as Int((v - 20) / 7.3), so 100 becomes
        ' 10, 68 becomes 6 and 30 becomes 1. Slots 1 and 2 are left as they are, so a later call
        ' scouts again from the unscaled values.
        If League.DisplayMode = 0 Then
            For X = 3 To 4
                PlayerList(PlayerID).SetScoring(Int((PlayerList(PlayerID).GetScoring(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetPassing(Int((PlayerList(PlayerID).GetPassing(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetOReb(Int((PlayerList(PlayerID).GetOReb(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetDReb(Int((PlayerList(PlayerID).GetDReb(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetBlock(Int((PlayerList(PlayerID).GetBlock(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetSteal(Int((PlayerList(PlayerID).GetSteal(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetDefender(Int((PlayerList(PlayerID).GetDefender(X) - 20) / 7.3), X)
                PlayerList(PlayerID).SetHandling(Int((PlayerList(PlayerID).GetHandling(X) - 20) / 7.3), X)
            Next X
        End If

    End Function
End Class
