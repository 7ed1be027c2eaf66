''' <summary>
''' Builds a ranked guide of players on teams 49 through 120 and saves it to the EuroGuide table of
''' the commish save database. InitializeEuroGuide copies each qualifying player into the
''' module-level ptAgent array with randomly jittered credits, then calls CreateEuroGuide.
''' CreateEuroGuide ranks those agents into three kinds of list: a top 15 for each of positions 1 to
''' 5, an overall top 50, and a top 10 of low-experience players who missed the overall list. It
''' then replaces the table's rows with those lists. The frmPopup label and progress bar are updated
''' along the way, and the popup is closed once the guide is written.
''' </summary>
Module modEuroGuide
    Private Structure FREAGENT
        Public ID As Short
        Public Credits As Integer
        Public PotCredits As Short
        Public Position As Short
        Public Picked As Boolean
    End Structure

    ''' <summary>
    ''' Agents are stored from index 1 up to lagid, and slot 0 is never used, so the number of
    ''' qualifying players must stay within 1100.
    ''' </summary>
    Dim ptAgent(1100) As FREAGENT
    ''' <summary>
    ''' Count of filled ptAgent slots; it is reset to 0 at the start of each InitializeEuroGuide
    ''' run.
    ''' </summary>
    Dim lagid As Short
    Dim fileNameh As String
    Dim filePathh As String
    ''' <summary>
    ''' Each ranked list is kept in descending credit order from index 1, with ID and credit arrays
    ''' at matching indexes; a value of 0 marks an empty slot.
    ''' </summary>
    Dim p1agents(15) As Short
    Dim p2agents(15) As Short
    Dim p3agents(15) As Short
    Dim mfagents(15) As Short
    Dim rbagents(15) As Short
    Dim p1credits(15) As Short
    Dim p2credits(15) As Short
    Dim p3credits(15) As Short
    Dim mfcredits(15) As Short
    Dim rbcredits(15) As Short
    ''' <summary>
    ''' Overall top 50 across all positions, used for the Position 6 rows and to exclude players
    ''' from the skills list.
    ''' </summary>
    Dim poduffel(50) As Short
    ''' <summary>
    ''' Top 10 among players with experience below 4 who are not in poduffel; written as Position 7
    ''' rows.
    ''' </summary>
    Dim skills(10) As Short
    Dim poducredits(50) As Short
    Dim skillcredits(10) As Short

    Public Sub InitializeEuroGuide()
        Dim j, k, l As Short
        Dim tempstring As String
        Dim change As Short


        ' DoEvents lets the popup repaint its new label before the long loop starts.
        frmPopup.labMessage.Text = "Creating Euro Guide"
        System.Windows.Forms.Application.DoEvents()

        lagid = 0
        For j = 1 To PlayerList.Count
            ' Only players whose TeamID is 49 to 120 inclusive are copied into ptAgent.
            If PlayerList.Item(j).TeamID > 48 And PlayerList.Item(j).TeamID <= 120 Then
                lagid = lagid + 1
                ptAgent(lagid).Credits = PlayerList.Item(j).Credits
                ptAgent(lagid).PotCredits = CalcPOTCredits(j)
                l = Int(Rnd() * 100) + 1
                ' Less experience gives a wider random spread: experience 5 or more gives k=4,
                ' exactly 4 gives 8, 2 or 3 gives 15, and below 2 gives 20.
                If PlayerList.Item(j).GetExperience(1) >= 5 Then
                    k = 4
                ElseIf PlayerList.Item(j).GetExperience(1) = 4 Then
                    k = 8
                ElseIf PlayerList.Item(j).GetExperience(1) >= 2 Then
                    k = 15
                Else
                    k = 20
                End If
                ' The percent change ranges from -k/2 up to k/2-1. For example, k=4 gives -2..1,
                ' and k=20 gives -10..9. With k=15, the half-integer result is rounded when it is
                ' stored in the Short l.
                l = Int(Rnd() * k) - (k / 2)
                ' Scales credits by (100+l)% and truncates. For example, 200 credits with l=-2
                ' gives Int(200*0.98)=196.
                ptAgent(lagid).Credits = Int(ptAgent(lagid).Credits * ((100 + l) / 100))
                ptAgent(lagid).ID = PlayerList.Item(j).PlayerID
                ptAgent(lagid).Position = PlayerList.Item(j).Position
                ptAgent(lagid).Picked = False
            End If
            ' The bar advances once per player in PlayerList, including players who are skipped.
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next j
        'now sort best ptCredit into best order
        CreateEuroGuide()
        ' The popup is closed only after CreateEuroGuide has finished writing the table.
        frmPopup.Close()
    End Sub
    Private Sub CreateEuroGuide()
        Dim adoBullcommish As DAO.Database
        Dim sbullCommish As DAO.Recordset
        Dim dbequaltest As Boolean
        Dim databasenameh As String
        Dim i, j, k, l As Short
        Dim change As Short

        ' Clears every list, because the arrays are module-level and would otherwise still hold
        ' the previous run's rankings.
        For j = 1 To 15
            p1agents(j) = 0
            p2agents(j) = 0
            p3agents(j) = 0
            mfagents(j) = 0
            rbagents(j) = 0
            p1credits(j) = 0
            p2credits(j) = 0
            p3credits(j) = 0
            mfcredits(j) = 0
            rbcredits(j) = 0
        Next j
        For j = 1 To 50
            poduffel(j) = 0
            poducredits(j) = 0
        Next j
        For j = 1 To 10
            skills(j) = 0
            skillcredits(j) = 0
        Next j
        ' Single pass of insertion ranking: each agent is dropped into the list for its position,
        ' and agents whose position is not 1 to 5 are left out of these lists.
        For i = 1 To lagid
            If ptAgent(i).Position = 1 Then
                For j = 1 To 15
                    ' Empty slots hold 0, so only agents with credits above 0 can enter. The
                    ' strict > means that among equal credits, the agent processed first keeps the
                    ' higher rank.
                    If ptAgent(i).Credits > p1credits(j) Then
                        ' Shifts the entries below slot j down by one, working from the bottom so
                        ' that nothing is overwritten; the entry that was at slot 15 drops off the
                        ' list.
                        For k = 15 To j + 1 Step -1
                            p1agents(k) = p1agents(k - 1)
                            p1credits(k) = p1credits(k - 1)
                        Next k
                        p1agents(j) = ptAgent(i).ID
                        p1credits(j) = ptAgent(i).Credits
                        ' Setting the loop variable to its limit ends the For after this
                        ' insertion, so the agent is placed only once.
                        j = 15 'done
                    End If
                Next j
            ElseIf ptAgent(i).Position = 2 Then
                For j = 1 To 15
                    If ptAgent(i).Credits > p2credits(j) Then
                        For k = 15 To j + 1 Step -1
                            p2agents(k) = p2agents(k - 1)
                            p2credits(k) = p2credits(k - 1)
                        Next k
                        p2agents(j) = ptAgent(i).ID
                        p2credits(j) = ptAgent(i).Credits
                        j = 15 'done
                    End If
                Next j
            ElseIf ptAgent(i).Position = 3 Then
                For j = 1 To 15
                    If ptAgent(i).Credits > p3credits(j) Then
                        For k = 15 To j + 1 Step -1
                            p3agents(k) = p3agents(k - 1)
                            p3credits(k) = p3credits(k - 1)
                        Next k
                        p3agents(j) = ptAgent(i).ID
                        p3credits(j) = ptAgent(i).Credits
                        j = 15 'done
                    End If
                Next j
            ElseIf ptAgent(i).Position = 4 Then
                For j = 1 To 15
                    If ptAgent(i).Credits > mfcredits(j) Then
                        For k = 15 To j + 1 Step -1
                            mfagents(k) = mfagents(k - 1)
                            mfcredits(k) = mfcredits(k - 1)
                        Next k
                        mfagents(j) = ptAgent(i).ID
                        mfcredits(j) = ptAgent(i).Credits
                        j = 15 'done
                    End If
                Next j
            ElseIf ptAgent(i).Position = 5 Then
                For j = 1 To 15
                    If ptAgent(i).Credits > rbcredits(j) Then
                        For k = 15 To j + 1 Step -1
                            rbagents(k) = rbagents(k - 1)
                            rbcredits(k) = rbcredits(k - 1)
                        Next k
                        rbagents(j) = ptAgent(i).ID
                        rbcredits(j) = ptAgent(i).Credits
                        j = 15 'done
                    End If
                Next j
            End If
            iIncrements = iIncrements + 1
            frmPopup.MoveBar()
        Next i
        ' Same insertion scheme with 50 slots, over every agent regardless of position.
        For i = 1 To lagid
            For j = 1 To 50
                If ptAgent(i).Credits > poducredits(j) Then
                    For k = 50 To j + 1 Step -1
                        poduffel(k) = poduffel(k - 1)
                        poducredits(k) = poducredits(k - 1)
                    Next k
                    poduffel(j) = ptAgent(i).ID
                    poducredits(j) = ptAgent(i).Credits
                    j = 50 'done
                End If
            Next j
        Next i
        For i = 1 To lagid
            ' first, check to see if rookie- experience to see if player could be rookie
            dbequaltest = True
            ' Players with experience 4 or more are excluded outright. Everyone else is excluded
            ' only if their ID already appears in the overall top 50.
            If PlayerList.Item(ptAgent(i).ID).GetExperience(1) >= 4 Then
                dbequaltest = False
            Else
                For j = 1 To 50
                    If poduffel(j) = ptAgent(i).ID Then
                        dbequaltest = False
                    End If
                Next j
            End If
            ' Surviving agents are ranked into the 10-slot list using the same shift-and-insert
            ' method.
            If dbequaltest = True Then
                For j = 1 To 10
                    If ptAgent(i).Credits > skillcredits(j) Then
                        For k = 10 To j + 1 Step -1
                            skills(k) = skills(k - 1)
                            skillcredits(k) = skillcredits(k - 1)
                        Next k
                        skills(j) = ptAgent(i).ID
                        skillcredits(j) = ptAgent(i).Credits
                        j = 10 'done
                    End If
                Next j
            End If
        Next i
        ' done with initialize
        Dim temper As FREAGENT
        ' The guide is written to saves\commish.coa under the application directory, opened with
        ' DAO.
        databasenameh = My.Application.Info.DirectoryPath & "\saves\commish.coa"
        DAODBEngine_definst.SetOption(62, 15000)
        adoBullcommish = DAODBEngine_definst.OpenDatabase(databasenameh, True, False, ";pwd=DB_PASSWORD")
        sbullCommish = adoBullcommish.OpenRecordset("EuroGuide")
        ' Removes every existing row so that the table holds only this run's guide.
        Do While Not sbullCommish.EOF
            sbullCommish.Delete()
            sbullCommish.MoveNext()
        Loop
        sbullCommish.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(sbullCommish)
        ' The recordset is reopened after the delete pass before any new rows are added.
        sbullCommish = adoBullcommish.OpenRecordset("EuroGuide")
        For j = 1 To 15
            If p1agents(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = p1agents(j)
                ' Rank is the 1-based slot in its list, and empty slots are skipped, so ranks
                ' within each Position run 1, 2, 3 and so on without gaps.
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 1
                sbullCommish.Update(1, False)
            End If
        Next j
        For j = 1 To 15
            If p2agents(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = p2agents(j)
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 2
                sbullCommish.Update(1, False)
            End If
        Next j
        For j = 1 To 15
            If p3agents(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = p3agents(j)
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 3
                sbullCommish.Update(1, False)
            End If
        Next j
        For j = 1 To 15
            If mfagents(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = mfagents(j)
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 4
                sbullCommish.Update(1, False)
            End If
        Next j
        For j = 1 To 15
            If rbagents(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = rbagents(j)
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 5
                sbullCommish.Update(1, False)
            End If
        Next j
        ' Overall list rows use Position 6, which keeps them apart from the positional ranks 1 to
        ' 5.
        For j = 1 To 50
            If poduffel(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = poduffel(j)
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 6
                sbullCommish.Update(1, False)
            End If
        Next j
        ' Skills list rows use Position 7.
        For j = 1 To 10
            If skills(j) > 0 Then
                sbullCommish.AddNew()
                sbullCommish.Fields("PlayerID").Value = skills(j)
                sbullCommish.Fields("Rank").Value = j
                sbullCommish.Fields("Position").Value = 7
                sbullCommish.Update(1, False)
            End If
        Next j
        ' The recordset is closed before the database, and each COM object is released after it is
        ' closed.
        sbullCommish.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(sbullCommish)
        adoBullcommish.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(adoBullcommish)
    End Sub
End Module
