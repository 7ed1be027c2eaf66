' Reads each row of the Rookies table in DDSCBPool.rkf from the league's DDSCB folder, builds one
' clsRookie per row and appends it to RookieList, stepping the popup progress bar once per rookie.
' Most columns pass through CShort; rank, last rank and credits start at zero, country at 1, and
' college year is capped at 4. Each skill rating fills slot 1 from its plain column and slot 2
' from its _POT column, while each preference column fills both slots. The database is closed and
' released in a Finally block, so a failed row read still frees it.
Partial Public Class CRookieGen

    Private Sub ImportDDSCBRookieData()
        Dim rkfDB As DAO.Database
        Dim oRookie As New clsRookie

        ' DAO OpenDatabase takes (name, options, read-only), so the file is opened exclusively and
        ' read-only. The call sits before Try, so if the open fails the Finally block does not run
        ' and there is nothing to close.
        rkfDB = DAODBEngine_definst.OpenDatabase(League.GetDDSCBPath() & "DDSCBPool.rkf", True, True)
        Try
        Dim rs As DAO.Recordset = rkfDB.OpenRecordset("SELECT * FROM Rookies")
        Do While Not rs.EOF
            ' RookieList stores the object reference, so each row needs its own instance; reusing
            ' one would make every entry the same rookie.
            oRookie = New clsRookie
            With oRookie
                .SetFirstName(rs.Fields("FirstName").Value)
                .SetLastName(rs.Fields("LastName").Value)
                .SetPhoto(rs.Fields("Photo").Value)
                .Position = rs.Fields("Position").Value
                ' CShort raises on DBNull or a value outside -32768..32767, which ends the import
                ' early and leaves the rookies already added in RookieList.
                .Height = CShort(rs.Fields("Height").Value)
                .SetDisplayHeight(rs.Fields("DisplayHeight").Value)
                .Weight = CShort(rs.Fields("Weight").Value)
                .Rank = 0
                .LastRank = 0
                .Credits = 0
                .Country = 1 'default to United States
                .SetCollege(rs.Fields("College").Value)
                .Experience = CShort(rs.Fields("CollegeYear").Value)
                ' The cap only lowers values: a CollegeYear of 5 becomes 4, while 0 through 4 are
                ' kept as read.
                If .Experience > 4 Then .Experience = 4
                .Age = CShort(rs.Fields("Age").Value)
                .Consistency = CShort(rs.Fields("Consistency").Value)
                .Greed = CShort(rs.Fields("Greed").Value)
                .Loyalty = CShort(rs.Fields("Loyalty").Value)
                .PlayForWinner = CShort(rs.Fields("PlayForWinner").Value)
                .Personality = CShort(rs.Fields("Personality").Value)
                .Durability = CShort(rs.Fields("Durability").Value)
                .WorkEthic = CShort(rs.Fields("WorkEthic").Value)
                .Popularity = CShort(rs.Fields("Popularity").Value)
                .PlayingTime = CShort(rs.Fields("PlayingTime").Value)

                ' The same value goes to slots 1 and 2, so both preference slots start equal.
                .SetPrefDunk(CShort(rs.Fields("Dunk").Value), 1)
                .SetPrefDunk(CShort(rs.Fields("Dunk").Value), 2)
                .SetPrefDrive(CShort(rs.Fields("Drive").Value), 1)
                .SetPrefDrive(CShort(rs.Fields("Drive").Value), 2)
                .SetPrefPost(CShort(rs.Fields("Post").Value), 1)
                .SetPrefPost(CShort(rs.Fields("Post").Value), 2)
                .SetPrefJumper(CShort(rs.Fields("Jumper").Value), 1)
                .SetPrefJumper(CShort(rs.Fields("Jumper").Value), 2)
                .SetPrefPerim(CShort(rs.Fields("Three").Value), 1)
                .SetPrefPerim(CShort(rs.Fields("Three").Value), 2)

                .SetFGD(CShort(rs.Fields("FGD").Value), 1)
                .SetFGI(CShort(rs.Fields("FGI").Value), 1)
                .SetFGJ(CShort(rs.Fields("FGJ").Value), 1)
                .SetFT(CShort(rs.Fields("FT").Value), 1)
                .SetFG3(CShort(rs.Fields("FG3").Value), 1)
                .SetScoring(CShort(rs.Fields("Scoring").Value), 1)
                .SetPassing(CShort(rs.Fields("Passing").Value), 1)
                .SetHandling(CShort(rs.Fields("Handling").Value), 1)
                .SetOReb(CShort(rs.Fields("OReb").Value), 1)
                .SetDReb(CShort(rs.Fields("DReb").Value), 1)
                .SetBlock(CShort(rs.Fields("Block").Value), 1)
                .SetSteal(CShort(rs.Fields("Steal").Value), 1)
                .SetDrawFoul(CShort(rs.Fields("DrawFoul").Value), 1)
                .SetDefender(CShort(rs.Fields("Defender").Value), 1)
                .SetDiscipline(CShort(rs.Fields("Discipline").Value), 1)
                .SetBballIQ(CShort(rs.Fields("BBallIQ").Value), 1)

                .SetFGD(CShort(rs.Fields("FGD_POT").Value), 2)
                .SetFGI(CShort(rs.Fields("FGI_POT").Value), 2)
                .SetFGJ(CShort(rs.Fields("FGJ_POT").Value), 2)
                .SetFT(CShort(rs.Fields("FT_POT").Value), 2)
                .SetFG3(CShort(rs.Fields("FG3_POT").Value), 2)
                .SetScoring(CShort(rs.Fields("Scoring_POT").Value), 2)
                .SetPassing(CShort(rs.Fields("Passing_POT").Value), 2)
                .SetHandling(CShort(rs.Fields("Handling_POT").Value), 2)
                .SetOReb(CShort(rs.Fields("OReb_POT").Value), 2)
                .SetDReb(CShort(rs.Fields("DReb_POT").Value), 2)
                .SetBlock(CShort(rs.Fields("Block_POT").Value), 2)
                .SetSteal(CShort(rs.Fields("Steal_POT").Value), 2)
                .SetDrawFoul(CShort(rs.Fields("DrawFoul_POT").Value), 2)
                .SetDefender(CShort(rs.Fields("Defender_POT").Value), 2)
                .SetDiscipline(CShort(rs.Fields("Discipline_POT").Value), 2)
                .SetBballIQ(CShort(rs.Fields("BBallIQ_POT").Value), 2)

                ' Only MPG is tested for DBNull. When it is null, all seven per-game figures are
                ' set to zero. When it has a value, the other six are copied as stored, without
                ' CShort.
                If IsDBNull(rs.Fields("MPG").Value) Then
                    .MPG = 0
                    .PPG = 0
                    .APG = 0
                    .RPG = 0
                    .BPG = 0
                    .SPG = 0
                    .TOPG = 0
                Else
                    .MPG = rs.Fields("MPG").Value
                    .PPG = rs.Fields("PPG").Value
                    .APG = rs.Fields("APG").Value
                    .RPG = rs.Fields("RPG").Value
                    .BPG = rs.Fields("BPG").Value
                    .SPG = rs.Fields("SPG").Value
                    .TOPG = rs.Fields("TOPG").Value
                End If
                ' These shooting figures are never read from the table and always start at zero.
                .FPG = 0
                .FGAPG = 0
                .FGPercent = 0
                .FTPercent = 0
                .FG3Percent = 0
                .FG3APG = 0

                ' With 3 rookies already listed, this one gets ID 4. The ID must be set before
                ' Add, because clsRookieList.Add uses its string form as the collection key.
                .RookieID = CShort(RookieList.Count() + 1)
                RookieList.Add(oRookie)
                ' Advances once per imported rookie, in step with the MoveBar call below.
                iIncrements = iIncrements + 1
                My.Forms.frmPopup.MoveBar()
            End With
            ' An empty table is at EOF at once, so the loop body never runs and RookieList is left
            ' unchanged.
            rs.MoveNext()
        Loop
        Finally
        ' Closing and then releasing the COM object frees the file handle whether the loop
        ' finished or threw.
        rkfDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rkfDB)
        End Try
    End Sub

End Class
