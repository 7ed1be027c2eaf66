' Builds one random foreign draft prospect per call and adds it to RookieList only if it passes a
' chance roll based on its credits. The two routines are the same except for the country IDs they
' accept: CreateIntlRookie takes 21–24 and CreateEuroRookie takes 2–20. Each opens the setup
' database, picks a country flagged GenDraftPlayers, and draws a first and last name tagged with
' that country. It then sets photo, position, body size and age, and closes the database. Next the
' rookie goes through PlayerGenerator, a position generator, RookieRatings and DevelopPlayer.
' Every call bumps iIncrements and the progress bar, whether the rookie is kept or not.
Imports System.Runtime.InteropServices

Partial Public Class CRookieGen
    ''' <summary>
    ''' Creates a prospect from a country with ID 21–24, using the shared CRookieGen state
    ''' (CountryList, RookieList, the photo range ends and iIncrements).
    ''' </summary>
    Public Sub CreateIntlRookie()
        Dim lLoop As Short
        Dim bLoop As Boolean
        Dim lCountryID As Short
        Dim sTemp As String
        Dim sSpecial As String
        Dim tempRookie As clsRookie
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim iFirstMax As Integer
        Dim iLastMax As Integer
        Dim lPos As Short
        Dim lEducation As Short
        Dim lHeight As Short
        Dim bAble As Boolean
        Dim lRand As Short

        tempRookie = New clsRookie
        tempRookie = New clsRookie

        ' DAO OpenDatabase with Options True and ReadOnly True opens the setup file exclusively
        ' and read-only; every recordset below comes from this handle.
        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
        ' sSpecial receives the chosen country's name, which then filters names, picks the photo
        ' range and becomes the college.
        sSpecial = ""

        'get a random country that generates draft players
        bLoop = False
        While bLoop = False
            ' Random ID from 1 to CountryList.Count, redrawn until it falls in 21–24 and that
            ' row's GenDraftPlayers is true; the loop only ends if CountryList.Count is at least
            ' 21 and one of those rows is flagged.
            lCountryID = Int(Rnd() * CountryList.Count) + 1

            If lCountryID >= 21 And lCountryID <= 24 Then
                rs = db.OpenRecordset("SELECT * FROM Countries WHERE Id = " & lCountryID)
                bLoop = rs.Fields("GenDraftPlayers").Value
                If bLoop Then sSpecial = rs.Fields("Country").Value
                rs.Close()
                ' Each recordset is closed and its COM reference released before the next one is
                ' opened inside the loop.
                Marshal.ReleaseComObject(rs)
            End If
        End While

        With tempRookie
            'first name
            bLoop = False
            While bLoop = False
                ' The table's RecordCount is the upper bound for the random Id, so Ids are
                ' expected to run 1..RecordCount; with 500 names, Int(500 * Rnd()) + 1 gives 1 to
                ' 500.
                rs = db.OpenRecordset("NonUSFirstName")
                iFirstMax = rs.RecordCount
                rs.Close()
                Marshal.ReleaseComObject(rs)

                lLoop = Int(iFirstMax * Rnd()) + 1
                rs = db.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & lLoop)

                ' Names from other countries are rejected and a new Id is drawn, so the loop runs
                ' until a name tagged exactly sSpecial turns up; a country with no names never
                ' leaves it.
                If rs.Fields("Country").Value = sSpecial Then
                    .SetFirstName(rs.Fields("FirstName").Value)
                    bLoop = True
                End If
                rs.Close()
                Marshal.ReleaseComObject(rs)
            End While


            bLoop = False
            While bLoop = False
                rs = db.OpenRecordset("NonUSLastName")
                iLastMax = rs.RecordCount
                rs.Close()
                Marshal.ReleaseComObject(rs)

                lLoop = Int(iLastMax * Rnd()) + 1
                rs = db.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & lLoop)

                ' Same draw-and-reject scheme as the first name, against the last-name table.
                If rs.Fields("Country").Value = sSpecial Then
                    .SetLastName(rs.Fields("LastName").Value)
                    bLoop = True
                End If
                rs.Close()
                Marshal.ReleaseComObject(rs)
            End While

            ' Each group of countries uses its own block of photo numbers: 1..BlackEnd,
            ' 900..899+AsianEnd or 500..499+WhiteEnd. Format pads to three digits, so 7 becomes
            ' 007.jpg, and an end value of zero falls back to default.jpg.
            If sSpecial = "Nigeria" Or sSpecial = "Argentina" Or sSpecial = "Brazil" Then
                If BlackEnd > 0 Then
                    .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg")
                Else
                    .SetPhoto("default.jpg")
                End If
            ElseIf sSpecial = "China" Then
                If AsianEnd > 0 Then
                    .SetPhoto(Format(Rand(900, 899 + AsianEnd), "000") & ".jpg")
                Else
                    .SetPhoto("default.jpg")
                End If
            Else
                If WhiteEnd > 0 Then
                    .SetPhoto(Format(Rand(500, 499 + WhiteEnd), "000") & ".jpg")
                Else
                    .SetPhoto("default.jpg")
                End If
            End If


            ' Position 1 to 5, each equally likely; the codes match the generator calls below (1
            ' point guard through 5 center).
            lPos = Int(Rnd() * 5) + 1
            .Position = lPos

            If lPos = 1 Then
                ' Point guards roll 1–100: a 1 (1%) gives 65–68 inches and 145–164 lb, 95–100 (6%)
                ' gives 76–78 inches, and the rest give 71–76 inches.
                lHeight = Int(100 * Rnd()) + 1
                If lHeight = 1 Then
                    .Height = Int(4 * Rnd()) + 65
                    ' Feet-inches text: for 74 inches, Int(74 / 12) = 6 and 74 - 72 = 2, giving
                    ' "6-2".
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(20 * Rnd()) + 145
                ElseIf lHeight >= 95 Then
                    .Height = Int(3 * Rnd()) + 76
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 175
                Else
                    .Height = Int(6 * Rnd()) + 71
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 155
                End If
            ElseIf lPos = 2 Then
                ' Shooting guards are 74–80 inches and 185–224 lb.
                .Height = Int(7 * Rnd()) + 74
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                .Weight = Int(40 * Rnd()) + 185
            ElseIf lPos = 3 Then
                ' Small forwards are 77–82 inches and 195–234 lb.
                .Height = Int(6 * Rnd()) + 77
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                .Weight = Int(40 * Rnd()) + 195
            ElseIf lPos = 4 Then
                ' Power forwards are 80–83 inches and 215–254 lb.
                .Height = Int(4 * Rnd()) + 80
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                .Weight = Int(40 * Rnd()) + 215
            ElseIf lPos = 5 Then
                ' Centers roll 1–10: 1 or 2 (20%) gives 81–89 inches and 265–304 lb, otherwise
                ' 81–83 inches and 245–284 lb.
                lHeight = Int(10 * Rnd()) + 1
                If lHeight <= 2 Then
                    .Height = Int(9 * Rnd()) + 81
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 265
                Else
                    .Height = Int(3 * Rnd()) + 81
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 245
                End If
            End If

            .Rank = 0
            .LastRank = 0
            .Credits = 0
            .Country = lCountryID
            ' Age is 18–22, so Experience is 0–4, and that sets how many DevelopPlayer passes run
            ' below.
            lEducation = Int(5 * Rnd()) + 18
            .Age = lEducation
            .Experience = tempRookie.Age - 18
            ' The country name is stored as the college.
            .SetCollege(sSpecial)
        End With

        ' The database is closed once all table reads are done, before the rating steps run.
        db.Close()
        Marshal.ReleaseComObject(db)

        ' Experience (Age - 18) is passed with -1 as the third argument.
        sTemp = PlayerGenerator(tempRookie.Age - 18, _
                                            tempRookie, -1)

        'choose position so we can create the player
        If lPos = 1 Then 'point guard
            PGGenerator(tempRookie)
        ElseIf lPos = 2 Then 'shooting guard
            SGGenerator(tempRookie)
        ElseIf lPos = 3 Then 'small forward
            SFGenerator(tempRookie)
        ElseIf lPos = 4 Then 'power forward
            PFGenerator(tempRookie)
        Else 'center
            CGenerator(tempRookie)
        End If

        'calc gh and qpoints
        RookieRatings(tempRookie)

        'develop the player once for each year of experience
        If tempRookie.Experience > 0 Then
            For lLoop = 1 To tempRookie.Experience
                ' One development pass per year of experience; an 18-year-old gets none.
                DevelopPlayer(tempRookie)
            Next lLoop
        End If


        bAble = False
        ' lRand is 1–100 and is compared with the keep percentage for the rookie's credit band.
        lRand = Int(Rnd() * 100) + 1

        ' Credits as left by the generation steps decide the keep chance: 1950+ always, 1600–1949
        ' 75%, 1250–1599 35%, 930–1249 10%, below that 2%. For example, Credits 1300 with lRand 40
        ' is dropped because 40 > 35.
        If tempRookie.Credits >= 1950 Then
            bAble = True
        ElseIf tempRookie.Credits >= 1600 Then
            If lRand <= 75 Then bAble = True
        ElseIf tempRookie.Credits >= 1250 Then
            If lRand <= 35 Then bAble = True
        ElseIf tempRookie.Credits >= 930 Then
            If lRand <= 10 Then bAble = True
        Else
            If lRand <= 2 Then bAble = True
        End If

        If bAble Then
            ' The ID is the list size plus one, so IDs stay sequential while the list only grows
            ' by appending.
            tempRookie.RookieID = RookieList.Count + 1
            RookieList.Add(tempRookie)
        End If

        ' Counted for every attempt, kept or dropped, so progress tracks calls rather than list
        ' size.
        iIncrements = iIncrements + 1

        frmPopup.MoveBar()

    End Sub

    ''' <summary>
    ''' Same generation, sizing, rating and keep rules as CreateIntlRookie; only the accepted
    ''' country IDs differ.
    ''' </summary>
    Public Sub CreateEuroRookie()
        Dim lLoop As Short
        Dim bLoop As Boolean
        Dim lCountryID As Short
        Dim sTemp As String
        Dim sSpecial As String
        Dim tempRookie As clsRookie
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim iFirstMax As Integer
        Dim iLastMax As Integer
        Dim lPos As Short
        Dim lEducation As Short
        Dim lHeight As Short
        Dim bAble As Boolean
        Dim lRand As Short

        tempRookie = New clsRookie
        tempRookie = New clsRookie

        db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\setup\default.dat", True, True)
        sSpecial = ""

        'get a random country that generates draft players
        bLoop = False
        While bLoop = False
            lCountryID = Int(Rnd() * CountryList.Count) + 1

            ' Accepts IDs 2–20 only, excluding 1 and the 21–24 block used by CreateIntlRookie; it
            ' never ends unless one of these rows has GenDraftPlayers set.
            If lCountryID > 1 And lCountryID < 21 Then
                rs = db.OpenRecordset("SELECT * FROM Countries WHERE Id = " & lCountryID)
                bLoop = rs.Fields("GenDraftPlayers").Value
                If bLoop Then sSpecial = rs.Fields("Country").Value
                rs.Close()
                Marshal.ReleaseComObject(rs)
            End If
        End While

        With tempRookie
            'first name
            bLoop = False
            While bLoop = False
                rs = db.OpenRecordset("NonUSFirstName")
                iFirstMax = rs.RecordCount
                rs.Close()
                Marshal.ReleaseComObject(rs)

                lLoop = Int(iFirstMax * Rnd()) + 1
                rs = db.OpenRecordset("SELECT FirstName, Country FROM NonUSFirstName WHERE Id = " & lLoop)

                ' A name is taken only when its Country equals the chosen country's name;
                ' otherwise another Id is drawn.
                If rs.Fields("Country").Value = sSpecial Then
                    .SetFirstName(rs.Fields("FirstName").Value)
                    bLoop = True
                End If
                rs.Close()
                Marshal.ReleaseComObject(rs)
            End While


            bLoop = False
            While bLoop = False
                rs = db.OpenRecordset("NonUSLastName")
                iLastMax = rs.RecordCount
                rs.Close()
                Marshal.ReleaseComObject(rs)

                lLoop = Int(iLastMax * Rnd()) + 1
                rs = db.OpenRecordset("SELECT LastName, Country FROM NonUSLastName WHERE Id = " & lLoop)

                If rs.Fields("Country").Value = sSpecial Then
                    .SetLastName(rs.Fields("LastName").Value)
                    bLoop = True
                End If
                rs.Close()
                Marshal.ReleaseComObject(rs)
            End While

            ' Photo block chosen by country name, as in CreateIntlRookie.
            If sSpecial = "Nigeria" Or sSpecial = "Argentina" Or sSpecial = "Brazil" Then
                If BlackEnd > 0 Then
                    .SetPhoto(Format(Rand(1, BlackEnd), "000") & ".jpg")
                Else
                    .SetPhoto("default.jpg")
                End If
            ElseIf sSpecial = "China" Then
                If AsianEnd > 0 Then
                    .SetPhoto(Format(Rand(900, 899 + AsianEnd), "000") & ".jpg")
                Else
                    .SetPhoto("default.jpg")
                End If
            Else
                If WhiteEnd > 0 Then
                    .SetPhoto(Format(Rand(500, 499 + WhiteEnd), "000") & ".jpg")
                Else
                    .SetPhoto("default.jpg")
                End If
            End If

            lPos = Int(Rnd() * 5) + 1
            .Position = lPos

            If lPos = 1 Then
                lHeight = Int(100 * Rnd()) + 1
                If lHeight = 1 Then
                    .Height = Int(4 * Rnd()) + 65
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(20 * Rnd()) + 145
                ElseIf lHeight >= 95 Then
                    .Height = Int(3 * Rnd()) + 76
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 175
                Else
                    .Height = Int(6 * Rnd()) + 71
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 155
                End If
            ElseIf lPos = 2 Then
                .Height = Int(7 * Rnd()) + 74
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                .Weight = Int(40 * Rnd()) + 185
            ElseIf lPos = 3 Then
                .Height = Int(6 * Rnd()) + 77
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                .Weight = Int(40 * Rnd()) + 195
            ElseIf lPos = 4 Then
                .Height = Int(4 * Rnd()) + 80
                .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                .Weight = Int(40 * Rnd()) + 215
            ElseIf lPos = 5 Then
                lHeight = Int(10 * Rnd()) + 1
                If lHeight <= 2 Then
                    .Height = Int(9 * Rnd()) + 81
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 265
                Else
                    .Height = Int(3 * Rnd()) + 81
                    .SetDisplayHeight(Int(.Height / 12) & "-" & .Height - Int(.Height / 12) * 12)
                    .Weight = Int(40 * Rnd()) + 245
                End If
            End If

            .Rank = 0
            .LastRank = 0
            .Credits = 0
            .Country = lCountryID
            ' Age 18–22, giving 0–4 development passes below.
            lEducation = Int(5 * Rnd()) + 18
            .Age = lEducation
            .Experience = tempRookie.Age - 18
            .SetCollege(sSpecial)
        End With

        db.Close()
        Marshal.ReleaseComObject(db)

        sTemp = PlayerGenerator(tempRookie.Age - 18, _
                                            tempRookie, -1)

        'choose position so we can create the player
        If lPos = 1 Then 'point guard
            PGGenerator(tempRookie)
        ElseIf lPos = 2 Then 'shooting guard
            SGGenerator(tempRookie)
        ElseIf lPos = 3 Then 'small forward
            SFGenerator(tempRookie)
        ElseIf lPos = 4 Then 'power forward
            PFGenerator(tempRookie)
        Else 'center
            CGenerator(tempRookie)
        End If

        'calc gh and qpoints
        RookieRatings(tempRookie)

        'develop the player once for each year of experience
        If tempRookie.Experience > 0 Then
            For lLoop = 1 To tempRookie.Experience
                DevelopPlayer(tempRookie)
            Next lLoop
        End If


        bAble = False
        lRand = Int(Rnd() * 100) + 1

        ' Same credit bands and percentages as the international routine.
        If tempRookie.Credits >= 1950 Then
            bAble = True
        ElseIf tempRookie.Credits >= 1600 Then
            If lRand <= 75 Then bAble = True
        ElseIf tempRookie.Credits >= 1250 Then
            If lRand <= 35 Then bAble = True
        ElseIf tempRookie.Credits >= 930 Then
            If lRand <= 10 Then bAble = True
        Else
            If lRand <= 2 Then bAble = True
        End If

        If bAble Then
            tempRookie.RookieID = RookieList.Count + 1
            RookieList.Add(tempRookie)
        End If

        ' Progress advances whether or not the rookie was added.
        iIncrements = iIncrements + 1

        frmPopup.MoveBar()

    End Sub


End Class
