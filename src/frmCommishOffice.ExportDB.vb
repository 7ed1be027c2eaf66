Option Strict Off
Option Explicit On
Imports DAO
Partial Public Class frmCommishOffice
	Inherits System.Windows.Forms.Form
	
	Private Sub butExportDB_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles butExportDB.Click
		
		Dim db As DAO.Database
        Dim r As DAO.Recordset
        Dim index As Short
        
        PlayNonLoopSound(True, "\audio\interface\" & "beep" & ".wav")
		
		If Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\", FileAttribute.Directory) = "" Then
			MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\")
		End If
		
		If fileExists(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb") Then
			Kill(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb")
		End If
		
		FileCopy(My.Application.Info.DirectoryPath & "\editor.dat", My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb")
		
		db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb", True, False)
		
		r = db.OpenRecordset("Players")
		
		For index = 1 To PlayerList.Count
			With PlayerList.Item(index)
				r.AddNew()
                r.Fields("PlayerID").Value = .PlayerID
                r.Fields("TeamID").Value = .TeamID
				If .TeamID > 0 And .TeamID < 500 Then
                    r.Fields("Team").Value = TeamList.Item(.TeamID).GetTeamAbbrev
				ElseIf .TeamID = 0 Then 
                    r.Fields("Team").Value = "FA"
				ElseIf .TeamID = 500 Then 
                    r.Fields("Team").Value = "Draft"
				Else
                    r.Fields("Team").Value = "FA"
				End If
                r.Fields("FirstName").Value = .GetFirstName
                r.Fields("LastName").Value = .GetLastName
                r.Fields("Position").Value = .Position
				
                r.Fields("DepthPG").Value = .DepthPG
                r.Fields("DepthSG").Value = .DepthSG
                r.Fields("DepthSF").Value = .DepthSF
                r.Fields("DepthPF").Value = .DepthPF
                r.Fields("DepthC").Value = .DepthC
				
                r.Fields("Age").Value = .Age
                r.Fields("Experience").Value = .GetExperience(1)
                r.Fields("JerseyNum").Value = .JerseyNum
                r.Fields("Height").Value = .Height
                r.Fields("DisplayHeight").Value = .GetDisplayHeight
                r.Fields("Weight").Value = .Weight
                r.Fields("College").Value = .GetCollege
                r.Fields("DraftRound").Value = .DraftRound
                r.Fields("DraftPick").Value = .DraftPick
				
                r.Fields("Motivation").Value = .Motivation
                r.Fields("AttitudeC").Value = .AttitudeC
                r.Fields("AttitudeO").Value = .AttitudeO
                r.Fields("AttitudeT").Value = .AttitudeT
                r.Fields("Consistency").Value = .Consistency
                r.Fields("Greed").Value = .Greed
                r.Fields("Loyalty").Value = .Loyalty
                r.Fields("PlayForWinner").Value = .PlayForWinner
                r.Fields("PlayingTime").Value = .PlayingTime
                r.Fields("Personality").Value = .Personality
                r.Fields("Durability").Value = .Durability
                r.Fields("WorkEthic").Value = .WorkEthic
                r.Fields("Popularity").Value = .Popularity
				
                r.Fields("Dunk").Value = .GetPrefDunk(1)
                r.Fields("Post").Value = .GetPrefPost(1)
                r.Fields("Drive").Value = .GetPrefDrive(1)
                r.Fields("Jumper").Value = .GetPrefJumper(1)
                r.Fields("Three").Value = .GetPrefPerim(1)
				
                r.Fields("FGJ").Value = .GetFGJ(1)
                r.Fields("FT").Value = .GetFT(1)
                r.Fields("FGI").Value = .GetFGI(1)
                r.Fields("FGD").Value = .GetFGD(1)
                r.Fields("FG3").Value = .GetFG3(1)
                r.Fields("Scoring").Value = .GetScoring(1)
                r.Fields("Passing").Value = .GetPassing(1)
                r.Fields("Handling").Value = .GetHandling(1)
                r.Fields("OReb").Value = .GetOReb(1)
                r.Fields("DReb").Value = .GetDReb(1)
                r.Fields("Block").Value = .GetBlock(1)
                r.Fields("Steal").Value = .GetSteal(1)
                r.Fields("Defender").Value = .GetDefender(1)
                r.Fields("Discipline").Value = .GetDiscipline(1)
                r.Fields("DrawFoul").Value = .GetDrawFoul(1)
                r.Fields("BballIQ").Value = .GetBballIQ(1)
                r.Fields("Endurance").Value = .Endurance
				
                r.Fields("FGJ_POT").Value = .GetFGJ(2)
                r.Fields("FT_POT").Value = .GetFT(2)
                r.Fields("FGI_POT").Value = .GetFGI(2)
                r.Fields("FGD_POT").Value = .GetFGD(2)
                r.Fields("FG3_POT").Value = .GetFG3(2)
                r.Fields("Scoring_POT").Value = .GetScoring(2)
                r.Fields("Passing_POT").Value = .GetPassing(2)
                r.Fields("Handling_POT").Value = .GetHandling(2)
                r.Fields("OReb_POT").Value = .GetOReb(2)
                r.Fields("DReb_POT").Value = .GetDReb(2)
                r.Fields("Block_POT").Value = .GetBlock(2)
                r.Fields("Steal_POT").Value = .GetSteal(2)
                r.Fields("Defender_POT").Value = .GetDefender(2)
                r.Fields("Discipline_POT").Value = .GetDiscipline(2)
                r.Fields("DrawFoul_POT").Value = .GetDrawFoul(2)
                r.Fields("BballIQ_POT").Value = .GetBballIQ(2)
				
                r.Fields("TimeInjured").Value = .TimeInjured
                r.Fields("InjuryID").Value = .InjuryID
				
                r.Fields("ContractYears").Value = .ContractYears
                r.Fields("ContractYearsLeft").Value = .ContractYearsLeft
                r.Fields("ContractYear1").Value = .GetContractYear(1)
                r.Fields("ContractYear2").Value = .GetContractYear(2)
                r.Fields("ContractYear3").Value = .GetContractYear(3)
                r.Fields("ContractYear4").Value = .GetContractYear(4)
                r.Fields("ContractYear5").Value = .GetContractYear(5)
                r.Fields("ContractYear6").Value = .GetContractYear(6)
                r.Fields("ContractYear7").Value = .GetContractYear(7)
				
                r.Fields("OptionYear1").Value = .GetOptionType(1)
                r.Fields("OptionYear2").Value = .GetOptionType(2)
                r.Fields("OptionYear3").Value = .GetOptionType(3)
                r.Fields("OptionYear4").Value = .GetOptionType(4)
                r.Fields("OptionYear5").Value = .GetOptionType(5)
                r.Fields("OptionYear6").Value = .GetOptionType(6)
                r.Fields("OptionYear7").Value = .GetOptionType(7)
                r.Fields("Exception").Value = .Exception
			
                r.Fields("BirdYears").Value = .BirdYears
				
				r.Update()
			End With
		Next index
		
		r.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(r)
		
		r = db.OpenRecordset("SeasonStats")
		
		For index = 1 To CurrentStatsList.Count
			With CurrentStatsList.Item(index)
				r.AddNew()
				
                r.Fields("PlayerID").Value = .PlayerID
                r.Fields("PlayerName").Value = PlayerList.Item(.PlayerID).GetFirstName & " " & PlayerList.Item(.PlayerID).GetLastName
					If PlayerList.Item(.PlayerID).TeamID > 0 And PlayerList.Item(.PlayerID).TeamID < 500 Then
                        r.Fields("Team").Value = TeamList.Item(PlayerList.Item(.PlayerID).TeamID).GetTeamName
					ElseIf PlayerList.Item(.PlayerID).TeamID = 0 Then 
                        r.Fields("Team").Value = "FA"
					ElseIf PlayerList.Item(.PlayerID).TeamID = 500 Then 
                        r.Fields("Team").Value = "Draft"
					Else
                        r.Fields("Team").Value = "FA"
					End If
                r.Fields("G").Value = .G
                r.Fields("GS").Value = .GS
                r.Fields("Minutes").Value = .Minutes
                r.Fields("MPG").Value = .MPG
                r.Fields("FGA").Value = .FGA
                r.Fields("FGM").Value = .FGM
                r.Fields("FGPct").Value = .FGPct
                r.Fields("FTA").Value = .FTA
                r.Fields("FTM").Value = .FTM
                r.Fields("FTPct").Value = .FTPct
                r.Fields("FG3PA").Value = .FG3PA
                r.Fields("FG3PM").Value = .FG3PM
                r.Fields("FG3PPct").Value = .FG3PPct
                r.Fields("Points").Value = .Points
                r.Fields("PPG").Value = .PPG
                r.Fields("Assists").Value = .Assists
                r.Fields("APG").Value = .APG
                r.Fields("ORebs").Value = .ORebs
                r.Fields("DRebs").Value = .DRebs
                r.Fields("ORPG").Value = .ORPG
				r.Fields("dRPG").Value = .dRPG
                r.Fields("RPG").Value = .RPG
                r.Fields("Steals").Value = .Steals
                r.Fields("SPG").Value = .SPG
                r.Fields("Blocks").Value = .Blocks
                r.Fields("BPG").Value = .BPG
                r.Fields("Turnovers").Value = .Turnovers
                r.Fields("TOPG").Value = .TOPG
                r.Fields("DQ").Value = .DQ
                r.Fields("DoubleDoubles").Value = .DoubleDoubles
                r.Fields("TripleDoubles").Value = .TripleDoubles
				
				r.Update()
			End With
		Next index
		
		r.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(r)
		
		r = db.OpenRecordset("PlayoffStats")
		
		For index = 1 To League.NumTeams
			If TeamList.Item(index).GamesPlayed > 0 Then
				With TeamStatsList.Item(index)
                    r.AddNew()
                    r.Fields("Team").Value = TeamList.Item(index).GetTeamAbbrev
                    r.Fields("G").Value = TeamList.Item(index).GamesPlayed
                    r.Fields("FGA").Value = .TeamFGA / TeamList.Item(index).GamesPlayed
                    r.Fields("FGM").Value = .TeamFGM / TeamList.Item(index).GamesPlayed
                    r.Fields("FGPct").Value = .TeamFGM / .TeamFGA
                    r.Fields("FTA").Value = .TeamFTA / TeamList.Item(index).GamesPlayed
                    r.Fields("FTM").Value = .TeamFTM / TeamList.Item(index).GamesPlayed
                    r.Fields("FTPct").Value = .TeamFTM / .TeamFTA
                    r.Fields("FG3PA").Value = .TeamFG3PA / TeamList.Item(index).GamesPlayed
                    r.Fields("FG3PM").Value = .TeamFG3PM / TeamList.Item(index).GamesPlayed
                    r.Fields("FG3PPct").Value = .TeamFG3PM / .TeamFG3PA
                    r.Fields("PPG").Value = .TeamPoints / TeamList.Item(index).GamesPlayed
                    r.Fields("APG").Value = .TeamAssists / TeamList.Item(index).GamesPlayed
                    r.Fields("RPG").Value = .TeamRebounds / TeamList.Item(index).GamesPlayed
                    r.Fields("SPG").Value = .TeamSteals / TeamList.Item(index).GamesPlayed
                    r.Fields("BPG").Value = .TeamBlocks / TeamList.Item(index).GamesPlayed
                    r.Fields("TOPG").Value = .TeamTurnovers / TeamList.Item(index).GamesPlayed
				
                    r.Update()
				End With
			End If
		Next index
		
		r.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(r)
		
		db.Close()
		System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
		
		MsgBox("Your export is complete and can be found at " & My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DB\" & League.GetSaveName(0) & "edit.mdb" & " - WARNING: DO NOT ADD OR DELETE ENTRIES IF YOU PLAN ON IMPORTING YOUR CHANGES. Simply edit the info that is there or else your file will become corrupt. Also, do not edit the first ID column for any table - you may edit other IDs in the tables in order to reference the proper field of another table.")
		
	End Sub
End Class
