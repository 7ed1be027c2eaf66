Partial Public Class frmFreeAgentsOffseason
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' POSITION indexes FAPlayerID and FAList, not a playing position. Any failed check below makes
    ''' the result False; none of them can set it back to True.
    ''' </summary>
    Private Function HasFAAvailable(ByRef POSITION As Short) As Boolean
        Dim TheReturn As Boolean
        TheReturn = True
        If chkPosition(PlayerList.Item(FAPlayerID(POSITION)).Position).Checked = False Then TheReturn = False
        If FAList.Item(POSITION).RFADaysLeft > 0 Then TheReturn = False
        With PlayerList.Item(FAPlayerID(POSITION))
            ' Teams 1 to 32 refuse undrafted, inexperienced players from Country above 1; other
            ' teams refuse players with Country above 1 who are not from the team's country.
            If TempTeamLoaded <= 32 Then
                'College Check
                If .Country > 1 And .GetExperience(1) = 0 And .DraftRound = 0 Then
                    TheReturn = False
                End If
            Else
                'International Check
                If Not .Country = TeamList.Item(TempTeamLoaded).Country Then
                    If .Country > 1 Then
                        TheReturn = False
                    End If
                End If
            End If
        End With
        Return TheReturn
    End Function

End Class
