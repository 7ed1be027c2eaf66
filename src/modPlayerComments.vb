''' <summary>
''' Rebuilds the Players table of the commissioner's save file with one scouting row for each entry
''' in PlayerList, and shows progress on frmPopup while it runs. InitializeComments first empties
''' the table. For each player it then does one of three things: computes a randomly shifted credit
''' estimate and asks RandomScouting for quotes, copies the player's row from the Rookies table, or
''' writes a blank row. RandomScouting draws quotes at random from the PlayerQuotes table of the
''' setup database. It returns results only through strStrength and strWeakness, so they must be
''' read right after each call and before the next call resets them.
''' </summary>
Module modPlayerComments
    ''' <summary>
    ''' Number of players given a freshly scouted row during the current run; zeroed before the
    ''' player loop and raised once for each player in the first branch.
    ''' </summary>
    Private intListTotal As Integer
    ''' <summary>
    ''' Strength quotes built by RandomScouting and joined with "... "; empty when no strength quote
    ''' matched. InitializeComments stores it into the new row straight after each call.
    ''' </summary>
    Private strStrength As String
    ''' <summary>
    ''' Weakness counterpart of strStrength, reset and built the same way by RandomScouting.
    ''' </summary>
    Private strWeakness As String

    ''' <summary>
    ''' Makes one pass over PlayerList. Because it deletes all existing Players rows first, running
    ''' it again replaces the table's contents rather than adding to them. The save file is held
    ''' exclusively from the open until the close at the end, and the popup stays shown throughout.
    ''' </summary>
    Public Sub InitializeComments()
        '---------------------------------------------------------------------------------------------
        'setup variables for looking through the data in the CLEAN.DAT
        '---------------------------------------------------------------------------------------------
        Dim oData As DAO.Database
        ' Recordset over the Players table; it is first used to delete rows, then reopened to
        ' receive the new ones.
        Dim rsList As DAO.Recordset
        ' Per-player lookup into last year's Rookies table, used only in the copy branch.
        Dim rsSelect As DAO.Recordset
        Dim strFile As String
        Dim shtPlayers As Short
        ' Percent spread for the random shift of a scouted credit value; its range narrows as
        ' experience rises.
        Dim shtWhen As Short
        ' Random percent shift, running from about half of shtWhen below zero to just under half
        ' above.
        Dim shtChk As Short
        Dim intCred As Integer
        ' Credit estimate written to the row: a blend of the player's Credits and intVar, then
        ' randomly shifted.
        Dim intExp As Integer
        ' Rating-based value computed from the ratings read at index 2; it is at least 1 after
        ' clamping.
        Dim intVar As Integer

        '---------------------------------------------------------------------------------------------
        'show progress bar for opening and creating coach's file
        '---------------------------------------------------------------------------------------------
        With frmPopup
            ' Shown non-modally so the loop below can keep updating the bar; the bar starts at
            ' zero width.
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            ' The bar's total is the player count, matching the single iIncrements step taken for
            ' each player at the bottom of the loop.
            iProgress = PlayerList.Count
            iIncrements = 0
            .labMessage.Text = "Scouting Players"
            ' Lets the popup paint its message before the long database work starts.
            System.Windows.Forms.Application.DoEvents()
        End With
        '---------------------------------------------------------------------------------------------
        'open the commish's file to see how many players total
        '---------------------------------------------------------------------------------------------
        strFile = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        ' Raises the Jet per-file lock ceiling so that deleting and re-adding a row for every
        ' player in one pass does not run out of locks on a large list.
        DAODBEngine_definst.SetOption(DAO.SetOptionEnum.dbMaxLocksPerFile, 15000)
        ' Opened with exclusive access and writable, so no other process can use the save file
        ' until oData.Close at the end.
        oData = DAODBEngine_definst.OpenDatabase(strFile, True, False, ";pwd=YOUR_DB_PASSWORD")
        rsList = oData.OpenRecordset("Players")
        ' Empties the Players table so that after the loop it holds exactly the rows written on
        ' this run; on an already empty table the loop body never runs.
        While Not rsList.EOF
            rsList.Delete()
            rsList.MoveNext()
        End While
        rsList.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsList)
        ' A new recordset over the emptied table receives the AddNew calls below.
        rsList = oData.OpenRecordset("Players")
        '-------------------------------------------------------------------------------------
        'set up main loop
        '-------------------------------------------------------------------------------------
        intListTotal = 0

        '-------------------------------------------------------------------------------------
        'add players with experience or drafted by CPU teams to the rookie table
        '-------------------------------------------------------------------------------------
        For shtPlayers = 1 To PlayerList.Count
            ' The three branches together cover every player. Any experience, or neither
            ' LastTeamID nor TeamID equal to 500, gets a fresh scouting. No experience with
            ' LastTeamID 500 and TeamID not 500 reuses the player's Rookies row. The rest, TeamID
            ' 500 with no experience, get a blank row.
            If PlayerList.Item(shtPlayers).GetExperience(1) > 0 Or (PlayerList.Item(shtPlayers).LastTeamID <> 500 And PlayerList.Item(shtPlayers).TeamID <> 500) Then
                intListTotal = intListTotal + 1
                ' Credits is the player's existing value; the weight it receives rises with
                ' experience below.
                intCred = PlayerList.Item(shtPlayers).Credits
                ' Each rating is offset (35 for scoring, 30 for the rest), scaled by 1/70 and
                ' weighted, then a scoring term is subtracted and the total multiplied by 82. With
                ' every rating at 65: 12.857 + 5.5 + 2.25 + 5.5 + 1.75 + 1.5 = 29.357, minus
                ' Int(3.25 + 2.3) = 5, times 82 gives Int(1997.3) = 1997.
                intVar = Int(((PlayerList.Item(shtPlayers).GetScoring(2) - 35) / 70 * 30 + _
                             (PlayerList.Item(shtPlayers).GetPassing(2) - 30) / 70 * 11 + _
                             (PlayerList.Item(shtPlayers).GetOReb(2) - 30) / 70 * 4.5 + _
                             (PlayerList.Item(shtPlayers).GetDReb(2) - 30) / 70 * 11 + _
                             (PlayerList.Item(shtPlayers).GetBlock(2) - 30) / 70 * 3.5 + _
                             (PlayerList.Item(shtPlayers).GetSteal(2) - 30) / 70 * 3 - _
                             Int(PlayerList.Item(shtPlayers).GetScoring(2) / 20 + 2.3)) * 82)
                ' Defender ratings of 85 or more add a flat 200 plus 15 for each point above 85. A
                ' rating of 90 adds 200 + 5 * 15 = 275, so 1997 becomes 2272.
                If PlayerList.Item(shtPlayers).GetDefender(2) >= 85 Then
                    intVar = Int(intVar + 200 + (PlayerList.Item(shtPlayers).GetDefender(2) - 85) * 15)
                End If
                ' Floors weak results at 1 so intVar is never below 1 when blended.
                If intVar < 1 Then
                    intVar = 1
                End If

                ' Each extra year moves weight from intVar to intCred and narrows shtWhen. With no
                ' experience, Credits 1000 and intVar 1997: Int(300 + 1397.9) = 1697, and
                ' Int(Rnd() * 14) + 12 puts shtWhen between 12 and 25.
                If PlayerList.Item(shtPlayers).GetExperience(1) = 0 Then
                    intExp = Int(intCred * 0.3 + intVar * 0.7)
                    shtWhen = Int(Rnd() * 14) + 12
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) = 1 Then
                    ' From 1 to 6 years the credits weight climbs by 0.1 a year, and the lowest
                    ' possible shtWhen falls 10, 8, 6, 4, 4, 2.
                    intExp = Int(intCred * 0.4 + intVar * 0.6)
                    shtWhen = Int(Rnd() * 10) + 10
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) = 2 Then
                    intExp = Int(intCred * 0.5 + intVar * 0.5)
                    shtWhen = Int(Rnd() * 10) + 8
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) = 3 Then
                    intExp = Int(intCred * 0.6 + intVar * 0.4)
                    shtWhen = Int(Rnd() * 8) + 6
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) = 4 Then
                    intExp = Int(intCred * 0.7 + intVar * 0.3)
                    shtWhen = Int(Rnd() * 8) + 4
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) = 5 Then
                    intExp = Int(intCred * 0.8 + intVar * 0.2)
                    shtWhen = Int(Rnd() * 6) + 4
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) = 6 Then
                    intExp = Int(intCred * 0.9 + intVar * 0.1)
                    shtWhen = Int(Rnd() * 4) + 2
                ElseIf PlayerList.Item(shtPlayers).GetExperience(1) > 6 Then
                    ' Beyond six years the rating value counts for only 1 percent and shtWhen is
                    ' only 2 or 3.
                    intExp = Int(intCred * 0.99 + intVar * 0.01)
                    shtWhen = Int(Rnd() * 2) + 2
                End If
                ' Int(Rnd() * shtWhen) is 0 to shtWhen - 1; subtracting half of shtWhen centres it
                ' near zero, and the result is rounded into the Short. With shtWhen 12 the shift
                ' is -6 to 5.
                shtChk = Int(Rnd() * shtWhen) - shtWhen / 2
                ' Applies the shift as a percentage: 1697 with -6 gives Int(1697 * 0.94) = 1595,
                ' and with 5 gives Int(1697 * 1.05) = 1781.
                intExp = Int(intExp * ((100 + shtChk) / 100))
                ' The shifted value selects which tier of quote categories RandomScouting uses.
                ' The call fills strStrength and strWeakness, which the lines below must read
                ' before the next player's call resets them.
                RandomScouting(PlayerList.Item(shtPlayers).PlayerID, intExp)
                ' One row for each first-branch player, carrying the quotes just drawn and the
                ' shifted credits.
                rsList.AddNew()
                rsList.Fields("RookieID").Value = PlayerList.Item(shtPlayers).PlayerID
                rsList.Fields("Strengths").Value = strStrength
                rsList.Fields("Weaknesses").Value = strWeakness
                rsList.Fields("Credits").Value = intExp
                rsList.Update()
            ElseIf PlayerList.Item(shtPlayers).LastTeamID = 500 And PlayerList.Item(shtPlayers).TeamID <> 500 Then
                'take info from last year to put into this year since drafted by CPU teams
                rsSelect = oData.OpenRecordset("SELECT * FROM Rookies WHERE RookieID = " & PlayerList.Item(shtPlayers).PlayerID)

                '-------------------------------------------------------------------------------------
                'add information into rookie table.
                '-------------------------------------------------------------------------------------
                rsList.AddNew()
                ' Copies Strengths, Weaknesses and Credits straight from the player's Rookies row.
                ' A Rookies row with this RookieID must exist, because rsSelect is read without an
                ' EOF check.
                rsList.Fields("RookieID").Value = PlayerList.Item(shtPlayers).PlayerID
                rsList.Fields("Strengths").Value = rsSelect.Fields("Strengths")
                rsList.Fields("Weaknesses").Value = rsSelect.Fields("Weaknesses")
                rsList.Fields("Credits").Value = rsSelect.Fields("Credits")

                rsList.Update()
                ' Each per-player query recordset is closed and released before the next iteration
                ' opens another.
                rsSelect.Close()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(rsSelect)
            ElseIf PlayerList.Item(shtPlayers).TeamID = 500 Then
                ' Placeholder row with empty quotes and zero credits; no scouting is done for
                ' these players.
                rsList.AddNew()
                rsList.Fields("RookieID").Value = PlayerList.Item(shtPlayers).PlayerID
                rsList.Fields("Strengths").Value = ""
                rsList.Fields("Weaknesses").Value = ""
                rsList.Fields("Credits").Value = 0
                rsList.Update()
            End If
            ' Advanced once per player whichever branch ran, so after the last player iIncrements
            ' equals iProgress.
            iIncrements += 1
            frmPopup.MoveBar()
        Next

        '-------------------------------------------------------------------------------------
        'close databases, and goodbye.. ;)
        '-------------------------------------------------------------------------------------
        rsList.Close()
        ' Releases the COM references with each recordset before its database, which ends the
        ' exclusive hold on the save file.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsList)
        oData.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(oData)
        ' Removes the progress popup once the table is rebuilt.
        frmPopup.Close()
    End Sub

    '----------------------------------------------------------------------------------------------------------
    'ok, now we need to get the scouting per rookie, so send the rookieid to the module, we have to figure
    'out who it's going to be by position clearly.
    '----------------------------------------------------------------------------------------------------------
    Private Sub RandomScouting(ByVal intRookie As Integer, ByVal intPoints As Integer)
        Dim blnGotOne As Boolean
        Dim oQuote As DAO.Database
        ' Draws made so far for the current category; the loop stops at the tier's cap even if
        ' nothing matched.
        Dim shtTry As Integer
        Dim rsQuote As DAO.Recordset
        ' Whether the current category code applies for this tier and the player's position.
        Dim blnTrue As Boolean

        '-------------------------------------------------------------------------------------
        'define variables
        '-------------------------------------------------------------------------------------
        Dim intCtr As Integer
        Dim shtMin As Integer
        Dim shtMax As Integer
        Dim shtCtr As Integer
        Dim shtQuote As Integer
        Dim intValue As Integer
        Dim intStrCt As Integer
        Dim intWkCt As Integer

        '-------------------------------------------------------------------------------------
        'open database for data again
        '-------------------------------------------------------------------------------------
        intStrCt = 0
        intWkCt = 0
        strStrength = ""
        strWeakness = ""
        ' The quote source is opened read-only on each call and closed at the end; nothing is
        ' written to it.
        oQuote = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
        '-------------------------------------------------------------------------------------
        'determine what type of player this is to be
        '-------------------------------------------------------------------------------------
        With PlayerList.Item(intRookie)
            ' Tier bounds are inclusive: 1000 lands in the top tier, 999 and 700 in the middle
            ' one.
            If intPoints >= 1000 Then
                For intCtr = 1 To 13
                    blnTrue = True
                    ' Only one shooting code applies to each position: code 2 (FGI) for positions
                    ' 4 and up, code 3 (FGJ) for positions 1 to 3; every other code from 1 to 13
                    ' is tried.
                    If intCtr = 2 And .Position < 4 Then
                        blnTrue = False
                    ElseIf intCtr = 3 And .Position > 3 Then
                        blnTrue = False
                    End If
                    If blnTrue = True Then
                        '-------------------------------------------------------------------------------------
                        'figure the min and max quote ID associated with this category
                        '-------------------------------------------------------------------------------------
                        shtMin = 10000
                        shtMax = 0
                        shtCtr = 0
                        ' Scans every quote ID for this category code to learn the smallest ID and
                        ' how many there are.
                        rsQuote = oQuote.OpenRecordset("SELECT QuoteID FROM PlayerQuotes WHERE Code = " & intCtr)
                        While Not rsQuote.EOF
                            ' Keeps the window responsive during the scan.
                            System.Windows.Forms.Application.DoEvents()
                            If rsQuote.Fields("QuoteID").Value < shtMin Then shtMin = rsQuote.Fields("QuoteID").Value
                            If rsQuote.Fields("QuoteID").Value > shtMax Then shtMax = rsQuote.Fields("QuoteID").Value
                            ' shtCtr counts the category's quotes; together with shtMin it sets
                            ' the range the draws come from.
                            shtCtr += 1
                            rsQuote.MoveNext()
                        End While
                        rsQuote.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsQuote)
                        '----------------------------------------------------------------------------------
                        'now that we know what category we are working with.. .do!
                        '----------------------------------------------------------------------------------
                        If intCtr = 1 Then
                            'determine strength @ scoring
                            intValue = .GetScoring(2)
                        ElseIf intCtr = 2 Then
                            'determine strength @  FGI
                            intValue = .GetFGI(1)
                        ElseIf intCtr = 3 Then
                            'determine strength @ FGJ
                            intValue = .GetFGJ(1)
                        ElseIf intCtr = 4 Then
                            'determine strength @ FT
                            intValue = .GetFT(1)
                        ElseIf intCtr = 5 Then
                            'determine strength @ Passing
                            intValue = .GetPassing(2)
                        ElseIf intCtr = 6 Then
                            'determine strength @ Handling
                            intValue = .GetHandling(2)
                        ElseIf intCtr = 7 Then
                            'determine strength @ rebounding
                            intValue = Int((.GetOReb(2) * 0.4 + .GetDReb(2) * 0.6))
                        ElseIf intCtr = 8 Then
                            'determine strength @ plugging
                            intValue = .GetDefender(2)
                        ElseIf intCtr = 9 Then
                            'determine strength @ blocking
                            intValue = .GetBlock(2)
                        ElseIf intCtr = 10 Then
                            'determine strength @ stealing
                            intValue = .GetSteal(2)
                        ElseIf intCtr = 11 Then
                            'determine strength @ Drawing a foul
                            intValue = .GetDrawFoul(1)
                        ElseIf intCtr = 12 Then
                            'determine strength @ Basketball IQ
                            intValue = .GetBballIQ(1)
                        ElseIf intCtr = 13 Then
                            'determine strength @ Endurance
                            intValue = .Endurance
                        End If
                        '----------------------------------------------------------------------------------
                        'from min to max quote see if the strength of the player .vs. strength of quote
                        'is okay.
                        '----------------------------------------------------------------------------------
                        blnGotOne = False
                        ' intValue holds this category's rating from the chain above. For
                        ' rebounding it is Int(OReb * 0.4 + DReb * 0.6), so 50 and 70 give Int(20
                        ' + 42) = 62.
                        shtTry = 0
                        ' At most 5 draws in this tier; once a quote matches, no more are taken
                        ' for the category.
                        While blnGotOne = False And shtTry <> 5
                            System.Windows.Forms.Application.DoEvents()
                            shtTry += 1
                            ' Picks an ID from shtMin to shtMin + shtCtr - 1, which covers the
                            ' category's quotes when their IDs run without gaps. With shtMin 40
                            ' and 6 quotes, the draw is 40 to 45.
                            shtQuote = Int(Rnd() * shtCtr) + shtMin
                            ' Each draw fetches one row by ID, and its fields are read at once, so
                            ' that ID must exist.
                            rsQuote = oQuote.OpenRecordset("SELECT * FROM PlayerQuotes WHERE QuoteID = " & shtQuote)
                            ' All three inclusive ranges must hold together: the category rating
                            ' between Min and Max, Position between MinPos and MaxPos, and Height
                            ' between MinHT and MaxHT.
                            If intValue >= rsQuote.Fields("Min").Value And intValue <= rsQuote.Fields("Max").Value Then
                                If .Position >= rsQuote.Fields("MinPos").Value And .Position <= rsQuote.Fields("MaxPos").Value Then
                                    If .Height >= rsQuote.Fields("MinHT").Value And .Height <= rsQuote.Fields("MaxHT").Value Then
                                        ' Strength is tested first, so a row flagged as both
                                        ' counts only as a strength.
                                        If rsQuote.Fields("Strength").Value = True Then
                                            blnGotOne = True
                                            intStrCt += 1
                                            ' The first quote is stored alone and later ones are
                                            ' appended after "... ", so two matches give "A... B".
                                            If intStrCt = 1 Then
                                                strStrength = rsQuote.Fields("Quote").Value
                                            Else
                                                strStrength = strStrength & "... " & rsQuote.Fields("Quote").Value
                                            End If
                                        ElseIf rsQuote.Fields("Weakness").Value = True Then
                                            blnGotOne = True
                                            intWkCt += 1
                                            If intWkCt = 1 Then
                                                strWeakness = rsQuote.Fields("Quote").Value
                                            Else
                                                strWeakness = strWeakness & "... " & rsQuote.Fields("Quote").Value
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            ' Each draw's recordset is closed and released before the next draw
                            ' opens one.
                            rsQuote.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsQuote)
                        End While
                    End If
                Next
            ElseIf intPoints >= 700 Then
                ' Middle tier (700 to 999): fewer categories, with up to 15 draws each.
                For intCtr = 1 To 13
                    blnTrue = True
                    ' Drops codes by position: 2 below 4, 3 above 3, 5 above 4, 6 above 2, 7 below
                    ' 3, 9 below 4, 10 above 3, and 11 to 13 for everyone. Position 1 thus tries
                    ' codes 1, 3, 4, 5, 6, 8 and 10; position 5 tries 1, 2, 4, 7, 8 and 9.
                    If intCtr = 2 And .Position < 4 Then
                        blnTrue = False
                    ElseIf intCtr = 3 And .Position > 3 Then
                        blnTrue = False
                    ElseIf intCtr = 5 And .Position > 4 Then
                        blnTrue = False
                    ElseIf intCtr = 6 And .Position > 2 Then
                        blnTrue = False
                    ElseIf intCtr = 7 And .Position < 3 Then
                        blnTrue = False
                    ElseIf intCtr = 9 And .Position < 4 Then
                        blnTrue = False
                    ElseIf intCtr = 10 And .Position > 3 Then
                        blnTrue = False
                    ElseIf intCtr >= 11 Then
                        blnTrue = False
                    End If
                    If blnTrue = True Then
                        '-------------------------------------------------------------------------------------
                        'figure the min and max quote ID associated with this category
                        '-------------------------------------------------------------------------------------

                        shtMin = 10000
                        shtMax = 0
                        shtCtr = 0
                        ' The same ID scan as in the top tier, run for each category that passed
                        ' the filter.
                        rsQuote = oQuote.OpenRecordset("SELECT QuoteID FROM PlayerQuotes WHERE Code = " & intCtr)
                        While Not rsQuote.EOF
                            System.Windows.Forms.Application.DoEvents()
                            If rsQuote.Fields("QuoteID").Value < shtMin Then shtMin = rsQuote.Fields("QuoteID").Value
                            If rsQuote.Fields("QuoteID").Value > shtMax Then shtMax = rsQuote.Fields("QuoteID").Value
                            shtCtr += 1
                            rsQuote.MoveNext()
                        End While
                        rsQuote.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsQuote)
                        '----------------------------------------------------------------------------------
                        'now that we know what category we are working with.. .do!
                        '----------------------------------------------------------------------------------
                        If intCtr = 1 Then
                            'determine strength @ scoring
                            intValue = .GetScoring(2)
                        ElseIf intCtr = 2 Then
                            'determine strength @  FGI
                            intValue = .GetFGI(1)
                        ElseIf intCtr = 3 Then
                            'determine strength @ FGJ
                            intValue = .GetFGJ(1)
                        ElseIf intCtr = 4 Then
                            'determine strength @ FT
                            intValue = .GetFT(1)
                        ElseIf intCtr = 5 Then
                            'determine strength @ Passing
                            intValue = .GetPassing(2)
                        ElseIf intCtr = 6 Then
                            'determine strength @ Handling
                            intValue = .GetHandling(2)
                        ElseIf intCtr = 7 Then
                            'determine strength @ rebounding
                            intValue = Int((.GetOReb(2) * 0.4 + .GetDReb(2) * 0.6))
                        ElseIf intCtr = 8 Then
                            'determine strength @ plugging
                            intValue = .GetDefender(2)
                        ElseIf intCtr = 9 Then
                            'determine strength @ blocking
                            intValue = .GetBlock(2)
                        ElseIf intCtr = 10 Then
                            'determine strength @ stealing
                            intValue = .GetSteal(2)
                        ElseIf intCtr = 11 Then
                            'determine strength @ Drawing a foul
                            intValue = .GetDrawFoul(1)
                        ElseIf intCtr = 12 Then
                            'determine strength @ Basketball IQ
                            intValue = .GetBballIQ(1)
                        ElseIf intCtr = 13 Then
                            'determine strength @ Endurance
                            intValue = .Endurance
                        End If
                        '----------------------------------------------------------------------------------
                        'from min to max quote see if the strength of the player .vs. strength of quote
                        'is okay.
                        '----------------------------------------------------------------------------------
                        blnGotOne = False
                        shtTry = 0
                        ' Up to 15 draws per category here, three times the top tier's limit.
                        While blnGotOne = False And shtTry <> 15
                            System.Windows.Forms.Application.DoEvents()
                            shtTry += 1
                            ' Same draw range rule as in the top tier: shtMin plus 0 to shtCtr -
                            ' 1.
                            shtQuote = Int(Rnd() * shtCtr) + shtMin
                            rsQuote = oQuote.OpenRecordset("SELECT * FROM PlayerQuotes WHERE QuoteID = " & shtQuote)
                            If intValue >= rsQuote.Fields("Min").Value And intValue <= rsQuote.Fields("Max").Value Then
                                If .Position >= rsQuote.Fields("MinPos").Value And .Position <= rsQuote.Fields("MaxPos").Value Then
                                    If .Height >= rsQuote.Fields("MinHT").Value And .Height <= rsQuote.Fields("MaxHT").Value Then
                                        If rsQuote.Fields("Strength").Value = True Then
                                            blnGotOne = True
                                            intStrCt += 1
                                            If intStrCt = 1 Then
                                                strStrength = rsQuote.Fields("Quote").Value
                                            Else
                                                strStrength = strStrength & "... " & rsQuote.Fields("Quote").Value
                                            End If
                                        ElseIf rsQuote.Fields("Weakness").Value = True Then
                                            blnGotOne = True
                                            intWkCt += 1
                                            If intWkCt = 1 Then
                                                strWeakness = rsQuote.Fields("Quote").Value
                                            Else
                                                strWeakness = strWeakness & "... " & rsQuote.Fields("Quote").Value
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            rsQuote.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsQuote)
                        End While
                    End If
                Next
            Else
                ' Bottom tier (below 700): the fewest categories, with up to 30 draws each.
                For intCtr = 1 To 13
                    blnTrue = True
                    ' Codes 2, 3, 8 and 11 to 13 are never tried; 5 and 6 only for positions 1 and
                    ' 2, 7 from 3 up, 9 from 4 up, and 10 up to 3. Position 1 tries codes 1, 4, 5,
                    ' 6 and 10; position 5 tries 1, 4, 7 and 9.
                    If intCtr = 2 Or intCtr = 3 Then
                        blnTrue = False
                    ElseIf intCtr = 5 And .Position > 2 Then
                        blnTrue = False
                    ElseIf intCtr = 6 And .Position > 2 Then
                        blnTrue = False
                    ElseIf intCtr = 7 And .Position < 3 Then
                        blnTrue = False
                    ElseIf intCtr = 8 Then
                        blnTrue = False
                    ElseIf intCtr = 9 And .Position < 4 Then
                        blnTrue = False
                    ElseIf intCtr = 10 And .Position > 3 Then
                        blnTrue = False
                    ElseIf intCtr >= 11 Then
                        blnTrue = False
                    End If
                    If blnTrue = True Then
                        '-------------------------------------------------------------------------------------
                        'figure the min and max quote ID associated with this category
                        '-------------------------------------------------------------------------------------

                        shtMin = 10000
                        shtMax = 0
                        shtCtr = 0
                        rsQuote = oQuote.OpenRecordset("SELECT QuoteID FROM PlayerQuotes WHERE Code = " & intCtr)
                        While Not rsQuote.EOF
                            System.Windows.Forms.Application.DoEvents()
                            If rsQuote.Fields("QuoteID").Value < shtMin Then shtMin = rsQuote.Fields("QuoteID").Value
                            If rsQuote.Fields("QuoteID").Value > shtMax Then shtMax = rsQuote.Fields("QuoteID").Value
                            shtCtr += 1
                            rsQuote.MoveNext()
                        End While
                        rsQuote.Close()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsQuote)

                        '----------------------------------------------------------------------------------
                        'now that we know what category we are working with.. .do!
                        '----------------------------------------------------------------------------------
                        If intCtr = 1 Then
                            'determine strength @ scoring
                            intValue = .GetScoring(2)
                        ElseIf intCtr = 2 Then
                            'determine strength @  FGI
                            intValue = .GetFGI(1)
                        ElseIf intCtr = 3 Then
                            'determine strength @ FGJ
                            intValue = .GetFGJ(1)
                        ElseIf intCtr = 4 Then
                            'determine strength @ FT
                            intValue = .GetFT(1)
                        ElseIf intCtr = 5 Then
                            'determine strength @ Passing
                            intValue = .GetPassing(2)
                        ElseIf intCtr = 6 Then
                            'determine strength @ Handling
                            intValue = .GetHandling(2)
                        ElseIf intCtr = 7 Then
                            'determine strength @ rebounding
                            intValue = Int((.GetOReb(2) * 0.4 + .GetDReb(2) * 0.6))
                        ElseIf intCtr = 8 Then
                            'determine strength @ plugging
                            intValue = .GetDefender(2)
                        ElseIf intCtr = 9 Then
                            'determine strength @ blocking
                            intValue = .GetBlock(2)
                        ElseIf intCtr = 10 Then
                            'determine strength @ stealing
                            intValue = .GetSteal(2)
                        ElseIf intCtr = 11 Then
                            'determine strength @ Drawing a foul
                            intValue = .GetDrawFoul(1)
                        ElseIf intCtr = 12 Then
                            'determine strength @ Basketball IQ
                            intValue = .GetBballIQ(1)
                        ElseIf intCtr = 13 Then
                            'determine strength @ Endurance
                            intValue = .Endurance
                        End If
                        '----------------------------------------------------------------------------------
                        'from min to max quote see if the strength of the player .vs. strength of quote
                        'is okay.
                        '----------------------------------------------------------------------------------
                        blnGotOne = False
                        shtTry = 0
                        ' Up to 30 draws per category, the most of any tier.
                        While blnGotOne = False And shtTry <> 30
                            System.Windows.Forms.Application.DoEvents()
                            shtTry += 1
                            shtQuote = Int(Rnd() * shtCtr) + shtMin
                            rsQuote = oQuote.OpenRecordset("SELECT * FROM PlayerQuotes WHERE QuoteID = " & shtQuote)
                            If intValue >= rsQuote.Fields("Min").Value And intValue <= rsQuote.Fields("Max").Value Then
                                If .Position >= rsQuote.Fields("MinPos").Value And .Position <= rsQuote.Fields("MaxPos").Value Then
                                    If .Height >= rsQuote.Fields("MinHT").Value And .Height <= rsQuote.Fields("MaxHT").Value Then
                                        If rsQuote.Fields("Strength").Value = True Then
                                            blnGotOne = True
                                            intStrCt += 1
                                            If intStrCt = 1 Then
                                                strStrength = rsQuote.Fields("Quote").Value
                                            Else
                                                strStrength = strStrength & "... " & rsQuote.Fields("Quote").Value
                                            End If
                                        ElseIf rsQuote.Fields("Weakness").Value = True Then
                                            blnGotOne = True
                                            intWkCt += 1
                                            If intWkCt = 1 Then
                                                strWeakness = rsQuote.Fields("Quote").Value
                                            Else
                                                strWeakness = strWeakness & "... " & rsQuote.Fields("Quote").Value
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            rsQuote.Close()
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsQuote)
                        End While
                    End If
                Next
            End If
        End With

        ' Closes the read-only quote database opened at the start of this call.
        oQuote.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(oQuote)
    End Sub
End Module
