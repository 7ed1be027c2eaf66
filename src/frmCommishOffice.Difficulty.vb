' Randomly fills this form's attribute fields whenever a difficulty level is picked. A single
' handler reads cmbDifficulty's index and, for indexes 0 through 5, rolls five combo selections,
' five current ratings, five potential ratings and eight tendency values. In most levels each
' potential is computed by reading its current rating back from the text box with Val, so the
' current-rating lines must run before the potential lines. Higher indexes push combo picks toward
' larger indexes, lower the current ratings and widen the tendency spread.
Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The beep plays first on every selection change. If the index is outside 0 to 5 (for example
    ''' -1 after the selection is cleared), no branch matches and no field changes. Rnd returns a
    ''' value in [0,1) and Int floors it, so Int(Rnd() * n) + k always lands in k to k+n-1. Each
    ''' number is converted to text implicitly when it is assigned to a Text property.
    ''' </summary>
    Private Sub cmbDifficulty_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDifficulty.SelectedIndexChanged
        Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Level 0 rolls combo indexes 0 to 2 and current ratings 60 to 89.
        If cmbDifficulty.SelectedIndex = 0 Then
            cmbPersonality.SelectedIndex = Int(Rnd() * 3)
            cmbGreed.SelectedIndex = Int(Rnd() * 3)
            cmbAmbition.SelectedIndex = Int(Rnd() * 3)
            cmbDiscipline.SelectedIndex = Int(Rnd() * 3)
            cmbIntegrity.SelectedIndex = Int(Rnd() * 3)
            ' Each current rating is written before its potential line below reads it back through
            ' Val, which parses the text the implicit conversion produced (for example "72" back
            ' to 72).
            txtEvalOff.Text = Int(Rnd() * 30) + 60
            txtEvalDef.Text = Int(Rnd() * 30) + 60
            txtEvalPot.Text = Int(Rnd() * 30) + 60
            txtDevPlayers.Text = Int(Rnd() * 30) + 60
            txtStrategy.Text = Int(Rnd() * 30) + 60
            ' Potential is the current rating plus Int(Rnd() * (100 - current)) plus 5, so it runs
            ' from current+5 up to 104. For example, current 70 with Rnd 0.5 gives 70 + 15 + 5 =
            ' 90, and current 89 tops out at 89 + 10 + 5 = 104.
            txtEvalOff_POT.Text = Val(txtEvalOff.Text) + Int(Rnd() * (100 - Val(txtEvalOff.Text))) + 5
            txtEvalDef_POT.Text = Val(txtEvalDef.Text) + Int(Rnd() * (100 - Val(txtEvalDef.Text))) + 5
            txtEvalPot_POT.Text = Val(txtEvalPot.Text) + Int(Rnd() * (100 - Val(txtEvalPot.Text))) + 5
            txtDevPlayers_POT.Text = Val(txtDevPlayers.Text) + Int(Rnd() * (100 - Val(txtDevPlayers.Text))) + 5
            txtStrategy_POT.Text = Val(txtStrategy.Text) + Int(Rnd() * (100 - Val(txtStrategy.Text))) + 5
            ' Tendencies here and in levels 1 and 2 use the same roll of 4 to 6.
            txtDefCrash.Text = Int(Rnd() * 3) + 4
            txtDefIntensity.Text = Int(Rnd() * 3) + 4
            txtFullCtD.Text = Int(Rnd() * 3) + 4
            txtOffCrash.Text = Int(Rnd() * 3) + 4
            txtOffPace.Text = Int(Rnd() * 3) + 4
            txtPlayerPref.Text = Int(Rnd() * 3) + 4
            txtRotation.Text = Int(Rnd() * 3) + 4
            txtZoneD.Text = Int(Rnd() * 3) + 4
        ElseIf cmbDifficulty.SelectedIndex = 1 Then
            ' Level 1 rolls combo indexes 0 to 3 and current ratings 50 to 69.
            cmbPersonality.SelectedIndex = Int(Rnd() * 4)
            cmbGreed.SelectedIndex = Int(Rnd() * 4)
            cmbAmbition.SelectedIndex = Int(Rnd() * 4)
            cmbDiscipline.SelectedIndex = Int(Rnd() * 4)
            cmbIntegrity.SelectedIndex = Int(Rnd() * 4)
            txtEvalOff.Text = Int(Rnd() * 20) + 50
            txtEvalDef.Text = Int(Rnd() * 20) + 50
            txtEvalPot.Text = Int(Rnd() * 20) + 50
            txtDevPlayers.Text = Int(Rnd() * 20) + 50
            txtStrategy.Text = Int(Rnd() * 20) + 50
            ' Potential runs from current+10 to 99, because Int(Rnd() * (90 - current)) is at most
            ' 89 - current. For example, current 60 gives 70 to 99.
            txtEvalOff_POT.Text = Val(txtEvalOff.Text) + Int(Rnd() * (90 - Val(txtEvalOff.Text))) + 10
            txtEvalDef_POT.Text = Val(txtEvalDef.Text) + Int(Rnd() * (90 - Val(txtEvalDef.Text))) + 10
            txtEvalPot_POT.Text = Val(txtEvalPot.Text) + Int(Rnd() * (90 - Val(txtEvalPot.Text))) + 10
            txtDevPlayers_POT.Text = Val(txtDevPlayers.Text) + Int(Rnd() * (90 - Val(txtDevPlayers.Text))) + 10
            txtStrategy_POT.Text = Val(txtStrategy.Text) + Int(Rnd() * (90 - Val(txtStrategy.Text))) + 10
            txtDefCrash.Text = Int(Rnd() * 3) + 4
            txtDefIntensity.Text = Int(Rnd() * 3) + 4
            txtFullCtD.Text = Int(Rnd() * 3) + 4
            txtOffCrash.Text = Int(Rnd() * 3) + 4
            txtOffPace.Text = Int(Rnd() * 3) + 4
            txtPlayerPref.Text = Int(Rnd() * 3) + 4
            txtRotation.Text = Int(Rnd() * 3) + 4
            txtZoneD.Text = Int(Rnd() * 3) + 4
        ElseIf cmbDifficulty.SelectedIndex = 2 Then
            ' Level 2 offsets combo indexes by 2, into 2 to 4, and rolls current ratings 50 to 59.
            cmbPersonality.SelectedIndex = Int(Rnd() * 3) + 2
            cmbGreed.SelectedIndex = Int(Rnd() * 3) + 2
            cmbAmbition.SelectedIndex = Int(Rnd() * 3) + 2
            cmbDiscipline.SelectedIndex = Int(Rnd() * 3) + 2
            cmbIntegrity.SelectedIndex = Int(Rnd() * 3) + 2
            txtEvalOff.Text = Int(Rnd() * 10) + 50
            txtEvalDef.Text = Int(Rnd() * 10) + 50
            txtEvalPot.Text = Int(Rnd() * 10) + 50
            txtDevPlayers.Text = Int(Rnd() * 10) + 50
            txtStrategy.Text = Int(Rnd() * 10) + 50
            ' Unlike the other levels, potential here is rolled independently in 60 to 79 and
            ' never reads the current rating. It can therefore sit as little as 1 above it
            ' (current 59, potential 60) or as much as 29 above it.
            txtEvalOff_POT.Text = Int(Rnd() * 20) + 60
            txtEvalDef_POT.Text = Int(Rnd() * 20) + 60
            txtEvalPot_POT.Text = Int(Rnd() * 20) + 60
            txtDevPlayers_POT.Text = Int(Rnd() * 20) + 60
            txtStrategy_POT.Text = Int(Rnd() * 20) + 60
            txtDefCrash.Text = Int(Rnd() * 3) + 4
            txtDefIntensity.Text = Int(Rnd() * 3) + 4
            txtFullCtD.Text = Int(Rnd() * 3) + 4
            txtOffCrash.Text = Int(Rnd() * 3) + 4
            txtOffPace.Text = Int(Rnd() * 3) + 4
            txtPlayerPref.Text = Int(Rnd() * 3) + 4
            txtRotation.Text = Int(Rnd() * 3) + 4
            txtZoneD.Text = Int(Rnd() * 3) + 4
        ElseIf cmbDifficulty.SelectedIndex = 3 Then
            ' Level 3 puts personality, ambition, discipline and integrity in 3 to 6, while greed
            ' is offset by 4, into 4 to 7. Current ratings are 40 to 59.
            cmbPersonality.SelectedIndex = Int(Rnd() * 4) + 3
            cmbGreed.SelectedIndex = Int(Rnd() * 4) + 4
            cmbAmbition.SelectedIndex = Int(Rnd() * 4) + 3
            cmbDiscipline.SelectedIndex = Int(Rnd() * 4) + 3
            cmbIntegrity.SelectedIndex = Int(Rnd() * 4) + 3
            txtEvalOff.Text = Int(Rnd() * 20) + 40
            txtEvalDef.Text = Int(Rnd() * 20) + 40
            txtEvalPot.Text = Int(Rnd() * 20) + 40
            txtDevPlayers.Text = Int(Rnd() * 20) + 40
            txtStrategy.Text = Int(Rnd() * 20) + 40
            ' Potential runs from current+10 to 94. For example, current 45 gives 55 to 94.
            txtEvalOff_POT.Text = Val(txtEvalOff.Text) + Int(Rnd() * (85 - Val(txtEvalOff.Text))) + 10
            txtEvalDef_POT.Text = Val(txtEvalDef.Text) + Int(Rnd() * (85 - Val(txtEvalDef.Text))) + 10
            txtEvalPot_POT.Text = Val(txtEvalPot.Text) + Int(Rnd() * (85 - Val(txtEvalPot.Text))) + 10
            txtDevPlayers_POT.Text = Val(txtDevPlayers.Text) + Int(Rnd() * (85 - Val(txtDevPlayers.Text))) + 10
            txtStrategy_POT.Text = Val(txtStrategy.Text) + Int(Rnd() * (85 - Val(txtStrategy.Text))) + 10
            ' Tendencies widen to 3 to 8.
            txtDefCrash.Text = Int(Rnd() * 6) + 3
            txtDefIntensity.Text = Int(Rnd() * 6) + 3
            txtFullCtD.Text = Int(Rnd() * 6) + 3
            txtOffCrash.Text = Int(Rnd() * 6) + 3
            txtOffPace.Text = Int(Rnd() * 6) + 3
            txtPlayerPref.Text = Int(Rnd() * 6) + 3
            txtRotation.Text = Int(Rnd() * 6) + 3
            txtZoneD.Text = Int(Rnd() * 6) + 3
        ElseIf cmbDifficulty.SelectedIndex = 4 Then
            ' Level 4 puts all five combos in 4 to 8, so each combo must hold at least nine items.
            ' Current ratings are 30 to 59.
            cmbPersonality.SelectedIndex = Int(Rnd() * 5) + 4
            cmbGreed.SelectedIndex = Int(Rnd() * 5) + 4
            cmbAmbition.SelectedIndex = Int(Rnd() * 5) + 4
            cmbDiscipline.SelectedIndex = Int(Rnd() * 5) + 4
            cmbIntegrity.SelectedIndex = Int(Rnd() * 5) + 4
            txtEvalOff.Text = Int(Rnd() * 30) + 30
            txtEvalDef.Text = Int(Rnd() * 30) + 30
            txtEvalPot.Text = Int(Rnd() * 30) + 30
            txtDevPlayers.Text = Int(Rnd() * 30) + 30
            txtStrategy.Text = Int(Rnd() * 30) + 30
            ' Potential runs from current+10 to 89. At current 59 the spread narrows to 69 to 89,
            ' because Int(Rnd() * 21) adds at most 20.
            txtEvalOff_POT.Text = Val(txtEvalOff.Text) + Int(Rnd() * (80 - Val(txtEvalOff.Text))) + 10
            txtEvalDef_POT.Text = Val(txtEvalDef.Text) + Int(Rnd() * (80 - Val(txtEvalDef.Text))) + 10
            txtEvalPot_POT.Text = Val(txtEvalPot.Text) + Int(Rnd() * (80 - Val(txtEvalPot.Text))) + 10
            txtDevPlayers_POT.Text = Val(txtDevPlayers.Text) + Int(Rnd() * (80 - Val(txtDevPlayers.Text))) + 10
            txtStrategy_POT.Text = Val(txtStrategy.Text) + Int(Rnd() * (80 - Val(txtStrategy.Text))) + 10
            ' Tendencies widen to 2 to 9.
            txtDefCrash.Text = Int(Rnd() * 8) + 2
            txtDefIntensity.Text = Int(Rnd() * 8) + 2
            txtFullCtD.Text = Int(Rnd() * 8) + 2
            txtOffCrash.Text = Int(Rnd() * 8) + 2
            txtOffPace.Text = Int(Rnd() * 8) + 2
            txtPlayerPref.Text = Int(Rnd() * 8) + 2
            txtRotation.Text = Int(Rnd() * 8) + 2
            txtZoneD.Text = Int(Rnd() * 8) + 2
        ElseIf cmbDifficulty.SelectedIndex = 5 Then
            ' Level 5 puts combos in 6 to 8, except greed, which rolls over four values into 6 to
            ' 9, so cmbGreed must hold at least ten items. Current ratings are 30 to 49.
            cmbPersonality.SelectedIndex = Int(Rnd() * 3) + 6
            cmbGreed.SelectedIndex = Int(Rnd() * 4) + 6
            cmbAmbition.SelectedIndex = Int(Rnd() * 3) + 6
            cmbDiscipline.SelectedIndex = Int(Rnd() * 3) + 6
            cmbIntegrity.SelectedIndex = Int(Rnd() * 3) + 6
            txtEvalOff.Text = Int(Rnd() * 20) + 30
            txtEvalDef.Text = Int(Rnd() * 20) + 30
            txtEvalPot.Text = Int(Rnd() * 20) + 30
            txtDevPlayers.Text = Int(Rnd() * 20) + 30
            txtStrategy.Text = Int(Rnd() * 20) + 30
            ' This uses the same potential formula as level 4, giving current+10 up to 89. For
            ' example, current 30 gives 40 to 89.
            txtEvalOff_POT.Text = Val(txtEvalOff.Text) + Int(Rnd() * (80 - Val(txtEvalOff.Text))) + 10
            txtEvalDef_POT.Text = Val(txtEvalDef.Text) + Int(Rnd() * (80 - Val(txtEvalDef.Text))) + 10
            txtEvalPot_POT.Text = Val(txtEvalPot.Text) + Int(Rnd() * (80 - Val(txtEvalPot.Text))) + 10
            txtDevPlayers_POT.Text = Val(txtDevPlayers.Text) + Int(Rnd() * (80 - Val(txtDevPlayers.Text))) + 10
            txtStrategy_POT.Text = Val(txtStrategy.Text) + Int(Rnd() * (80 - Val(txtStrategy.Text))) + 10
            ' Tendencies span the widest range of any level, 1 to 10.
            txtDefCrash.Text = Int(Rnd() * 10) + 1
            txtDefIntensity.Text = Int(Rnd() * 10) + 1
            txtFullCtD.Text = Int(Rnd() * 10) + 1
            txtOffCrash.Text = Int(Rnd() * 10) + 1
            txtOffPace.Text = Int(Rnd() * 10) + 1
            txtPlayerPref.Text = Int(Rnd() * 10) + 1
            txtRotation.Text = Int(Rnd() * 10) + 1
            txtZoneD.Text = Int(Rnd() * 10) + 1
        End If
    End Sub
End Class
