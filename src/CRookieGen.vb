' Builds the league's rookie pool, either by generating random players or by importing them from a
' rookie database, and then sets up computer rosters and starts the new season. Initialize chooses
' the path. Generation calls CreateRookie for each class year and position, while import hands off
' to ImportRookieData. Both paths can then add foreign rookies through CreateIntlRookie and
' CreateEuroRookie under the same league flags. InitDDSCB follows the import path from another
' pool file, and it gates the season start on the game date. The frmPopup progress bar depends on
' the shared iProgress total and iIncrements counter, which CreateRookie advances before calling
' MoveBar.
Imports System.Runtime.InteropServices.Marshal

Partial Public Class CRookieGen
Private m_iValue As Integer
Private m_dValue1 As Double
Private m_nValue As Short
Private m_dValue2 As Double
Private m_dValue3 As Double
Private m_dValue4 As Double
'local variable(s) to hold property value(s)
Private m_dMissedFGPenalty As Double
Private m_dHandlingPenalty As Double
''' <summary>
''' When bImport is False, UseOutsideRookies is cleared and the pool is generated. When it is True,
''' UseOutsideRookies is set and the pool is read from DraftPool.rkf in the league's save folder. In
''' both cases RookieList is replaced by a new empty list before it is filled.
''' </summary>
Public Sub Initialize(ByVal bImport As Boolean)

    Dim iTeam As Short
    Dim iCount As Short
    Dim iPos As Short
    Dim iYear As Short
    Dim oRoster As CRosterSetup
    Dim db1 As DAO.Database
    Dim rs1 As DAO.Recordset

    oRoster = New CRosterSetup
    If bImport = False Then
        League.UseOutsideRookies = False
        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            ' Progress total for generation; iIncrements rises once per CreateRookie, CreateIntlRookie and CreateEuroRookie call.
            iProgress = If(League.UseHighSchool = True, 500, 400) + If(League.UseForeign = True, 20 + If(League.IgnoreForeign = True, 80, 0), 0)
            iIncrements = 0
            .labMessage.Text = "Generating Rookies"
            System.Windows.Forms.Application.DoEvents()
        End With

        RookieList = Nothing
        RookieList = New clsRookieList

        ' With high school on, years 0 to 4 each make 5 × 17 fixed-position rookies plus 15
        ' random-position ones, which is 100 calls per year and 500 in all. Without it, years 1 to
        ' 4 give 400. These counts match the progress total set above.
        If League.UseHighSchool = True Then
            For iYear = 0 To 4
                For iPos = 1 To 5
                    For iCount = 1 To 17
                        CreateRookie(iPos, iYear)
                    Next iCount
                Next iPos
                For iCount = 1 To 15
                    ' Int(5 * Rnd()) yields 0 to 4, so iPos lands on a random position from 1 to
                    ' 5.
                    iPos = Int(5 * Rnd()) + 1
                    CreateRookie(iPos, iYear)
                Next iCount
            Next iYear
        Else
            For iYear = 1 To 4
                For iPos = 1 To 5
                    For iCount = 1 To 17
                        CreateRookie(iPos, iYear)
                    Next iCount
                Next iPos
                For iCount = 1 To 15
                    iPos = Int(5 * Rnd()) + 1
                    CreateRookie(iPos, iYear)
                Next iCount
            Next iYear
        End If

        If League.UseForeign = True Then
            For iCount = 1 To 20
                Call CreateIntlRookie()
            Next
            If League.IgnoreForeign = True Then
                For iCount = 1 To 80
                    Call CreateEuroRookie()
                Next
            End If
        End If
    Else

        League.UseOutsideRookies = True
        iProgress = 0

        db1 = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & "\DraftPool.rkf", True, True)

        rs1 = db1.OpenRecordset("Rookies")
        ' In the import path, the progress total is the record count of the Rookies table. The
        ' database is opened only to take this count and is closed again before ImportRookieData
        ' runs.
        iProgress = rs1.RecordCount
        rs1.Close()
        ReleaseComObject(rs1)
        db1.Close()
        ReleaseComObject(db1)

        With frmPopup
            .Show()
            .imgProgressBar.Width = 0
            .imgProgressBar.Visible = True
            iIncrements = 0
            .labMessage.Text = "Importing Rookies"
            System.Windows.Forms.Application.DoEvents()
        End With

        RookieList = Nothing
        RookieList = New clsRookieList

        Call ImportRookieData()

        If League.UseForeign = True Then
            For iCount = 1 To 20
                Call CreateIntlRookie()
            Next
            If League.IgnoreForeign = True Then
                For iCount = 1 To 80
                    Call CreateEuroRookie()
                Next
            End If
        End If
    End If

    frmPopup.Close()

    ' Teams with no GM (GMID 0) or with a non-human GM get an automatic roster setup, and
    ' human-run teams are skipped. OrElse keeps NonPlayerList from being looked up with GMID 0.
    For iTeam = 1 To League.NumTeams
        If TeamList.Item(iTeam).GMID = 0 OrElse Not NonPlayerList.Item(TeamList.Item(iTeam).GMID).IsHuman Then
            oRoster.Initialize(iTeam, False)
        End If
    Next iTeam

    Call SeasonPreview()
    Call StartNewSeason()
    Call AdvanceDate(1)

    'added commishment office player.
    If UserLoaded > 0 Then
        ' UserLoaded above zero sends the email check to the user's office form, after hiding its
        ' email frame. Otherwise the commissioner office form does the check.
        frmOffice.fraEmail.Visible = False
        Call frmOffice.CheckEmail()
    Else
        Call frmCommishOffice.CheckEmail()
    End If

End Sub
''' <summary>
''' Follows the same import flow as Initialize with bImport True, but reads DDSCBPool.rkf from
''' League.GetDDSCBPath(). It does not set UseOutsideRookies or add European rookies. International
''' rookies are added only when GameDate is 364. Roster setup, season start and the email check run
''' only when GameDate is 133, so on any other date only the import happens.
''' </summary>
Public Sub InitDDSCB()

    Dim iTeam As Short
    Dim iCount As Short
    Dim iPos As Short
    Dim iYear As Short
    Dim oRoster As CRosterSetup
    Dim db1 As DAO.Database
    Dim rs1 As DAO.Recordset

    oRoster = New CRosterSetup

    iProgress = 0

    db1 = modGlobal.DAODBEngine_definst.OpenDatabase(League.GetDDSCBPath() & "DDSCBPool.rkf", True, True)

    rs1 = db1.OpenRecordset("Rookies")
    iProgress = rs1.RecordCount
    rs1.Close()
    ReleaseComObject(rs1)
    db1.Close()
    ReleaseComObject(db1)

    With frmPopup
        .Show()
        .imgProgressBar.Width = 0
        .imgProgressBar.Visible = True
        iIncrements = 0
        .labMessage.Text = "Importing Rookies"
        System.Windows.Forms.Application.DoEvents()
    End With

    RookieList = Nothing
    RookieList = New clsRookieList

    Call ImportDDSCBRookieData()

    If League.GameDate = 364 Then
        If League.UseForeign = True Then
            For iCount = 1 To 20
                Call CreateIntlRookie()
            Next
        End If
    End If

    frmPopup.Close()

    If League.GameDate = 133 Then
        For iTeam = 1 To League.NumTeams
            If TeamList.Item(iTeam).GMID = 0 OrElse Not NonPlayerList.Item(TeamList.Item(iTeam).GMID).IsHuman Then
                oRoster.Initialize(iTeam, False)
            End If
        Next iTeam

        Call SeasonPreview()
        Call StartNewSeason()
        Call AdvanceDate(1)

        If UserLoaded > 0 Then
            Call frmOffice.CheckEmail()
        Else
            Call frmCommishOffice.CheckEmail()
        End If
    End If

End Sub
''' <summary>
''' Builds one random rookie for position iPos (1 to 5) and class year iYear, where year 0 gets no
''' college. The rookie is added to RookieList only if a credit-based roll keeps it. Each call opens
''' and closes default.dat on its own and advances the progress bar whether or not the rookie is
''' kept.
''' </summary>
Public Sub CreateRookie(ByVal iPos As Short, ByVal iYear As Short)

    Dim bUseCol As Boolean
    Dim iVal As Short
    Dim iTier As Short
    Dim iCollege As Integer
    Dim sResult As String
    Dim r As clsRookie
    Dim db1 As DAO.Database
    Dim rs1 As DAO.Recordset

    r = New clsRookie

    r = New clsRookie

    ' The setup database is opened with the exclusive and read-only flags, and it stays open only
    ' until the college is chosen.
    db1 = modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)

    'Get name
    rs1 = db1.OpenRecordset("USFirstName")
    ' Name picks draw an Id from 1 to the table's record count, so the Ids must run contiguously
    ' from 1. For example, 500 first names give Int(500 * Rnd()) + 1, which is 1 to 500.
    iCollege = rs1.RecordCount
    rs1.Close()
    ReleaseComObject(rs1)
    iVal = Int(iCollege * Rnd()) + 1
    rs1 = db1.OpenRecordset("SELECT FirstName FROM USFirstName WHERE Id = " & iVal)
    r.SetFirstName(rs1.Fields("FirstName").Value)
    rs1.Close()
    ReleaseComObject(rs1)
    rs1 = db1.OpenRecordset("USLastName")
    iCollege = rs1.RecordCount
    rs1.Close()
    ReleaseComObject(rs1)
    iVal = Int(iCollege * Rnd()) + 1
    rs1 = db1.OpenRecordset("SELECT LastName FROM USLastName WHERE Id = " & iVal)
    r.SetLastName(rs1.Fields("LastName").Value)
    rs1.Close()
    ReleaseComObject(rs1)

    'use black/white player photos
    If Rand(1, 100) > 20 Then
        ' A Rand(1, 100) roll above 20 draws the photo number from 1 to BlackEnd. Otherwise it
        ' draws from 500 to WhiteEnd + 499, so that set starts at 500. A zero end count falls back
        ' to default.jpg.
        If modGlobal.BlackEnd > 0 Then
            r.SetPhoto(Format(Rand(1, modGlobal.BlackEnd), "000") & ".jpg")
        Else
            r.SetPhoto("default.jpg")
        End If
    Else
        If modGlobal.WhiteEnd > 0 Then
            r.SetPhoto(Format(Rand(500, modGlobal.WhiteEnd + 499), "000") & ".jpg")
        Else
            r.SetPhoto("default.jpg")
        End If
    End If

    'Set phy attr
    r.Position = iPos
    ' Position 1 uses a 1 to 100 tier. Tier 1 (1%) gives 65 to 68 inches, tiers 95 to 100 (6%)
    ' give 76 to 78, and the rest give 71 to 76, each tier with its own weight band.
    If iPos = 1 Then
        iTier = Int(100 * Rnd()) + 1
        If iTier = 1 Then
            r.Height = Int(4 * Rnd()) + 65
            ' The display height splits inches into feet and remainder. For example, 77 gives
            ' Int(77/12) = 6 and 77 - 72 = 5, so "6-5".
            r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
            r.Weight = Int(20 * Rnd()) + 145
        ElseIf iTier >= 95 Then
            r.Height = Int(3 * Rnd()) + 76
            r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
            r.Weight = Int(40 * Rnd()) + 175
        Else
            r.Height = Int(6 * Rnd()) + 71
            r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
            r.Weight = Int(40 * Rnd()) + 155
        End If
    ElseIf iPos = 2 Then
        r.Height = Int(7 * Rnd()) + 74
        r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
        r.Weight = Int(40 * Rnd()) + 185
    ElseIf iPos = 3 Then
        r.Height = Int(6 * Rnd()) + 77
        r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
        r.Weight = Int(40 * Rnd()) + 195
    ElseIf iPos = 4 Then
        r.Height = Int(4 * Rnd()) + 80
        r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
        r.Weight = Int(40 * Rnd()) + 215
    ElseIf iPos = 5 Then
        ' Position 5 rolls 1 to 10. A 1 or 2 (20%) gives 81 to 89 inches and 265 to 304 lb; any
        ' other roll gives 81 to 83 inches and 245 to 284 lb.
        iTier = Int(10 * Rnd()) + 1
        If iTier <= 2 Then
            r.Height = Int(9 * Rnd()) + 81
            r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
            r.Weight = Int(40 * Rnd()) + 265
        Else
            r.Height = Int(3 * Rnd()) + 81
            r.SetDisplayHeight(Int(r.Height / 12) & "-" & (r.Height - Int(r.Height / 12) * 12))
            r.Weight = Int(40 * Rnd()) + 245
        End If
    End If
    r.Rank = 0
    r.LastRank = 0
    r.Credits = 0
    r.Country = 1

    If iYear = 0 Then
        r.SetCollege("none")
    Else
        bUseCol = False
        ' The college roll runs from 1 to 100. A roll of 1 to 17 needs prestige 80 or more, 18 to
        ' 88 needs 45 or more, and 89 to 100 needs prestige below 50. Each loop redraws a random
        ' college Id from 1 to 335 until one passes, so it ends only if that Id range holds a
        ' school meeting the test.
        iVal = Int(100 * Rnd()) + 1
        If iVal <= 88 Then
            Do Until bUseCol = True
                iCollege = Int(335 * Rnd()) + 1
                rs1 = db1.OpenRecordset("SELECT SchoolName, Prestige FROM Colleges WHERE Id = " & iCollege)
                If iVal <= 17 Then
                    If rs1.Fields("Prestige").Value >= 80 Then
                        bUseCol = True
                        r.SetCollege(rs1.Fields("SchoolName").Value)
                    End If
                Else
                    If rs1.Fields("Prestige").Value >= 45 Then
                        bUseCol = True
                        r.SetCollege(rs1.Fields("SchoolName").Value)
                    End If
                End If
                rs1.Close()
                ReleaseComObject(rs1)
            Loop
        Else
            Do Until bUseCol = True
                iCollege = Int(335 * Rnd()) + 1
                rs1 = db1.OpenRecordset("SELECT SchoolName, Prestige FROM Colleges WHERE Id = " & iCollege)
                If rs1.Fields("Prestige").Value < 50 Then
                    bUseCol = True
                    r.SetCollege(rs1.Fields("SchoolName").Value)
                End If
                rs1.Close()
                ReleaseComObject(rs1)
            Loop
        End If
    End If

    db1.Close()
    ReleaseComObject(db1)

    ' PlayerGenerator runs first with the class year, then the position generator, then
    ' RookieRatings. DevelopPlayer is then applied once per year of Experience, so a rookie with
    ' Experience 3 is developed three times.
    sResult = PlayerGenerator(iYear, r, -1)
    If iPos = 1 Then
        PGGenerator(r)
    ElseIf iPos = 2 Then
        SGGenerator(r)
    ElseIf iPos = 3 Then
        SFGenerator(r)
    ElseIf iPos = 4 Then
        PFGenerator(r)
    Else
        CGenerator(r)
    End If
    Call RookieRatings(r)

    If r.Experience > 0 Then
        For iVal = 1 To r.Experience
            Call DevelopPlayer(r)
        Next
    End If

    ' Experience 4 is always kept. Experience 1 to 3 and Experience 0 each use credit bands with a
    ' 1 to 100 roll, and the bands for Experience 0 are stricter. For example, 1300 credits keeps
    ' an Experience 0 rookie only on a roll of 50 or less, but an Experience 2 rookie on 75 or
    ' less. Any other Experience value is never kept.
    bUseCol = False
    iTier = Int(Rnd() * 100) + 1
    If r.Experience = 4 Then
        bUseCol = True
    ElseIf r.Experience >= 1 Then
        If r.Credits >= 1950 Then
            bUseCol = True
        ElseIf r.Credits >= 1600 Then
            If iTier <= 95 Then bUseCol = True
        ElseIf r.Credits >= 1250 Then
            If iTier <= 75 Then bUseCol = True
        ElseIf r.Credits >= 930 Then
            If iTier <= 50 Then bUseCol = True
        Else
            If iTier <= 15 Then bUseCol = True
        End If
    ElseIf r.Experience = 0 Then
        If r.Credits >= 1950 Then
            If iTier <= 90 Then bUseCol = True
        ElseIf r.Credits >= 1600 Then
            If iTier <= 75 Then bUseCol = True
        ElseIf r.Credits >= 1250 Then
            If iTier <= 50 Then bUseCol = True
        ElseIf r.Credits >= 930 Then
            If iTier <= 10 Then bUseCol = True
        Else
            If iTier <= 5 Then bUseCol = True
        End If
    End If
    If bUseCol = True Then
        ' RookieID is the list count plus one, so IDs count up from 1 as rookies are added to the
        ' newly created list.
        r.RookieID = RookieList.Count + 1
        RookieList.Add(r)
    End If

    ' Progress counts every call, kept or not, so iIncrements follows the per-call total set in
    ' Initialize.
    iIncrements = iIncrements + 1
    frmPopup.MoveBar()

End Sub
End Class
