Partial Module modProcesses

    Private Function CanTeamAffordPlayer(ByVal teamIndex As Short, ByVal playerIndex As Short) As Boolean

        Dim result As Boolean
        result = True

        Dim player As clsPlayer
        player = PlayerList(playerIndex)

        'Finance: the team's current financial position - does it have big debt problems or is it rich?
        Select Case TeamList(teamIndex).DraftRank

            ' Cases are tested in order, so ranks above half the league always pass; with 30
            ' teams, 16 and up pass and 8 to 15 fall here.
            Case Is > (League.NumTeams * 0.5)
                result = True    'Finance ok - any experienced guys ok

            Case Is > (League.NumTeams * 0.25)
                ' Demand check matters for credits 1420 to 1949: 1500 credits rejects demands over
                ' 4,500,000.
                If ((player.Credits < 1420 And player.Age >= 30) Or (player.Credits < 1950 And player.Age >= 30 And player.CurrentDemand > player.Credits * 3000) Or (player.Credits < 2140 And player.Age >= 35)) Then
                    result = False   'Can't afford these players - don't take him on
                End If

            Case Else
                If ((player.Credits < 1770 And player.Age >= 30) Or (player.Credits < 1950 And player.Age >= 30 And player.CurrentDemand > player.Credits * 3000) Or (player.Credits < 2140 And player.Age >= 33)) Then
                    result = False   'Can't afford these players - don't take him on
                End If

        End Select

        player = Nothing

        CanTeamAffordPlayer = result

    End Function

End Module
