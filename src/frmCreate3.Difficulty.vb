Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class frmCreate3
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Rerolls the coach for the chosen level, from level 0 (mildest) to 5 (hardest). Trait indexes
	''' rise with the level, ratings fall, and tactical tendencies spread wider around 5. An index
	''' outside 0 to 5, such as -1, only plays the beep.
	''' </summary>
	Private Sub cmbDifficulty_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDifficulty.SelectedIndexChanged
		
		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		' Traits here take index 0 to 2, and tendencies 4 to 6.
		If cmbDifficulty.SelectedIndex = 0 Then
			
			cmbPersonality.SelectedIndex = VB.Int(VB.Rnd() * 3)
			cmbGreed.SelectedIndex = VB.Int(VB.Rnd() * 3)
			cmbAmbition.SelectedIndex = VB.Int(VB.Rnd() * 3)
			cmbDiscipline.SelectedIndex = VB.Int(VB.Rnd() * 3)
			cmbIntegrity.SelectedIndex = VB.Int(VB.Rnd() * 3)
			
			' Int(Rnd * 30) gives 0 to 29, so current ratings here run from 60 to 89.
			txtEvalOff.Text = VB.Int(VB.Rnd() * 30) + 60
			txtEvalDef.Text = VB.Int(VB.Rnd() * 30) + 60
			txtEvalPot.Text = VB.Int(VB.Rnd() * 30) + 60
			txtDevPlayers.Text = VB.Int(VB.Rnd() * 30) + 60
			txtStrategy.Text = VB.Int(VB.Rnd() * 30) + 60
			
			' The current rating must be written first, because potential reads it back through
			' Val. Potential runs from current + 5 up to 104. For example, a current of 60 gives
			' 65 to 104, and 89 gives 94 to 104.
			txtEvalOff_POT.Text = VB.Val(txtEvalOff.Text) + VB.Int(VB.Rnd() * (100 - VB.Val(txtEvalOff.Text))) + 5
			txtEvalDef_POT.Text = VB.Val(txtEvalDef.Text) + VB.Int(VB.Rnd() * (100 - VB.Val(txtEvalDef.Text))) + 5
			txtEvalPot_POT.Text = VB.Val(txtEvalPot.Text) + VB.Int(VB.Rnd() * (100 - VB.Val(txtEvalPot.Text))) + 5
			txtDevPlayers_POT.Text = VB.Val(txtDevPlayers.Text) + VB.Int(VB.Rnd() * (100 - VB.Val(txtDevPlayers.Text))) + 5
			txtStrategy_POT.Text = VB.Val(txtStrategy.Text) + VB.Int(VB.Rnd() * (100 - VB.Val(txtStrategy.Text))) + 5
			
			txtDefCrash.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtOffCrash.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtZoneD.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtDefIntensity.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtOffPace.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtPlayerPref.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtRotation.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtFullCtD.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			
		ElseIf cmbDifficulty.SelectedIndex = 1 Then
			
			' Traits take index 0 to 3, and current ratings 50 to 69.
			cmbPersonality.SelectedIndex = VB.Int(VB.Rnd() * 4)
			cmbGreed.SelectedIndex = VB.Int(VB.Rnd() * 4)
			cmbAmbition.SelectedIndex = VB.Int(VB.Rnd() * 4)
			cmbDiscipline.SelectedIndex = VB.Int(VB.Rnd() * 4)
			cmbIntegrity.SelectedIndex = VB.Int(VB.Rnd() * 4)
			
			txtEvalOff.Text = VB.Int(VB.Rnd() * 20) + 50
			txtEvalDef.Text = VB.Int(VB.Rnd() * 20) + 50
			txtEvalPot.Text = VB.Int(VB.Rnd() * 20) + 50
			txtDevPlayers.Text = VB.Int(VB.Rnd() * 20) + 50
			txtStrategy.Text = VB.Int(VB.Rnd() * 20) + 50
			
			' Potential runs from current + 10 up to 99. For example, a current of 50 gives 60 to
			' 99.
			txtEvalOff_POT.Text = VB.Val(txtEvalOff.Text) + VB.Int(VB.Rnd() * (90 - VB.Val(txtEvalOff.Text))) + 10
			txtEvalDef_POT.Text = VB.Val(txtEvalDef.Text) + VB.Int(VB.Rnd() * (90 - VB.Val(txtEvalDef.Text))) + 10
			txtEvalPot_POT.Text = VB.Val(txtEvalPot.Text) + VB.Int(VB.Rnd() * (90 - VB.Val(txtEvalPot.Text))) + 10
			txtDevPlayers_POT.Text = VB.Val(txtDevPlayers.Text) + VB.Int(VB.Rnd() * (90 - VB.Val(txtDevPlayers.Text))) + 10
			txtStrategy_POT.Text = VB.Val(txtStrategy.Text) + VB.Int(VB.Rnd() * (90 - VB.Val(txtStrategy.Text))) + 10
			
			txtDefCrash.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtOffCrash.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtZoneD.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtDefIntensity.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtOffPace.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtPlayerPref.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtRotation.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtFullCtD.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			
		ElseIf cmbDifficulty.SelectedIndex = 2 Then
			
			' Traits take index 2 to 4, and current ratings 50 to 59.
			cmbPersonality.SelectedIndex = VB.Int(VB.Rnd() * 3) + 2
			cmbGreed.SelectedIndex = VB.Int(VB.Rnd() * 3) + 2
			cmbAmbition.SelectedIndex = VB.Int(VB.Rnd() * 3) + 2
			cmbDiscipline.SelectedIndex = VB.Int(VB.Rnd() * 3) + 2
			cmbIntegrity.SelectedIndex = VB.Int(VB.Rnd() * 3) + 2
			
			txtEvalOff.Text = VB.Int(VB.Rnd() * 10) + 50
			txtEvalDef.Text = VB.Int(VB.Rnd() * 10) + 50
			txtEvalPot.Text = VB.Int(VB.Rnd() * 10) + 50
			txtDevPlayers.Text = VB.Int(VB.Rnd() * 10) + 50
			txtStrategy.Text = VB.Int(VB.Rnd() * 10) + 50
			
			' Unlike the other levels, potential does not read the current rating. Its range of 60
			' to 79 still always sits above the current maximum of 59.
			txtEvalOff_POT.Text = VB.Int(VB.Rnd() * 20) + 60
			txtEvalDef_POT.Text = VB.Int(VB.Rnd() * 20) + 60
			txtEvalPot_POT.Text = VB.Int(VB.Rnd() * 20) + 60
			txtDevPlayers_POT.Text = VB.Int(VB.Rnd() * 20) + 60
			txtStrategy_POT.Text = VB.Int(VB.Rnd() * 20) + 60
			
			txtDefCrash.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtOffCrash.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtZoneD.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtDefIntensity.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtOffPace.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtPlayerPref.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtRotation.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			txtFullCtD.Text = VB.Int(VB.Rnd() * 3) + 4 'the higher, the worse.
			
		ElseIf cmbDifficulty.SelectedIndex = 3 Then
			
			cmbPersonality.SelectedIndex = VB.Int(VB.Rnd() * 4) + 3
			' Greed starts one index higher than the other traits, at 4 to 7 against 3 to 6. Each
			' combo needs at least 8 items.
			cmbGreed.SelectedIndex = VB.Int(VB.Rnd() * 4) + 4
			cmbAmbition.SelectedIndex = VB.Int(VB.Rnd() * 4) + 3
			cmbDiscipline.SelectedIndex = VB.Int(VB.Rnd() * 4) + 3
			cmbIntegrity.SelectedIndex = VB.Int(VB.Rnd() * 4) + 3
			
			txtEvalOff.Text = VB.Int(VB.Rnd() * 20) + 40
			txtEvalDef.Text = VB.Int(VB.Rnd() * 20) + 40
			txtEvalPot.Text = VB.Int(VB.Rnd() * 20) + 40
			txtDevPlayers.Text = VB.Int(VB.Rnd() * 20) + 40
			txtStrategy.Text = VB.Int(VB.Rnd() * 20) + 40
			
			' Current ratings of 40 to 59 give potential from current + 10 up to 94.
			txtEvalOff_POT.Text = VB.Val(txtEvalOff.Text) + VB.Int(VB.Rnd() * (85 - VB.Val(txtEvalOff.Text))) + 10
			txtEvalDef_POT.Text = VB.Val(txtEvalDef.Text) + VB.Int(VB.Rnd() * (85 - VB.Val(txtEvalDef.Text))) + 10
			txtEvalPot_POT.Text = VB.Val(txtEvalPot.Text) + VB.Int(VB.Rnd() * (85 - VB.Val(txtEvalPot.Text))) + 10
			txtDevPlayers_POT.Text = VB.Val(txtDevPlayers.Text) + VB.Int(VB.Rnd() * (85 - VB.Val(txtDevPlayers.Text))) + 10
			txtStrategy_POT.Text = VB.Val(txtStrategy.Text) + VB.Int(VB.Rnd() * (85 - VB.Val(txtStrategy.Text))) + 10
			
			' Tendencies widen to 3 to 8, so worse values become possible.
			txtDefCrash.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtOffCrash.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtZoneD.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtDefIntensity.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtOffPace.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtPlayerPref.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtRotation.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			txtFullCtD.Text = VB.Int(VB.Rnd() * 6) + 3 'the higher, the worse.
			
		ElseIf cmbDifficulty.SelectedIndex = 4 Then
			
			' Traits take index 4 to 8, so each combo needs at least 9 items. A smaller list would
			' make the SelectedIndex assignment throw.
			cmbPersonality.SelectedIndex = VB.Int(VB.Rnd() * 5) + 4
			cmbGreed.SelectedIndex = VB.Int(VB.Rnd() * 5) + 4
			cmbAmbition.SelectedIndex = VB.Int(VB.Rnd() * 5) + 4
			cmbDiscipline.SelectedIndex = VB.Int(VB.Rnd() * 5) + 4
			cmbIntegrity.SelectedIndex = VB.Int(VB.Rnd() * 5) + 4
			
			txtEvalOff.Text = VB.Int(VB.Rnd() * 30) + 30
			txtEvalDef.Text = VB.Int(VB.Rnd() * 30) + 30
			txtEvalPot.Text = VB.Int(VB.Rnd() * 30) + 30
			txtDevPlayers.Text = VB.Int(VB.Rnd() * 30) + 30
			txtStrategy.Text = VB.Int(VB.Rnd() * 30) + 30
			
			' Current ratings of 30 to 59 give potential from current + 10 up to 89.
			txtEvalOff_POT.Text = VB.Val(txtEvalOff.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtEvalOff.Text))) + 10
			txtEvalDef_POT.Text = VB.Val(txtEvalDef.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtEvalDef.Text))) + 10
			txtEvalPot_POT.Text = VB.Val(txtEvalPot.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtEvalPot.Text))) + 10
			txtDevPlayers_POT.Text = VB.Val(txtDevPlayers.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtDevPlayers.Text))) + 10
			txtStrategy_POT.Text = VB.Val(txtStrategy.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtStrategy.Text))) + 10
			
			' Tendencies span 2 to 9.
			txtDefCrash.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtOffCrash.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtZoneD.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtDefIntensity.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtOffPace.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtPlayerPref.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtRotation.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			txtFullCtD.Text = VB.Int(VB.Rnd() * 8) + 2 'the higher, the worse.
			
		ElseIf cmbDifficulty.SelectedIndex = 5 Then
			
			cmbPersonality.SelectedIndex = VB.Int(VB.Rnd() * 3) + 6
			' Greed reaches index 9, so cmbGreed needs at least 10 items. The other traits stop at
			' 8.
			cmbGreed.SelectedIndex = VB.Int(VB.Rnd() * 4) + 6
			cmbAmbition.SelectedIndex = VB.Int(VB.Rnd() * 3) + 6
			cmbDiscipline.SelectedIndex = VB.Int(VB.Rnd() * 3) + 6
			cmbIntegrity.SelectedIndex = VB.Int(VB.Rnd() * 3) + 6
			
			txtEvalOff.Text = VB.Int(VB.Rnd() * 20) + 30
			txtEvalDef.Text = VB.Int(VB.Rnd() * 20) + 30
			txtEvalPot.Text = VB.Int(VB.Rnd() * 20) + 30
			txtDevPlayers.Text = VB.Int(VB.Rnd() * 20) + 30
			txtStrategy.Text = VB.Int(VB.Rnd() * 20) + 30
			
			' Current ratings of 30 to 49 give potential from current + 10 up to 89.
			txtEvalOff_POT.Text = VB.Val(txtEvalOff.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtEvalOff.Text))) + 10
			txtEvalDef_POT.Text = VB.Val(txtEvalDef.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtEvalDef.Text))) + 10
			txtEvalPot_POT.Text = VB.Val(txtEvalPot.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtEvalPot.Text))) + 10
			txtDevPlayers_POT.Text = VB.Val(txtDevPlayers.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtDevPlayers.Text))) + 10
			txtStrategy_POT.Text = VB.Val(txtStrategy.Text) + VB.Int(VB.Rnd() * (80 - VB.Val(txtStrategy.Text))) + 10
			
			' Tendencies cover the full 1 to 10 span, the widest of any level.
			txtDefCrash.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtOffCrash.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtZoneD.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtDefIntensity.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtOffPace.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtPlayerPref.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtRotation.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
			txtFullCtD.Text = VB.Int(VB.Rnd() * 10) + 1 'the higher, the worse.
		End If
		
	End Sub
End Class
