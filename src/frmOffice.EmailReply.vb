' Handles a click on one of the three e-mail action buttons in the office form. The clicked
' button's caption picks an outcome, and most outcomes change the current player's Rhythm and
' attitude values by fixed or random amounts and build a reaction message in s. StatusUpdate
' supplies the player index every branch uses, and temp holds the user's team ID. After the branch
' runs, a message other than "none" goes to frmFeedback, and on game dates 12 and 133 the default,
' import and continue captions start schedule or draft-pool setup. When defaultresult is set, the
' e-mail's row in the user's .coa file is marked as acted on, and when negotiate is set a
' MediaNews row is added to the working save.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Returns dcm unchanged. ReplyToEmail uses it as the PlayerList key, as the story's RefID and
	''' as the argument to SignFreeAgent and ExerciseDraftRights, so it has to refer to the player
	''' of the open e-mail before a reply is handled.
	''' </summary>
	Private ReadOnly Property StatusUpdate As Short
	    Get
	        Return dcm
	    End Get
	End Property
	
	
	
	''' <summary>
	''' Shared handler for the action buttons; the sender is matched by Name, so the three buttons
	''' need distinct names. Besides the caption, the outcome depends on sEmailType, iEmailID,
	''' iYouTrade, iWeTrade and League.GameDate, which are all read from outside this method.
	''' </summary>
	Friend Sub ReplyToEmail(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		
		' Headline for the media story written at the end; only the media-reply branches set it.
		Dim WorldSeriesReplace As String
		
		' Index 1 to 3 of the clicked button, used to read its caption in every comparison below.
		Dim replyidx As Short
		Dim i As Short
		Dim s As String
		' Set True by any outcome that counts as an answer; only then is the e-mail's ActionTaken
		' field set to 1.
		Dim defaultresult As Boolean
		' Set True by the media replies, and it alone triggers the MediaNews insert at the end.
		Dim negotiate As Boolean
		' User's team ID, used for the GM name, the team abbreviation, the locker-room loops and
		' the story's team fields.
		Dim temp As Short
		' StoryValue for the media story; each media branch sets 16, 14, 11, 8 or 7, and it stays
		' 0 otherwise.
		Dim temp2 As Short
        Dim OfficeTransaction As String
		Dim CompUser As Short
		' The same pair of variables is reused for two different databases; each is opened and
		' closed inside its own block.
		Dim db2 As DAO.Database
		Dim rs2 As DAO.Recordset
		' Random roll for the current branch; thresholds below compare against it.
		Dim InfleuencedTeam As Short
		' Both helpers are created on every click, though they are used only on game dates 12 and
		' 133.
		Dim ScheduleMaker As New CScheduleMaker
		Dim rookiegen As CRookieGen
		rookiegen = New CRookieGen
		Call PlayNonLoopSound(True, "\audio\interface\beep.wav")
		
		'Determines which email we are responding to
		For i = 1 To 3
			' The loop disables all three buttons whichever one matched, so none can be clicked
			' again until other code enables them.
			If butEmailAction(i).Name = eventSender.name Then replyidx = i
			butEmailAction(i).Enabled = False
		Next i
		
		'Hides email panel
		fraEmail.Visible = False
		
		'Initializes default outcome
		defaultresult = False
		
		'Blank out this variable
		s = "none"
		' The user's NonPlayerList record gives the team ID that every media branch and the story
		' insert rely on.
		temp = NonPlayerList.Item(UserLoaded).TeamID
		
		'Determines how to handle trade dispute
		
		If (butEmailAction(replyidx).Text = "view trade") Then
			' Opening the trade screen is not an answer: defaultresult stays False, so the e-mail
			' row is left unmarked and can be acted on later.
			TradeVisitor(iYouTrade, iWeTrade)
			frmTrades.Visible = True
			defaultresult = False
		ElseIf (butEmailAction(replyidx).Text = "reject trade") Then 
			defaultresult = True
		ElseIf (butEmailAction(replyidx).Text = "match") Then 
			' Match and decline call the same routine, and the Boolean picks the outcome; both
			' count as an answer.
			SignFreeAgent(True, StatusUpdate)
			defaultresult = True
		ElseIf (butEmailAction(replyidx).Text = "decline") Then 
			SignFreeAgent(False, StatusUpdate)
			defaultresult = True
		ElseIf (butEmailAction(replyidx).Text = "exercise rights") Then 
			' The answer is recorded like the others, so the rights e-mail is answered only once (a
			' second "exercise" found no rights left) and can then be deleted.
			ExerciseDraftRights(StatusUpdate)
			defaultresult = True
		ElseIf (butEmailAction(replyidx).Text = "ignore rights") Then 
			defaultresult = True
		ElseIf (butEmailAction(replyidx).Text = "give up rights") Then 
			' Giving up rights only clears RightsHeld on the player record; nothing else is
			' changed here.
			PlayerList.Item(StatusUpdate).RightsHeld = 0
			defaultresult = True
		ElseIf (butEmailAction(replyidx).Text = "make peace") Then 
			' The headline is the user's GM last name and team abbreviation followed by the action
			' text; every media branch builds it the same way.
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " tries to mend fence with " & PlayerList.Item(StatusUpdate).GetLastName & " despite his trade demand"
			
			' Roll of 1 to 100: 1–5 (5%) resets AttitudeO to 40, 6–25 (20%) adds 5, 95–100 (6%)
			' sets Rhythm to -2, and 26–94 (69%) changes only the message.
			InfleuencedTeam = Int(Rnd() * 100) + 1
			
			If InfleuencedTeam <= 5 Then 
				' This assigns rather than adds, so a player already above 40 is pulled down to
				' 40.
				PlayerList.Item(StatusUpdate).AttitudeO = 40
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " appreciates your comments and realized he was just lashing out and is going to give it another chance"
			ElseIf InfleuencedTeam <= 25 Then 
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO + 5
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " appreciates your comments and at least there's a start to rebuilding the relationship"
			ElseIf InfleuencedTeam >= 95 Then 
				PlayerList.Item(StatusUpdate).Rhythm = -2
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " thinks your groveling is pathetic and now might just play bad to force you to trade him"
			Else
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is pretty much determined that what you say doesn't matter at this point"
			End If
			defaultresult = True
            ' StoryValue 16 is shared by the trade-demand replies: make peace, rip player and no
            ' comment on media_trade.
            temp2 = 16
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "rip player") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " rips into " & PlayerList.Item(StatusUpdate).GetLastName & " for his public trade demand"
			
			' A roll of 1–5 sets Rhythm to -3 and AttitudeO to 1, and 6–25 lowers Rhythm by 2 and
			' caps AttitudeO at 5. A roll of 26–95 lowers Rhythm by 1 and AttitudeO by 5, and
			' 96–100 (5%) resets AttitudeO to 40.
			InfleuencedTeam = Int(Rnd() * 100) + 1
			If InfleuencedTeam <= 5 Then 
				PlayerList.Item(StatusUpdate).Rhythm = -3
				PlayerList.Item(StatusUpdate).AttitudeO = 1
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is ready to up the stakes in this war of words and could tank his play now to force your hand"
			ElseIf InfleuencedTeam <= 25 Then 
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 2
				' This is a cap, not a subtraction: 30 becomes 5, and 3 stays 3.
				If PlayerList.Item(StatusUpdate).AttitudeO > 5 Then PlayerList.Item(StatusUpdate).AttitudeO = 5
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is surprised you responded in such a manner and probably is going to give less than his best effort"
			ElseIf InfleuencedTeam <= 95 Then 
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 1
				' The guard keeps the subtraction from reaching 0 or below: 12 becomes 7, while a
				' value of 5 or less is left unchanged.
				If PlayerList.Item(StatusUpdate).AttitudeO > 5 Then PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 5
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " feels your harsh words only want to make him be traded quicker"
			Else
				PlayerList.Item(StatusUpdate).AttitudeO = 40
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " was shocked at your outburst regarding him and realizes he was in the wrong and wants to give it another chance"
			End If
			defaultresult = True
            temp2 = 16
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "downplay player") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " downplays " & PlayerList.Item(StatusUpdate).GetLastName & "'s recent surge"
			
			PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm
			' There is no roll here: downplaying always costs exactly one point of AttitudeO.
			PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 1
			defaultresult = True
            temp2 = 8
			negotiate = True
			s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " did not appreciate that and has lost some favor towards your organization"
		ElseIf (butEmailAction(replyidx).Text = "praise player") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " offers high praise for " & PlayerList.Item(StatusUpdate).GetLastName & "'s recent play"
			
			' A roll of 1 to 3 is subtracted, so praise always lowers Rhythm by 1, 2 or 3 while
			' AttitudeO rises by 1.
			InfleuencedTeam = Int(Rnd() * 3) + 1
			PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - InfleuencedTeam
			PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO + 1
			defaultresult = True
            temp2 = 8
			negotiate = True
			s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " appreciated your comments but this may cause him to get a bit of a swelled head"
		ElseIf (butEmailAction(replyidx).Text = "be encouraging") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " supportive of " & PlayerList.Item(StatusUpdate).GetLastName & "'s struggles"
			
			' A roll of 1–25 adds 2 to Rhythm, 26–50 takes 1 away, and 51–100 leaves it alone.
			' AttitudeO gains 1 after the If, whatever the roll.
			InfleuencedTeam = Int(Rnd() * 100) + 1
			If InfleuencedTeam <= 25 Then 
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm + 2
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " appreciated your comments and looks to be inspired to pick up his play"
			ElseIf InfleuencedTeam <= 50 Then 
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 1
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " appreciated your comments but he could end up just slacking off since he has your support"
			Else
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " appreciated your comments but doesn't seem to have snapped out of his funk"
			End If
			PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO + 1
			defaultresult = True
            temp2 = 7
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "be critical") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " critical of " & PlayerList.Item(StatusUpdate).GetLastName & "'s bad play"
			
			' A roll of 1–25 adds 3 to Rhythm, 26–50 takes 2 away, and 51–100 takes 1 away.
			' AttitudeO loses 1 after the If, whatever the roll.
			InfleuencedTeam = Int(Rnd() * 100) + 1
			If InfleuencedTeam <= 25 Then 
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm + 3
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " did not appreciate you criticizing him in public but it just might have been the kick in the butt he needed"
			ElseIf InfleuencedTeam <= 50 Then 
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 2
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " did not appreciate you criticizing him in public and his confidence seems even more lost now"
			Else
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 1
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " did not appreciate you criticizing him in public and he's sulking now"
			End If
			PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 1
			defaultresult = True
            temp2 = 7
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "no comment") Then 
			' The reply text is shared by several media events, so sEmailType picks the story and
			' the StoryValue. If none of these match, no stats change and s stays "none", so no
			' feedback is shown.
			If sEmailType = "media_trade" Then 
				WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " says little regarding " & PlayerList.Item(StatusUpdate).GetLastName & "'s demand to be traded"
				' This outcome is fixed: Rhythm drops by 1 and AttitudeO keeps its value.
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 1
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " seems less than enthused you did not comment and his play could suffer as another sign of protest"
                temp2 = 16
			ElseIf sEmailType = "media_hot" Then 
				WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " reserved over " & PlayerList.Item(StatusUpdate).GetLastName & "'s hot play"
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 1
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " was really hoping you would be impressed and is dissapointed you were not"
                temp2 = 8
			ElseIf sEmailType = "media_cold" Then 
				WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " says " & PlayerList.Item(StatusUpdate).GetLastName & "'s slump is no big deal"
				
				' A roll of 1–25 adds 1 to Rhythm, 26–50 takes 1 away, and 51–100 leaves it alone.
				InfleuencedTeam = Int(Rnd() * 100) + 1
				If InfleuencedTeam <= 25 Then 
					PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm + 1
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " feels more relaxed that you did not address his recent slump"
				ElseIf InfleuencedTeam <= 50 Then 
					PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm - 1
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " was really hoping you would have shown him more support in the media"
				Else
					PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is not affected by you ignoring the question"
				End If
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO
                temp2 = 7
			ElseIf sEmailType = "media_pt" Then 
				WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " sidesteps " & PlayerList.Item(StatusUpdate).GetLastName & "'s playing time remarks"
				
				' There is a 25% chance of losing one AttitudeO point; otherwise nothing but the
				' message changes.
				InfleuencedTeam = Int(Rnd() * 100) + 1
				If InfleuencedTeam <= 25 Then 
					PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 1
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " did not appreciate you taking the easy way out"
				Else
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " seems fine that you did not discuss his complaints with the media"
				End If
                temp2 = 11
			ElseIf sEmailType = "media_rumor" Then 
				WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " quiet regarding " & PlayerList.Item(StatusUpdate).GetLastName & " trade rumors"
				PlayerList.Item(StatusUpdate).Rhythm = PlayerList.Item(StatusUpdate).Rhythm
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 1
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is a little unsettled that you didn't deny the rumors"
				temp2 = 14
			End If
			' These are set whatever sEmailType was, so the e-mail is still marked answered and a
			' MediaNews row is still written, with StoryValue 0 when no type matched.
			defaultresult = True
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "acknowledge") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " acknowledges " & PlayerList.Item(StatusUpdate).GetLastName & "'s playing time complaints"
			
			InfleuencedTeam = Int(Rnd() * 100) + 1
			If InfleuencedTeam <= 15 Then 
				' On a roll of 1–15, every other player on the user's roster loses one AttitudeO;
				' the named player is skipped by comparing player IDs with StatusUpdate.
				For CompUser = 1 To TeamList.Item(temp).NumPlayers
					If TeamList.Item(temp).GetCurrentPlayers(CompUser) <> StatusUpdate Then PlayerList.Item(TeamList.Item(temp).GetCurrentPlayers(CompUser)).AttitudeO = PlayerList.Item(TeamList.Item(temp).GetCurrentPlayers(CompUser)).AttitudeO - 1
				Next 
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is pleased you sided with him but the rest of the locker room is not happy with your comments"
			Else
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is happy to know that you support him and see his side of things"
			End If
			' The named player gains one AttitudeO however the roll went.
			PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO + 1
			defaultresult = True
            temp2 = 11
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "blast player") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " critical of " & PlayerList.Item(StatusUpdate).GetLastName & "'s bad play"
			
			' A roll of 1–25 costs 1 AttitudeO, 26–95 costs 2, 96–98 costs 5, and 99–100 costs 15.
			InfleuencedTeam = Int(Rnd() * 100) + 1
			If InfleuencedTeam <= 25 Then 
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 1
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is mildly upset that you blasted him to the media"
			ElseIf InfleuencedTeam <= 95 Then 
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 2
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is upset that you lashed out at him in the media"
			ElseIf InfleuencedTeam <= 98 Then 
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 5
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is very upset with your comments to the media"
			Else
				' The 15-point loss is taken only while the result stays positive: 20 becomes 5,
				' and 15 or less is set to 1.
				If PlayerList.Item(StatusUpdate).AttitudeO > 15 Then
					PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 15
				Else
					PlayerList.Item(StatusUpdate).AttitudeO = 1
				End If
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is totally furious that you cursed him out to the media"
			End If
			
			' A second, independent roll gives a 15% chance that the rest of the roster gains one
			' AttitudeO; the message is then extended, not replaced.
			InfleuencedTeam = Int(Rnd() * 100) + 1
			If InfleuencedTeam <= 15 Then 
				For CompUser = 1 To TeamList.Item(temp).NumPlayers
					If TeamList.Item(temp).GetCurrentPlayers(CompUser) <> StatusUpdate Then PlayerList.Item(TeamList.Item(temp).GetCurrentPlayers(CompUser)).AttitudeO = PlayerList.Item(TeamList.Item(temp).GetCurrentPlayers(CompUser)).AttitudeO + 1
				Next 
				s = s & " but the rest of the locker room sure is glad you let him have it"
			End If
			
			defaultresult = True
            temp2 = 11
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "deny") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " says no truth to " & PlayerList.Item(StatusUpdate).GetLastName & " trade rumors"
			
			' Denying forces Rhythm to at most -1: 2 becomes -1, and -3 stays -3.
			If PlayerList.Item(StatusUpdate).Rhythm > -1 Then PlayerList.Item(StatusUpdate).Rhythm = -1
			
			InfleuencedTeam = Int(Rnd() * 100) + 1
			' Only a roll of 1–5 costs AttitudeO (10 points); any other roll leaves it unchanged.
			If InfleuencedTeam <= 5 Then 
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 10
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " seems to have heard the same rumors and is unhappy because he thinks you are lying"
			Else
				PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is glad you denied the rumors but the trade rumors could affect his play"
			End If
			defaultresult = True
            temp2 = 14
			negotiate = True
		ElseIf (butEmailAction(replyidx).Text = "admit") Then 
			WorldSeriesReplace = NonPlayerList.Item(TeamList.Item(temp).GMID).GetLastName & " (" & TeamList.Item(temp).GetTeamAbbrev & ")" & " admits he has shopped " & PlayerList.Item(StatusUpdate).GetLastName
			
			' Admitting forces Rhythm to at least 1: -2 becomes 1, and 3 stays 3.
			If PlayerList.Item(StatusUpdate).Rhythm < 1 Then PlayerList.Item(StatusUpdate).Rhythm = 1
			
			InfleuencedTeam = Int(Rnd() * 100) + 1
			' This is the fallback message, kept when a guarded case does nothing. For example, a
			' roll of 3 with AttitudeO 8 fails the "> 10" test, so no stat changes and this text
			' is shown.
			s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " had no reaction to your comments"
			
			If InfleuencedTeam <= 5 Then 
				If PlayerList.Item(StatusUpdate).AttitudeO > 10 Then
					PlayerList.Item(StatusUpdate).AttitudeO = PlayerList.Item(StatusUpdate).AttitudeO - 10
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is stunned by your admission and has lost respect for you and the organization"
				End If
			ElseIf InfleuencedTeam >= 95 Then 
				If PlayerList.Item(StatusUpdate).AttitudeO < 30 Then
					PlayerList.Item(StatusUpdate).AttitudeO = 30
					s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is happy you are trying to accomodate his desire to play elsewhere"
				End If
			Else
				' A roll of 6–94 raises AttitudeT and AttitudeC by 5 each and leaves AttitudeO
				' unchanged.
				PlayerList.Item(StatusUpdate).AttitudeT = PlayerList.Item(StatusUpdate).AttitudeT + 5
				PlayerList.Item(StatusUpdate).AttitudeC = PlayerList.Item(StatusUpdate).AttitudeC + 5
				s = PlayerList.Item(StatusUpdate).GetFirstName & " " & PlayerList.Item(StatusUpdate).GetLastName & " is actually pleased you put that out there and feels he can relax a bit more now"
			End If
			defaultresult = True
            temp2 = 14
			negotiate = True
		End If
		
		' Feedback is shown before any database write, using whatever message the branch left in
		' s.
		If s <> "none" Then frmFeedback.ShowFeedback(StatusUpdate, s)
		
		' The default, import and continue captions are acted on only when GameDate is 12 or 133.
		' On any other date they fall through with defaultresult unchanged.
		If League.GameDate = 12 Then
			If butEmailAction(replyidx).Text = "default" Then
				' The default caption calls Initialize(False, False). The import caption passes
				' True as the first argument, but only after schedule.mdb is found in the imports
				' folder under the program directory.
				ScheduleMaker.Initialize(False, False)
				defaultresult = True
            ElseIf butEmailAction(replyidx).Text = "import" Then
                If fileExists(My.Application.Info.DirectoryPath & "\imports\schedule.mdb") Then
                    ScheduleMaker.Initialize(True, False)
                    defaultresult = True
                Else
                    ' A missing file leaves defaultresult False, so the e-mail stays unanswered
                    ' and the user can click import again once the file is in place.
                    MsgBox("The schedule.mdb file is missing from the imports folder!")
                End If
            End If
        ElseIf League.GameDate = 133 Then
            If butEmailAction(replyidx).Text = "default" Then
                rookiegen.Initialize(False)
                defaultresult = True
            ElseIf butEmailAction(replyidx).Text = "import" Then
                ' The draft pool file is looked for in the save folder named by
                ' League.GetSaveName(0), not in the imports folder.
                If fileExists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DraftPool.rkf") Then
                    rookiegen.Initialize(True)
                    defaultresult = True
                Else
                    MsgBox("The draftpool.rkf file is missing from your league folder!")
                End If
            ElseIf butEmailAction(replyidx).Text = "continue" Then
                rookiegen.InitDDSCB()
                defaultresult = True
            End If
        End If
		
		If defaultresult Then
			' Path of the user's .coa file in the saves folder, built from the first and last name
			' of the user's NonPlayerList record.
			OfficeTransaction = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
			
			' The lock limit is raised before opening. The file is opened exclusively and
			' writable, so the open fails if it is held open elsewhere at this moment.
			DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
			db2 = DAODBEngine_definst.OpenDatabase(OfficeTransaction, True, False, ";pwd=YOUR_DB_PASSWORD")
			
			' iEmailID must be the ID of the email being answered. Edit fails if no row matches.
			rs2 = db2.OpenRecordset("SELECT * FROM Emails WHERE ID = " & iEmailID)
			
			' Edit and Update write ActionTaken = 1 to the current row of the result, which is the
			' e-mail with ID iEmailID.
			rs2.Edit()
            rs2.Fields("ActionTaken").Value = 1
            rs2.Update()
            rs2.Close()
            ' The COM references are released after Close so that DAO lets go of the file before
            ' the next OpenDatabase.
            Runtime.InteropServices.Marshal.ReleaseComObject(rs2)
            db2.Close()
            Runtime.InteropServices.Marshal.ReleaseComObject(db2)
        End If
		
		'negotiate variable is to check for media events
		'Sometimes the events were causing a delay
		If negotiate Then
			DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
			' The working save is opened exclusively and writable, with no connect string.
			db2 = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, False)
			
			' The recordset is opened on the whole table only to append one row with AddNew.
			rs2 = db2.OpenRecordset("MediaNews")
			
			rs2.AddNew()
			
			' The story is stored under the following day: a reply on game day 40 writes Day 41.
			rs2.Fields("Day").Value = League.GameDate + 1
			' StoryType 3 and an empty Story body are the same for every reply; only Title and
			' StoryValue vary by branch.
			rs2.Fields("StoryType").Value = 3
			rs2.Fields("Story").Value = ""
			rs2.Fields("RefID").Value = StatusUpdate
			rs2.Fields("MainTeam").Value = temp
			' Both team fields get the user's own team, since these stories involve only one club.
			rs2.Fields("SecondTeam").Value = temp
			
			' League and Division follow the team ID range. IDs up to League.NumTeams are league
			' 1, and IDs up to 48 are league 2, both taking the division from TeamList. Anything
			' above 48 is league 3, whose division comes from GetEuroDivision. With NumTeams 30,
			' team 35 becomes league 2.
			If temp <= League.NumTeams Then
				rs2.Fields("League").Value = 1
				rs2.Fields("Division").Value = TeamList.Item(temp).DivisionID
			ElseIf temp <= 48 Then 
				rs2.Fields("League").Value = 2
				rs2.Fields("Division").Value = TeamList.Item(temp).DivisionID
			Else
				rs2.Fields("League").Value = 3
                rs2.Fields("Division").Value = GetEuroDivision(temp)
            End If
			
            ' The title is the headline built by the chosen media branch, and StoryValue is that
            ' branch's temp2.
            rs2.Fields("Title").Value = WorldSeriesReplace
            rs2.Fields("StoryValue").Value = temp2
            rs2.Update()
            rs2.Close()
            ' The references are released the same way as for the .coa file, so the working save
            ' is not left locked.
            Runtime.InteropServices.Marshal.ReleaseComObject(rs2)
            db2.Close()
            Runtime.InteropServices.Marshal.ReleaseComObject(db2)
        End If
		
	End Sub
End Class
