' Four functions turn a season day number into a date string for the span from June to the
' following June, in four forms: M/D/YY, M/D, "Month D, Year" and zero-padded MMDD. None of them
' calls another. Each carries its own if-chain of cumulative month bounds, so the same bounds
' appear four times. The only outside state they read is League.SeasonID. ConvertDate and
' ConvertFullDate use it as the year for days up to 195 and add one for later days. Day 0 and
' negative days skip the chain and get fixed results, and those results differ between the forms.
Partial Module modGlobal

    ''' <summary>
    ''' Converts a season day to M/D/YY without leading zeros, so day 12 gives 7/1/ followed by two
    ''' year characters.
    ''' </summary>
    Public Function ConvertDate(ByVal intDay As Short) As String
        Dim txtDay As Short
        Dim txtMonth As Short
        Dim txtMonthName As Object
        Dim txtYear As String
        Dim strDay As String
        If intDay > 0 Then
            ' Day 1 is June 20, and each branch subtracts the days before its month, so day 12 is
            ' July 1, day 196 is January 1 and day 365 is June 19. February always spans 28 days
            ' (227 to 254) with no leap day. Days above 365 match no branch, so month and day stay
            ' 0.
            If intDay <= 11 Then
                txtDay = intDay + 19
                txtMonth = 6
            ElseIf intDay <= 42 Then
                ' Each bound adds the next month's length to the one before, so June's 11 days
                ' plus July's 31 give 42. Day 42 therefore gives 42 - 11 = 31, which is July 31.
                txtDay = intDay - 11
                txtMonth = 7
            ElseIf intDay <= 73 Then
                txtDay = intDay - 42
                txtMonth = 8
            ElseIf intDay <= 103 Then
                txtDay = intDay - 73
                txtMonth = 9
            ElseIf intDay <= 134 Then
                txtDay = intDay - 103
                txtMonth = 10
            ElseIf intDay <= 164 Then
                txtDay = intDay - 134
                txtMonth = 11
            ElseIf intDay <= 195 Then
                txtDay = intDay - 164
                txtMonth = 12
            ElseIf intDay <= 226 Then
                txtDay = intDay - 195
                txtMonth = 1
            ElseIf intDay <= 254 Then
                txtDay = intDay - 226
                txtMonth = 2
            ElseIf intDay <= 285 Then
                txtDay = intDay - 254
                txtMonth = 3
            ElseIf intDay <= 315 Then
                txtDay = intDay - 285
                txtMonth = 4
            ElseIf intDay <= 346 Then
                ' May ends at 346 (315 + 31), which leaves days 347 to 365 for the 19 days of
                ' June. Day 365 gives 365 - 346 = 19.
                txtDay = intDay - 315
                txtMonth = 5
            ElseIf intDay <= 365 Then
                txtDay = intDay - 346
                txtMonth = 6
            End If
            If txtMonth = 1 Then
                txtMonthName = "January"
            ElseIf txtMonth = 2 Then
                txtMonthName = "February"
            ElseIf txtMonth = 3 Then
                txtMonthName = "March"
            ElseIf txtMonth = 4 Then
                txtMonthName = "April"
            ElseIf txtMonth = 5 Then
                txtMonthName = "May"
            ElseIf txtMonth = 6 Then
                txtMonthName = "June"
            ElseIf txtMonth = 7 Then
                txtMonthName = "July"
            ElseIf txtMonth = 8 Then
                txtMonthName = "August"
            ElseIf txtMonth = 9 Then
                txtMonthName = "September"
            ElseIf txtMonth = 10 Then
                txtMonthName = "October"
            ElseIf txtMonth = 11 Then
                txtMonthName = "November"
            ElseIf txtMonth = 12 Then
                txtMonthName = "December"
            End If
            ' The year follows intDay, as in ConvertFullDate. Days 196 to 365 (January 1 to
            ' June 19) get SeasonID + 1.
            ' Right keeps the last two characters, so a SeasonID ending in 15 shows as 15.
            If intDay <= 195 Then
                ' Assigning SeasonID to a String turns it into text, so Right works on its digits.
                ' Day 195 (December 31) is the last day that keeps SeasonID itself.
                txtYear = League.SeasonID
                strDay = txtMonth & "/" & txtDay & "/" & Right(txtYear, 2)
            Else
                txtYear = League.SeasonID + 1
                ' The 1 is added before Right trims the text, so a SeasonID ending in 99 shows 00
                ' here. A day above 365 also lands in this branch with month and day still 0, so
                ' it reads 0/0/ followed by the next year's two digits.
                strDay = txtMonth & "/" & txtDay & "/" & Right(txtYear, 2)
            End If
        ElseIf intDay = 0 Then
            txtYear = League.SeasonID
            strDay = "6/19/" & Right(txtYear, 2)
        Else
            strDay = ""
        End If
        ConvertDate = strDay
    End Function
    ''' <summary>
    ''' Same day mapping as ConvertDate, as M/D without a year. Its branch bounds must stay in step
    ''' with the other three functions.
    ''' </summary>
    Public Function ConvertShortDate(ByVal intDay As Short) As String
        Dim txtDay As Short
        Dim txtMonth As Short
        Dim strDay As String
        ' With no year in the result, nothing marks the change of calendar year. Day 195 gives
        ' 12/31 and day 196 gives 1/1.
        If intDay > 0 Then
            If intDay <= 11 Then
                txtDay = intDay + 19
                txtMonth = 6
            ElseIf intDay <= 42 Then
                txtDay = intDay - 11
                txtMonth = 7
            ElseIf intDay <= 73 Then
                txtDay = intDay - 42
                txtMonth = 8
            ElseIf intDay <= 103 Then
                txtDay = intDay - 73
                txtMonth = 9
            ElseIf intDay <= 134 Then
                txtDay = intDay - 103
                txtMonth = 10
            ElseIf intDay <= 164 Then
                txtDay = intDay - 134
                txtMonth = 11
            ElseIf intDay <= 195 Then
                txtDay = intDay - 164
                txtMonth = 12
            ElseIf intDay <= 226 Then
                txtDay = intDay - 195
                txtMonth = 1
            ElseIf intDay <= 254 Then
                txtDay = intDay - 226
                txtMonth = 2
            ElseIf intDay <= 285 Then
                txtDay = intDay - 254
                txtMonth = 3
            ElseIf intDay <= 315 Then
                txtDay = intDay - 285
                txtMonth = 4
            ElseIf intDay <= 346 Then
                txtDay = intDay - 315
                txtMonth = 5
            ElseIf intDay <= 365 Then
                txtDay = intDay - 346
                txtMonth = 6
            End If
            Dim txtMonthName As Object
            If txtMonth = 1 Then
                txtMonthName = "January"
            ElseIf txtMonth = 2 Then
                txtMonthName = "February"
            ElseIf txtMonth = 3 Then
                txtMonthName = "March"
            ElseIf txtMonth = 4 Then
                txtMonthName = "April"
            ElseIf txtMonth = 5 Then
                txtMonthName = "May"
            ElseIf txtMonth = 6 Then
                txtMonthName = "June"
            ElseIf txtMonth = 7 Then
                txtMonthName = "July"
            ElseIf txtMonth = 8 Then
                txtMonthName = "August"
            ElseIf txtMonth = 9 Then
                txtMonthName = "September"
            ElseIf txtMonth = 10 Then
                txtMonthName = "October"
            ElseIf txtMonth = 11 Then
                txtMonthName = "November"
            ElseIf txtMonth = 12 Then
                txtMonthName = "December"
            End If
            ' Neither part is padded, so day 43 (43 - 42 = 1 in August) gives 8/1, while
            ' ConvertLogDate gives 0801 for the same day.
            strDay = txtMonth & "/" & txtDay
        ElseIf intDay = 0 Then
            ' Day 0 gives the same text as day 365, and there is no year here to tell them apart.
            strDay = "6/19"
        Else
            strDay = ""
        End If
        ConvertShortDate = strDay
    End Function
    ''' <summary>
    ''' Converts a season day to "Month D, Year", so day 196 gives January 1 with SeasonID + 1 as
    ''' the year.
    ''' </summary>
    Public Function ConvertFullDate(ByVal intDay As Short) As String
        Dim txtDay As Short
        Dim txtMonth As Short
        ' The name starts empty, so a day above 365, which leaves month 0, produces text with no
        ' month name: a space, 0, a comma and SeasonID + 1.
        Dim txtMonthName As String = ""
        Dim strDay As String
        If intDay > 0 Then
            If intDay <= 11 Then
                txtDay = intDay + 19
                txtMonth = 6
            ElseIf intDay <= 42 Then
                txtDay = intDay - 11
                txtMonth = 7
            ElseIf intDay <= 73 Then
                txtDay = intDay - 42
                txtMonth = 8
            ElseIf intDay <= 103 Then
                txtDay = intDay - 73
                txtMonth = 9
            ElseIf intDay <= 134 Then
                txtDay = intDay - 103
                txtMonth = 10
            ElseIf intDay <= 164 Then
                txtDay = intDay - 134
                txtMonth = 11
            ElseIf intDay <= 195 Then
                txtDay = intDay - 164
                txtMonth = 12
            ElseIf intDay <= 226 Then
                txtDay = intDay - 195
                txtMonth = 1
            ElseIf intDay <= 254 Then
                txtDay = intDay - 226
                txtMonth = 2
            ElseIf intDay <= 285 Then
                txtDay = intDay - 254
                txtMonth = 3
            ElseIf intDay <= 315 Then
                txtDay = intDay - 285
                txtMonth = 4
            ElseIf intDay <= 346 Then
                txtDay = intDay - 315
                txtMonth = 5
            ElseIf intDay <= 365 Then
                ' Day 1 is June 20 of SeasonID and day 365 is June 19 of SeasonID + 1, so days 1
                ' to 365 cover one full year with no gaps.
                txtDay = intDay - 346
                txtMonth = 6
            End If
            If txtMonth = 1 Then
                txtMonthName = "January"
            ElseIf txtMonth = 2 Then
                txtMonthName = "February"
            ElseIf txtMonth = 3 Then
                txtMonthName = "March"
            ElseIf txtMonth = 4 Then
                txtMonthName = "April"
            ElseIf txtMonth = 5 Then
                txtMonthName = "May"
            ElseIf txtMonth = 6 Then
                txtMonthName = "June"
            ElseIf txtMonth = 7 Then
                txtMonthName = "July"
            ElseIf txtMonth = 8 Then
                txtMonthName = "August"
            ElseIf txtMonth = 9 Then
                txtMonthName = "September"
            ElseIf txtMonth = 10 Then
                txtMonthName = "October"
            ElseIf txtMonth = 11 Then
                txtMonthName = "November"
            ElseIf txtMonth = 12 Then
                txtMonthName = "December"
            End If
            ' As in ConvertDate, the year here depends only on intDay. Days 196 to 365 (January 1
            ' to June 19) take SeasonID + 1, whatever the league's current date is.
            If intDay <= 195 Then
                ' The year is appended in full here, not cut to two digits as in ConvertDate.
                strDay = txtMonthName & " " & txtDay & ", " & League.SeasonID
            Else
                strDay = txtMonthName & " " & txtDay & ", " & (League.SeasonID + 1)
            End If
        Else
            ' Zero and negative days both give a single space here, with no June 19 case for day 0
            ' as in the other forms.
            strDay = " "
        End If
        ConvertFullDate = strDay
    End Function
    ''' <summary>
    ''' Same day mapping as ConvertDate, as a four-digit string for logs.
    ''' </summary>
    Public Function ConvertLogDate(ByVal intDay As Short) As String
        Dim txtDay As Short
        Dim txtMonth As Short
        Dim strDay As String
        If intDay > 0 Then
            If intDay <= 11 Then
                ' Day 1 gives 1 + 19 = 20 here, so the first log string of a season is 0620.
                txtDay = intDay + 19
                txtMonth = 6
            ElseIf intDay <= 42 Then
                txtDay = intDay - 11
                txtMonth = 7
            ElseIf intDay <= 73 Then
                txtDay = intDay - 42
                txtMonth = 8
            ElseIf intDay <= 103 Then
                txtDay = intDay - 73
                txtMonth = 9
            ElseIf intDay <= 134 Then
                txtDay = intDay - 103
                txtMonth = 10
            ElseIf intDay <= 164 Then
                txtDay = intDay - 134
                txtMonth = 11
            ElseIf intDay <= 195 Then
                txtDay = intDay - 164
                txtMonth = 12
            ElseIf intDay <= 226 Then
                txtDay = intDay - 195
                txtMonth = 1
            ElseIf intDay <= 254 Then
                txtDay = intDay - 226
                txtMonth = 2
            ElseIf intDay <= 285 Then
                txtDay = intDay - 254
                txtMonth = 3
            ElseIf intDay <= 315 Then
                txtDay = intDay - 285
                txtMonth = 4
            ElseIf intDay <= 346 Then
                txtDay = intDay - 315
                txtMonth = 5
            ElseIf intDay <= 365 Then
                txtDay = intDay - 346
                txtMonth = 6
            End If
            ' Zero-padded MMDD with no year, so day 12 gives 0701. These strings do not sort in
            ' season order, since January's 01xx comes before July's 07xx.
            strDay = Format(txtMonth, "00") & Format(txtDay, "00")
        ElseIf intDay = 0 Then
            ' Day 0 gives the same text as day 365, and negative days give an empty string, so
            ' these strings cannot separate day 0 from day 365.
            strDay = "0619"
        Else
            strDay = ""
        End If
        ConvertLogDate = strDay
    End Function
End Module
