' Draws a staff level at random from one of six rating bands, each split into four tier ranges.
' Each draw uses VB's shared Rnd generator, so results follow the current random seed. Ratings are
' tested from the highest threshold (70) down to 15, and anything lower falls to the final branch.
Partial Public Class CEuroGen
    ''' <summary>
    ''' Returns a random value from a band set by iRating and tier iSlot; a higher iRating gives a higher band, and
    ''' tier 1 is highest.
    ''' </summary>
    Private Function GetStaffLevel(ByVal iRating As Short, ByVal iSlot As Short) As Short
        Dim r As Short
        ' Comparing a Short to Nothing is the same as comparing it to 0, so a tier of 0 is treated
        ' as tier 1.
        If iSlot = Nothing Then
            iSlot = 1
        End If
        ' The first threshold the rating meets wins, so a rating of 65 fails 70 and lands in the
        ' 60 band.
        If iRating >= 70 Then
            If iSlot = 1 Then
                ' Rnd returns values from 0 up to but not including 1, so Int(Rnd() * 76) gives 0
                ' to 75, and this tier yields 400 to 475 inclusive.
                r = Int(Rnd() * 76) + 400
            ElseIf iSlot = 2 Then
                r = Int(Rnd() * 61) + 275
            ElseIf iSlot = 3 Then
                r = Int(Rnd() * 61) + 225
            Else
                ' Any tier that is not 1, 2 or 3, such as 4 or a negative value, gets the lowest
                ' band here, 175 to 225.
                r = Int(Rnd() * 51) + 175
            End If
        ElseIf iRating >= 60 Then
            If iSlot = 1 Then
                r = Int(Rnd() * 51) + 350
            ElseIf iSlot = 2 Then
                r = Int(Rnd() * 51) + 250
            ElseIf iSlot = 3 Then
                r = Int(Rnd() * 51) + 200
            Else
                r = Int(Rnd() * 51) + 150
            End If
        ElseIf iRating >= 45 Then
            If iSlot = 1 Then
                r = Int(Rnd() * 51) + 300
            ElseIf iSlot = 2 Then
                r = Int(Rnd() * 41) + 225
            ElseIf iSlot = 3 Then
                r = Int(Rnd() * 41) + 175
            Else
                r = Int(Rnd() * 41) + 150
            End If
        ElseIf iRating >= 30 Then
            If iSlot = 1 Then
                r = Int(Rnd() * 51) + 250
            ElseIf iSlot = 2 Then
                r = Int(Rnd() * 41) + 200
            ElseIf iSlot = 3 Then
                r = Int(Rnd() * 41) + 150
            Else
                r = Int(Rnd() * 41) + 130
            End If
        ElseIf iRating >= 15 Then
            If iSlot = 1 Then
                r = Int(Rnd() * 51) + 200
            ElseIf iSlot = 2 Then
                r = Int(Rnd() * 26) + 165
            ElseIf iSlot = 3 Then
                r = Int(Rnd() * 26) + 130
            Else
                r = Int(Rnd() * 26) + 125
            End If
        Else
            ' Below iRating 15, tier 1 uses the same 200 to 250 band as iRating 15 to 29.
            If iSlot = 1 Then
                r = Int(Rnd() * 51) + 200
            ElseIf iSlot = 2 Then
                r = Int(Rnd() * 26) + 125
            ElseIf iSlot = 3 Then
                r = Int(Rnd() * 26) + 115
            Else
                r = Int(Rnd() * 26) + 100
            End If

        End If
        ' The Double from Int is converted implicitly to Short on assignment.
        GetStaffLevel = r
    End Function

End Class
