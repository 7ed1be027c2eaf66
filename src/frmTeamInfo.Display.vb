' Fills the team information form from the loaded team in TeamList and writes edits to its name,
' colours, city and arena back into that team object. It also pages through the team's awards and
' retired jerseys, which it reads from the working save database. DisplayTeamInfo copies the
' team's fields into labels, text boxes and pictures. The TextChanged, colour-box and edit-button
' handlers write changes straight back to TeamList.Item(League.TeamLoaded). Awards and retired
' jerseys share one row list, mEntryText, and one page start, fxw: ShowAwardTab or
' LoadRetiredJerseys fills the list and rebuilds its page combo, then DisplayAwards or
' DisplayJerseys draws five rows from fxw onward. Loading either list replaces the other's rows,
' so each display method must follow its own load.
Option Strict Off
Option Explicit On
Partial Public Class frmTeamInfo
    Inherits System.Windows.Forms.Form

    'Jersey Variables
    Dim mNumJerseys As Short 'Number of retired jerseys for the team
    ''' <summary>
    ''' Starts at 1 because both loaders fill rows from index 1. It is also read and written through
    ''' mCurrentTrophy, so the award and jersey views move together.
    ''' </summary>
    Dim fxw As Short 'Index of the first award or retired jersey shown
    ''' <summary>
    ''' Rows start at index 1 and index 0 stays unused. An award load clears all 500 slots, while a
    ''' jersey load clears only slots 1 to 100.
    ''' </summary>
    Dim mEntryText(500) As String 'Text shown for each award or retired jersey
    ''' <summary>
    ''' Kept in step with mEntryText: slot n holds the number of the jersey described in
    ''' mEntryText(n).
    ''' </summary>
    Dim mJerseyNumbers(500) As Short 'Stores the jersey number for each retired jersey
    ''' <summary>
    ''' When True, LoadRetiredJerseys reloads the retired jerseys and butHeader_Click reloads an award tab even when it is
    ''' already selected.
    ''' </summary>
    Dim mForceReload As Boolean

    ''' <summary>
    ''' butHeader_Click compares against this to skip reloading the tab already shown, and
    ''' DisplayAwards uses it to pick the trophy picture.
    ''' </summary>
    Dim mAwardTab As Short 'Stores the index of the last award tab shown
    ''' <summary>
    ''' Row count from the last ShowAwardTab. It sizes the page combo and decides whether the Next
    ''' award button is enabled.
    ''' </summary>
    Dim mNumAwards As Short 'Number of awards won for the team
    Dim mState As Short
    Dim mLoading As Boolean
    ''' <summary>
    ''' Alias for fxw, so setting it moves the page start of both the award view and the jersey
    ''' view.
    ''' </summary>
    Private Property mCurrentTrophy As Short
        Get
            Return fxw
        End Get
        Set(ByVal value As Short)
            fxw = value
        End Set
    End Property
    Dim cmbTeamsItems As System.Collections.ArrayList = New System.Collections.ArrayList
    Dim cmbLeagueItems As System.Collections.ArrayList = New System.Collections.ArrayList

    ''' <summary>
    ''' Bound to cmbAwards through DataSource. Each item is a ValueDescriptionPair whose Value is
    ''' the first row of a page and whose Description is its range label.
    ''' </summary>
    Dim cmbAwardsItems As System.Collections.ArrayList = New System.Collections.ArrayList
    ''' <summary>
    ''' Same layout as cmbAwardsItems, bound to cmbJerseys.
    ''' </summary>
    Dim cmbJerseysItems As System.Collections.ArrayList = New System.Collections.ArrayList

    Dim labAffiliates() As Label 'Labels that list the affiliated teams
    ''' <summary>
    ''' Used at indexes 1 to 13, one per award tab. ShowAwardTab colours them, and butHeader_Click
    ''' finds the clicked one by Name.
    ''' </summary>
    Dim butHeader() As Button 'Buttons that form the award tabs
    ''' <summary>
    ''' Read at indexes 0 to 4, one per row of a five-row page, as are labAward and the three jersey
    ''' arrays.
    ''' </summary>
    Dim imgAward() As PictureBox 'Pictureboxes that hold the award pictures
    Dim labAward() As Label 'Labels that describe the displayed awards

    Dim imgJersey() As PictureBox 'Pictureboxes that display the jerseys
    Dim labJersey() As Label 'Labels that describe the retired jerseys
    Dim labJerseyNumber() As Label 'Labels that hold the jersey number

    'MAIN TEAM INFO ROUTINE
    '***********************************************
    Private Sub DisplayTeamInfo()
        Dim i As Short
        Dim num As Short
        Dim temp() As String
        ' Every handler below looks the team up through League.TeamLoaded in the same way, so they
        ' all act on this same team object.
        Dim cTeam As clsTeam = TeamList.Item(League.TeamLoaded)
        ' Logo - Display team logo
        If imgTeamLogo.Image IsNot Nothing Then imgTeamLogo.Image.Dispose()
        If fileExists(League.GetLogoPath & cTeam.GetLogoPath) Then
            imgTeamLogo.Image = Image.FromFile(League.GetLogoPath & cTeam.GetLogoPath)
        Else
            imgTeamLogo.Image = Nothing
        End If

        'Finds the first name
        temp = Split(cTeam.GetOwnerName, " ")
        ' As with the logo, a missing owner photo clears the picture instead of throwing.
        If imgOwner.Image IsNot Nothing Then imgOwner.Image.Dispose()
        If fileExists(League.GetOwnerPhotoPath & cTeam.GetOwnerPhoto) Then
            imgOwner.Image = Image.FromFile(League.GetOwnerPhotoPath & cTeam.GetOwnerPhoto)
        Else
            imgOwner.Image = Nothing
        End If
        labOwnerFirstName.Text = temp(0)
        labOwnerLastName.Text = temp(1)

        'Display owner info
        labYearsOwned.Text = cTeam.YearsOwned
        ' Ratings 1 to 5 map to Very Low through Very High. Any other value leaves the label's
        ' earlier text in place, for example the previous team's rating.
        If cTeam.OwnerSpend = 1 Then
            labOwnerSpend.Text = "Very Low"
        ElseIf cTeam.OwnerSpend = 2 Then
            labOwnerSpend.Text = "Low"
        ElseIf cTeam.OwnerSpend = 3 Then
            labOwnerSpend.Text = "Average"
        ElseIf cTeam.OwnerSpend = 4 Then
            labOwnerSpend.Text = "High"
        ElseIf cTeam.OwnerSpend = 5 Then
            labOwnerSpend.Text = "Very High"
        End If

        ' Same 1 to 5 scale and same handling of other values as owner spending.
        If cTeam.OwnerWin = 1 Then
            labOwnerWin.Text = "Very Low"
        ElseIf cTeam.OwnerWin = 2 Then
            labOwnerWin.Text = "Low"
        ElseIf cTeam.OwnerWin = 3 Then
            labOwnerWin.Text = "Average"
        ElseIf cTeam.OwnerWin = 4 Then
            labOwnerWin.Text = "High"
        ElseIf cTeam.OwnerWin = 5 Then
            labOwnerWin.Text = "Very High"
        End If

        If cTeam.OwnerPatience = 1 Then
            labOwnerPatience.Text = "Very Low"
        ElseIf cTeam.OwnerPatience = 2 Then
            labOwnerPatience.Text = "Low"
        ElseIf cTeam.OwnerPatience = 3 Then
            labOwnerPatience.Text = "Average"
        ElseIf cTeam.OwnerPatience = 4 Then
            labOwnerPatience.Text = "High"
        ElseIf cTeam.OwnerPatience = 5 Then
            labOwnerPatience.Text = "Very High"
        End If



        'Find the team's city and display the info
        If cTeam.CityID > 0 Then
            labCity.Text = CityList.Item(cTeam.CityID).GetCityName
            labPopulation.Text = Format(CityList.Item(cTeam.CityID).CityPop, "0,000")
            txtCity.Text = CityList.Item(cTeam.CityID).GetCityName
            txtPopulation.Text = CStr(CityList.Item(cTeam.CityID).CityPop)
        Else
            labCity.Text = cTeam.GetCityName
            labPopulation.Text = "N/A"
            txtCity.Text = cTeam.GetCityName
            txtPopulation.Text = "0"
        End If

        'Display fan support
        If cTeam.TeamFansPct <= 65 Then
            labFanSupport.Text = "Very Low"
        ElseIf cTeam.TeamFansPct <= 75 Then
            labFanSupport.Text = "Low"

        ElseIf cTeam.TeamFansPct <= 85 Then
            labFanSupport.Text = "Average"
        ElseIf cTeam.TeamFansPct <= 95 Then
            labFanSupport.Text = "High"
        ElseIf cTeam.TeamFansPct > 95 Then
            labFanSupport.Text = "Very High"
        End If

        'Display arena info
        labArenaName.Text = cTeam.GetArena
        ' The "0,000" format pads to four digits with a group separator, so 18500 shows 18,500 and
        ' 800 shows 0,800.
        labCapacity.Text = Format(cTeam.Capacity, "0,000")
        labNumSuites.Text = CStr(cTeam.ExecutiveSeats)
        labYearBuilt.Text = cTeam.YearBuilt

        ' The hidden edit boxes get the raw values so butEdit_Click can parse and save them back.
        txtArenaName.Text = cTeam.GetArena
        txtCapacity.Text = CStr(cTeam.Capacity)
        txtNumSuites.Text = CStr(cTeam.ExecutiveSeats)
        txtYearBuilt.Text = cTeam.YearBuilt


        'Display team names and pictures
        txtTeamName.Text = cTeam.GetTeamName
        ' Setting this and the team-name box raises the TextChanged handlers below, which write
        ' the same values straight back into the team.
        txtTeamAbbrev.Text = cTeam.GetTeamAbbrev
        txtLogo.Text = cTeam.GetLogoPath
        txtCourtPic.Text = cTeam.GetCourtPath

        'Display Record
        labWLRecord.Text = cTeam.TeamWins & "-" & cTeam.TeamLosses
        labPlayoffs.Text = cTeam.TeamPlayoffs
        labTitles.Text = cTeam.TeamChampionships

        'Display colors
        txtPrimaryColor.BackColor = ColorTranslator.FromOle(cTeam.PrimeColor)
        ' Team colours are stored as OLE colour integers. Each one is converted with
        ' ColorTranslator.FromOle for display and back with ToOle when edited.
        txtSecondaryColor.BackColor = ColorTranslator.FromOle(cTeam.SecondColor)
        txtHomeJ.BackColor = ColorTranslator.FromOle(cTeam.HomeNoColor)
        txtAwayJ.BackColor = ColorTranslator.FromOle(cTeam.AwayNoColor)
        txtAltJ.BackColor = ColorTranslator.FromOle(cTeam.AltNoColor)

        'Display affiliate
        For i = 0 To 4
            ' All five labels are cleared first so that a team with fewer affiliates shows no
            ' names left from the previous team.
            labAffiliates(i).Text = ""
        Next
        ' TeamIDs up to 32 show their single affiliate through AffilID. IDs 33 to 48 list every
        ' team whose AffilID points here, and higher IDs show none.
        If cTeam.TeamID <= 32 Then 'Find affiliate
            labAffiliates(0).Text = TeamList.Item(cTeam.AffilID).GetCityName & " " & TeamList.Item(cTeam.AffilID).GetTeamName
        ElseIf cTeam.TeamID <= 48 Then 'Find Minor League Teams
            ' Starts at -1 so the first matching team is written to labAffiliates(0).
            num = -1
            For i = 1 To League.NumTeams
                If TeamList.Item(i).AffilID = cTeam.TeamID Then
                    num = num + 1
                    ' At most five teams may name this team as affiliate, because a sixth would
                    ' index past labAffiliates(4).
                    labAffiliates(num).Text = TeamList.Item(i).GetCityName & " " & TeamList.Item(i).GetTeamName
                End If
            Next
        End If

        'Display jerseys
        If imgHomeJ.Image IsNot Nothing Then imgHomeJ.Image.Dispose()
        ' Each jersey picture follows the logo steps: dispose the old image, load the file if it
        ' is found, otherwise clear the picture.
        If fileExists(League.GetJerseyPath & cTeam.GetHomeJerseyPath) Then
            imgHomeJ.Image = Image.FromFile(League.GetJerseyPath & cTeam.GetHomeJerseyPath)
        Else
            imgHomeJ.Image = Nothing
        End If

        If imgAwayJ.Image IsNot Nothing Then imgAwayJ.Image.Dispose()
        If fileExists(League.GetJerseyPath & cTeam.GetAwayJerseyPath) Then
            imgAwayJ.Image = Image.FromFile(League.GetJerseyPath & cTeam.GetAwayJerseyPath)
        Else
            imgAwayJ.Image = Nothing
        End If

        If imgAltJ.Image IsNot Nothing Then imgAltJ.Image.Dispose()
        If fileExists(League.GetJerseyPath & cTeam.GetAltJerseyPath) Then
            imgAltJ.Image = Image.FromFile(League.GetJerseyPath & cTeam.GetAltJerseyPath)
        Else
            imgAltJ.Image = Nothing
        End If

        cTeam = Nothing
    End Sub

    'TEXT EVENTS
    '***********************************************
    Private Sub txtTeamAbbrev_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeamAbbrev.TextChanged
        ' Runs on every change, including each keystroke and the text set by DisplayTeamInfo, so
        ' the team always holds the box's current abbreviation.
        TeamList.Item(League.TeamLoaded).SetTeamAbbrev(txtTeamAbbrev.Text)
    End Sub

    Private Sub txtTeamName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTeamName.TextChanged
        TeamList.Item(League.TeamLoaded).SetTeamName(txtTeamName.Text)
    End Sub

    Private Sub txtHomeJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHomeJ.Click
        ' The dialog opens on the stored colour. Only OK updates both the box and the team, so
        ' Cancel leaves both unchanged. The four colour handlers below repeat these steps for
        ' their own colour.
        With ColorDialog1
            .Color = ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).HomeNoColor)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtHomeJ.BackColor = .Color
                TeamList.Item(League.TeamLoaded).HomeNoColor = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    Private Sub txtAwayJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAwayJ.Click
        With ColorDialog1
            .Color = ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AwayNoColor)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtAwayJ.BackColor = .Color
                TeamList.Item(League.TeamLoaded).AwayNoColor = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    Private Sub txtAltJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAltJ.Click
        With ColorDialog1
            .Color = ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).AltNoColor)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtAltJ.BackColor = .Color
                TeamList.Item(League.TeamLoaded).AltNoColor = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    Private Sub txtPrimaryColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrimaryColor.Click
        With ColorDialog1
            .Color = ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).PrimeColor)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtPrimaryColor.BackColor = .Color
                TeamList.Item(League.TeamLoaded).PrimeColor = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    Private Sub txtSecondaryColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSecondaryColor.Click
        With ColorDialog1
            .Color = ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).SecondColor)
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                txtSecondaryColor.BackColor = .Color
                TeamList.Item(League.TeamLoaded).SecondColor = ColorTranslator.ToOle(.Color)
            End If
        End With
    End Sub

    'AWARD ROUTINES
    '********************************************************

    'Event that resets the controls to clicked award screen
    Private Sub butHeader_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim num As Short

        ' The beep plays on every tab click, even when the tab is already shown and nothing
        ' reloads.
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")

        Dim butIndex As Short
        ' The tab is matched by Name, so each award button needs a unique name. If none matches,
        ' butIndex stays 0 and ShowAwardTab gets a tab number outside 1 to 13.
        For num = 1 To 13 'Find index of button pressed
            If butHeader(num).Name = sender.name Then
                butIndex = num

            End If
        Next num

        'Shows the awards if another tab was pressed
        If mAwardTab <> butIndex Or mForceReload = True Then
            Call ShowAwardTab(butIndex)
        End If

    End Sub

    'Shows the awards for that particular tab
    Private Sub ShowAwardTab(ByVal i As Short)
        Dim num As Short
        Dim k As Short
        Dim j As Short
        Dim temp As String = ""
        Dim rs As DAO.Recordset
        Dim db As DAO.Database

        'Resets the button
        For num = 1 To 13
            ' Only the requested tab turns yellow. With i outside 1 to 13, every tab is white.
            If num = i Then
                butHeader(num).ForeColor = Color.Yellow
            Else
                butHeader(num).ForeColor = Color.White
            End If
        Next num

        ' Set before loading so DisplayAwards picks this tab's trophy picture and a repeat click
        ' on the same tab is skipped.
        mAwardTab = i

        'Erases the awards
        For k = 1 To 500
            mEntryText(k) = ""
        Next

        'GET AWARD LIST
        '***********************************************
        Select Case i
            ' The tab number picks the award name that is matched against the AwardName column.
            ' Tab 1 reads the Champions table instead.
            Case 1 : temp = "League Champion"
            Case 2 : temp = "Most Valuable Player"
            Case 3 : temp = "Defensive Player of the Year"
            Case 4 : temp = "Rookie of the Year"
            Case 5 : temp = "Sixth Man of the Year"
            Case 6 : temp = "Coach of the Year"
            Case 7 : temp = "All-League 1st Team"
            Case 8 : temp = "All-League 2nd Team"
            Case 9 : temp = "All-League 3rd Team"
            Case 10 : temp = "All-Defense 1st Team"
            Case 11 : temp = "All-Defense 2nd Team"
            Case 12 : temp = "All-Rookie 1st Team"
            Case 13 : temp = "All-Rookie 2nd Team"
        End Select

        j = 0
        mNumAwards = 0
        If i > 1 Then  'Awards Query
            ' The working save is opened with its read-only argument set. The whole Awards table
            ' is scanned, keeping this team's rows for this award in table order, and j ends as
            ' their count.
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            rs = db.OpenRecordset("Awards")

            Do Until rs.EOF
                If rs.Fields("TeamID").Value = League.TeamLoaded And rs.Fields("AwardName").Value = temp Then
                    j = j + 1
                    mEntryText(j) = rs.Fields("Season").Value & " - " & rs.Fields("PlayerName").Value

                End If
                rs.MoveNext()
            Loop

            rs.Close()
            ' The recordset and database are closed and their COM objects released right after the
            ' scan, so no DAO object stays open between tab clicks.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            db.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

        Else
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            ' Champion rows match on ChampID alone and show the SeasonID and Champs columns.
            rs = db.OpenRecordset("Champions")

            Do Until rs.EOF
                If rs.Fields("ChampID").Value = League.TeamLoaded Then
                    j = j + 1
                    mEntryText(j) = rs.Fields("SeasonID").Value & " - " & rs.Fields("Champs").Value
                End If
                rs.MoveNext()
            Loop

            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
            db.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)
        End If

        'SET UP AWARD PAGES
        '********************************************
        mNumAwards = j 'Set up container
        cmbAwardsItems.Clear()
        ' DataSource is cleared before Items.Clear, because a bound ComboBox does not allow its
        ' Items to be changed directly.
        cmbAwards.DataSource = Nothing
        cmbAwards.Items.Clear()
        ' The 1-5 page is always added, so the combo has one entry even when no awards are found.
        cmbAwardsItems.Add(New ValueDescriptionPair(1, "1-5"))

        If mNumAwards > 5 Then
            j = 0
            ' Each page entry holds its first row index as Value. With mNumAwards = 12 the pages are
            ' "1-5", "6-10" and "11-15", so the last label can name rows past mNumAwards.
            For num = 6 To mNumAwards Step 5
                j = j + 1
                temp = CStr(num) & "-" & CStr(num + 4)
                cmbAwardsItems.Add(New ValueDescriptionPair(num, temp))
            Next
        End If

        With cmbAwards
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbAwardsItems
        End With

        ' ShowAwardTab neither resets fxw nor calls DisplayAwards itself.
        cmbAwards.SelectedIndex = 0
        cmbAwards.Enabled = True

    End Sub

    'Shows the awards for that unit
    Private Sub DisplayAwards()
        Dim num As Short
        Dim temp As String

        ' All five rows are blanked and their images disposed first, so a short last page shows
        ' nothing left from the previous page.
        For num = 0 To 4
            If imgAward(num).Image IsNot Nothing Then imgAward(num).Image.Dispose()
            imgAward(num).Image = Nothing
            labAward(num).Text = " "
        Next

        For num = 0 To 4
            ' Each row shows only if its slot holds text. With 7 rows and fxw = 6, rows 6 and 7
            ' show and the other three stay blank.
            If mEntryText(fxw + num) <> "" Then
                labAward(num).Text = mEntryText(fxw + num)
                ' Every row on a tab uses the same picture, named from the tab number: tab 3 loads
                ' trophy3.res from graphics/resource.
                temp = "trophy" & CStr(mAwardTab) & ".res"
                If fileExists(My.Application.Info.DirectoryPath & "/graphics/resource/" & temp) Then
                    imgAward(num).Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/" & temp)
                Else
                    imgAward(num).Image = Nothing
                End If
            End If
        Next

        ' Prev is enabled on any page after the first, for example at fxw = 6.
        If fxw > 1 Then
            butPrevAward.Enabled = True
        Else
            butPrevAward.Enabled = False
        End If

        ' Next stays enabled while rows remain past the current five. With mNumAwards = 12, fxw = 6 gives
        ' 6 < 8, so Next is on, and fxw = 11 turns it off. With no rows, fxw = 1 is already past
        ' -4.
        If fxw >= mNumAwards - 4 Then
            butNextAward.Enabled = False
        Else
            butNextAward.Enabled = True
        End If


    End Sub

    'RETIRED JERSEY ROUTINES
    '****************************************************
    Private Sub LoadRetiredJerseys()
        Dim num As Short
        Dim num2 As Short
        Dim db As DAO.Database
        Dim rs As DAO.Recordset
        Dim temp As String
        ' Without mForceReload nothing is reloaded, and mEntryText, the jersey combo and fxw keep
        ' their current values.
        If mForceReload = True Then
            For num = 1 To 100 'Holds jersey description - 100 is just a placeholder for retired jerseys
                mEntryText(num) = ""
                mJerseyNumbers(num) = 0
            Next num

            num2 = 0
            mNumJerseys = 0

            'Search for retired jerseys
            db = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
            rs = db.OpenRecordset("RetiredJerseys")

            Do Until rs.EOF
                If rs.Fields("TeamID").Value = League.TeamLoaded Then
                    num2 = num2 + 1
                    ' Each entry joins the jersey number, the player and the retirement year. The
                    ' number is also kept as a Short in mJerseyNumbers for the number label.
                    mEntryText(num2) = "#" & rs.Fields("JerseyNumber").Value & " - " & rs.Fields("Player").Value & " (" & rs.Fields("YearRetired").Value & ")"
                    mJerseyNumbers(num2) = CShort(rs.Fields("JerseyNumber").Value)
                End If
                rs.MoveNext()
            Loop

            rs.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)

            db.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(db)

            mNumJerseys = num2 'Sets up container
            ' Unlike ShowAwardTab, this resets the page start to the first row itself.
            fxw = 1
            cmbJerseysItems.Clear()
            cmbJerseys.DataSource = Nothing
            cmbJerseys.Items.Clear()
            ' Pages are built the same way as the award pages: 12 jerseys give 1-5, 6-10 and
            ' 11-15.
            cmbJerseysItems.Add(New ValueDescriptionPair(1, "1-5"))

            If mNumJerseys > 5 Then
                num2 = 0
                For num = 6 To mNumJerseys Step 5
                    num2 = num2 + 1
                    temp = CStr(num) & "-" & CStr(num + 4)
                    cmbJerseysItems.Add(New ValueDescriptionPair(num, temp))
                Next
            End If

            With cmbJerseys
                .DisplayMember = "Description"
                .ValueMember = "Value"
                .DataSource = cmbJerseysItems
            End With

            cmbJerseys.SelectedIndex = 0
            cmbJerseys.Enabled = True


        End If
    End Sub

    'Paints retired jerseys on screen
    Private Sub DisplayJerseys()
        Dim num As Short

        For num = 0 To 4
            If imgJersey(num).Image IsNot Nothing Then imgJersey(num).Image.Dispose()
            imgJersey(num).Image = Nothing
            labJersey(num).Text = " "
            labJerseyNumber(num).Text = " "
            ' The number labels take the team's home number colour, converted from its stored OLE
            ' value, even on blank rows.
            labJerseyNumber(num).ForeColor = ColorTranslator.FromOle(TeamList.Item(League.TeamLoaded).HomeNoColor)
        Next

        For num = 0 To 4
            If mEntryText(fxw + num) <> "" Then
                labJersey(num).Text = mEntryText(fxw + num)
                labJerseyNumber(num).Text = CStr(mJerseyNumbers(fxw + num))
                ' Every shown row uses the same team retired-jersey picture. If that file is not
                ' found, retired/default.gif is loaded without any existence check.
                If fileExists(League.GetJerseyPath & "retired/" & TeamList.Item(League.TeamLoaded).GetRetiredJerseyPath) Then
                    imgJersey(num).Image = Image.FromFile(League.GetJerseyPath & "retired/" & TeamList.Item(League.TeamLoaded).GetRetiredJerseyPath)
                Else
                    imgJersey(num).Image = Image.FromFile(League.GetJerseyPath & "retired/default.gif")
                End If
            End If
        Next

        If fxw > 1 Then
            butPrevJersey.Enabled = True
        Else
            butPrevJersey.Enabled = False
        End If

        ' Same rule as the award Next button: 9 jerseys at fxw = 1 gives 1 < 5, so Next is
        ' enabled, and at fxw = 6 it turns off.
        If fxw >= mNumJerseys - 4 Then
            butNextJersey.Enabled = False
        Else
            butNextJersey.Enabled = True
        End If
    End Sub

    'Toggles the city and arena edit boxes and saves the changes
    Private Sub butEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butEdit.Click
        Dim cTeam As clsTeam
        ' The edit boxes' visibility sets the mode. If they are visible, the click saves and hides
        ' them; if hidden, the click only shows them.
        If txtCity.Visible Then
            cTeam = TeamList.Item(League.TeamLoaded)
            ' The team keeps its own city name even when it has a CityList entry. Population is
            ' saved only to that entry, so without one the typed value is dropped.
            cTeam.SetCityName(txtCity.Text)
            If cTeam.CityID > 0 Then
                CityList.Item(cTeam.CityID).SetCityName(txtCity.Text)
                ' Val reads only the leading number, so "18,500" is saved as 18 and text with no
                ' leading digits is saved as 0.
                CityList.Item(cTeam.CityID).CityPop = CInt(Val(txtPopulation.Text))
            End If
            cTeam.SetArena(txtArenaName.Text)
            cTeam.Capacity = CInt(Val(txtCapacity.Text))
            cTeam.ExecutiveSeats = CShort(Val(txtNumSuites.Text))
            cTeam.YearBuilt = CShort(Val(txtYearBuilt.Text))

            ' The labels are refreshed from the saved objects rather than from the boxes, so they
            ' show the stored, converted values.
            If cTeam.CityID > 0 Then
                labCity.Text = CityList.Item(cTeam.CityID).GetCityName
                labPopulation.Text = Format(CityList.Item(cTeam.CityID).CityPop, "0,000")
            Else
                labCity.Text = cTeam.GetCityName
                ' Without a city entry, the population shows "-" here, while DisplayTeamInfo shows "N/A".
                labPopulation.Text = "-"
            End If


            labArenaName.Text = cTeam.GetArena
            labCapacity.Text = Format(cTeam.Capacity, "0,000")
            labNumSuites.Text = CStr(cTeam.ExecutiveSeats)
            labYearBuilt.Text = cTeam.YearBuilt

            cTeam = Nothing

            txtCity.Visible = False
            txtPopulation.Visible = False
            txtArenaName.Visible = False
            txtCapacity.Visible = False
            txtNumSuites.Visible = False
            txtYearBuilt.Visible = False
        Else
            txtCity.Visible = True
            txtPopulation.Visible = True
            txtArenaName.Visible = True
            txtCapacity.Visible = True
            txtNumSuites.Visible = True
            txtYearBuilt.Visible = True
        End If
    End Sub
End Class
