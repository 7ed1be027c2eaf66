' Prepares the commissioner's office form when it loads. It docks the form in the background MDI
' window, wires three email action buttons and positions the pop-up panels. It fills the combo
' boxes from global league data: human GMs plus a commissioner entry, and teams sorted by name. It
' also fills the fixed rating scales, countries read from the setup database and difficulty
' levels. It then binds the email grid, copies league settings into the text boxes and check
' boxes, and calls CheckEmail. adm stays False until the last step, so it shows whether this setup
' has finished.
Option Explicit On

Imports DAO
Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    Private CurrentEvent As String
    Private adm As Boolean
    ''' <summary>
    ''' Each of these lists holds ValueDescriptionPair items and serves as a combo box DataSource;
    ''' as fields they outlive Load while the binding still uses them.
    ''' </summary>
    Private cmbGMsItems As ArrayList = New ArrayList
    Private cmbChangeTeamsItems As ArrayList = New ArrayList
    Private cmbAffiliate1Items As ArrayList = New ArrayList
    Private cmbAffiliate2Items As ArrayList = New ArrayList
    Private cmbTeam1GMItems As ArrayList = New ArrayList
    Private cmbTeam2GMItems As ArrayList = New ArrayList
    Private cmbTeamsItems As ArrayList = New ArrayList
    Private cmbCountryItems As ArrayList = New ArrayList
    Private cmbDifficultyItems As ArrayList = New ArrayList
    Private cmbAmbitionItems As ArrayList = New ArrayList
    Private cmbGreedItems As ArrayList = New ArrayList
    Private cmbDisciplineItems As ArrayList = New ArrayList
    Private cmbIntegrityItems As ArrayList = New ArrayList
    Private cmbPersonalityItems As ArrayList = New ArrayList
    Private aea(2) As Boolean

    ''' <summary>
    ''' Hides the expansion-team panel after a beep and changes no league data.
    ''' </summary>
    Private Sub butNoExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNoExpand.Click
        modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        fraExpansionTeamAdd.Visible = False
    End Sub

#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' Runs once as the form loads; the order matters where noted below, such as unbinding each
    ''' combo before clearing it and setting adm only at the very end.
    ''' </summary>
    Private Sub frmCommishOffice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Enable Warning IDE1006 ' Naming Styles
        Dim InfoDB As Database
        Dim person As Short
        ' persons and persona are parallel arrays used from index 1, with display names in one and
        ' NonPlayerIDs in the other; every swap moves both so each name keeps its ID.
        Dim persona(200) As Short
        Dim i As Short
        Dim a As Short
        ' teama and teams work the same way for team names and TeamIDs, with up to 120 entries.
        Dim teams(120) As Short
        Dim t As Short
        Dim c As Short
        Dim Reloadset As Recordset
        Dim datasource As String
        Dim persons(200) As String
        Dim textholder As String
        Dim teama(120) As String

        MdiParent = frmBackground
        BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/resource/commishoffice.res")

        adm = False
        ' Only buttons 1 to 3 of the array get EmailAction_Click here; index 0 is left without this
        ' handler.
        actionButtons = ControlArrayUtils.getControlArrayPanel(Me, fraEmail, "butAction", "")
        ' Indexes 1 to 3 are wired here, matching the existing note.
        For a = 1 To 3
            AddHandler actionButtons(a).Click, AddressOf EmailAction_Click
        Next a

        ' Centering the panels on the background form.

        fraEmail.Left = frmBackground.Width / 2 - fraEmail.Width / 2
        ' Centers the panel and then lifts it 107 pixels; for a background 1000 wide and a panel
        ' 400 wide, Left = 500 - 200 = 300.
        fraEmail.Top = frmBackground.Height / 2 - fraEmail.Height / 2 - 107

        ' The new-GM panel sits at the top-left corner rather than centered.
        fraNewGM.Left = 0
        fraNewGM.Top = 0

        fraExpansionTeamAdd.Left = frmBackground.Width / 2 - fraExpansionTeamAdd.Width / 2
        fraExpansionTeamAdd.Top = frmBackground.Height / 2 - fraExpansionTeamAdd.Height / 2 - 107

        fraHTML.Left = frmBackground.Width / 2 - fraHTML.Width / 2
        fraHTML.Top = frmBackground.Height / 2 - fraHTML.Height / 2 - 107

        emailID = 0

        ' Loads all human GMs into the listbox
        i = 0
        ' NonPlayerList is read from index 1, and a person is listed only if both IsHuman and IsGM
        ' are True.
        For a = 1 To modGlobal.NonPlayerList.Count()
            If modGlobal.NonPlayerList.Item(a).IsHuman = True And modGlobal.NonPlayerList.Item(a).IsGM = True Then
                i = CShort(i + 1)
                persons(i) = modGlobal.NonPlayerList.Item(a).GetFirstName() & " " & modGlobal.NonPlayerList.Item(a).GetLastName()
                persona(i) = modGlobal.NonPlayerList.Item(a).NonPlayerID
            End If
        Next a
        ' The commissioner entry is added last with ID 0, so the list has at least one item even
        ' with no human GMs, and the sort then moves it to its alphabetical place.
        i = CShort(i + 1)
        persons(i) = "League Commissioner"
        persona(i) = 0

        ' Bubble sort using string ">"; with names "Zed Ray", "Ann Bo" and "League Commissioner"
        ' the result is "Ann Bo", "League Commissioner", "Zed Ray". With a single entry the inner
        ' loop runs zero times.
        For a = 1 To i
            For t = 1 To i - 1
                If persons(t) > persons(t + 1) Then
                    textholder = persons(t)
                    persons(t) = persons(t + 1)
                    persons(t + 1) = textholder

                    c = persona(t)
                    persona(t) = persona(t + 1)
                    persona(t + 1) = c
                End If
            Next t
        Next a
        cmbGMs.Items.Clear()

#Disable Warning BC42016 ' Conversion from 'Short' to 'Object' implied.
        For a = 1 To i
            ' Value carries the NonPlayerID (0 for the commissioner) and Description carries the
            ' shown name.
            cmbGMsItems.Add(New ValueDescriptionPair(persona(a), persons(a)))
        Next a
#Enable Warning BC42016 ' Conversion from 'Short' to 'Object' implied.


        With cmbGMs
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbGMsItems
        End With

        ' Populates the teams.  List box is sorted name for name wise
        i = 0
        ' i starts at 0 and rises once per pass, so here it equals a and indexes 1 to NumTeams
        ' hold the league's teams.
        For a = 1 To modGlobal.League.NumTeams
            i = CShort(i + 1)
            teama(a) = modGlobal.TeamList.Item(a).GetCityName() & " " & modGlobal.TeamList.Item(a).GetTeamName()
            teams(a) = modGlobal.TeamList.Item(a).TeamID
        Next a
        ' TeamList positions 33 to 48 are always appended after the league teams; with NumTeams =
        ' 24 they land at indexes 25 to 40.
        For a = 33 To 48
            i = CShort(i + 1)
            teama(i) = modGlobal.TeamList.Item(a).GetCityName() & " " & modGlobal.TeamList.Item(a).GetTeamName()
            teams(i) = modGlobal.TeamList.Item(a).TeamID
        Next a


        ' Populates the foreign teams.  List box is sorted name for name wise
        If modGlobal.League.IgnoreForeign = False Then
            ' Positions 49 to 120 are added only when IgnoreForeign is False; with NumTeams = 32
            ' this gives 32 + 16 + 72 = 120 entries, the size of the arrays.
            For a = 49 To 120
                i = CShort(i + 1)
                teama(i) = modGlobal.TeamList.Item(a).GetCityName() & " " & modGlobal.TeamList.Item(a).GetTeamName()
                teams(i) = modGlobal.TeamList.Item(a).TeamID
            Next a
        End If

        ' Same bubble sort as for GMs, moving each TeamID along with its name.
        For a = 1 To i
            For t = 1 To i - 1
                If teama(t) > teama(t + 1) Then
                    textholder = teama(t)
                    teama(t) = teama(t + 1)
                    teama(t + 1) = textholder
                    c = teams(t)
                    teams(t) = teams(t + 1)
                    teams(t + 1) = c
                End If
            Next t
        Next a
        cmbChangeTeams.Items.Clear()
        cmbTeams.Items.Clear()
        For a = 1 To i
#Disable Warning BC42016 ' Conversion from 'Short' to 'Object' implied.
            ' Each combo gets its own list of pairs, so the two boxes keep separate binding
            ' positions and selecting in one does not move the other.
            cmbChangeTeamsItems.Add(New ValueDescriptionPair(teams(a), teama(a)))
            cmbTeamsItems.Add(New ValueDescriptionPair(teams(a), teama(a)))
#Enable Warning BC42016 ' Conversion from 'Short' to 'Object' implied.
        Next a

        With cmbChangeTeams
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbChangeTeamsItems
        End With

        With cmbTeams
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbTeamsItems
        End With

        cmbAmbitionItems.Clear()
        ' DataSource is cleared before Items.Clear because WinForms does not allow the Items
        ' collection to be changed while a DataSource is set.
        cmbAmbition.DataSource = Nothing
        cmbAmbition.Items.Clear()

        ' Scale runs from 10 down to 1, highest first; 6 and 5 share the text "Average", so only
        ' Value tells them apart.
        cmbAmbitionItems.Add(New ValueDescriptionPair(10, "Highest"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(9, "Very High"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(8, "High"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(7, "Above Avg"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(6, "Average"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(5, "Average"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(4, "Below Avg"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(3, "Low"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(2, "Very Low"))
        cmbAmbitionItems.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbAmbition
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbAmbitionItems
        End With

        ' Greed uses the same ten-level scale as Ambition, rebuilt into its own list.
        cmbGreedItems.Clear()
        cmbGreed.DataSource = Nothing
        cmbGreed.Items.Clear()

        cmbGreedItems.Add(New ValueDescriptionPair(10, "Highest"))
        cmbGreedItems.Add(New ValueDescriptionPair(9, "Very High"))
        cmbGreedItems.Add(New ValueDescriptionPair(8, "High"))
        cmbGreedItems.Add(New ValueDescriptionPair(7, "Above Avg"))
        cmbGreedItems.Add(New ValueDescriptionPair(6, "Average"))
        cmbGreedItems.Add(New ValueDescriptionPair(5, "Average"))
        cmbGreedItems.Add(New ValueDescriptionPair(4, "Below Avg"))
        cmbGreedItems.Add(New ValueDescriptionPair(3, "Low"))
        cmbGreedItems.Add(New ValueDescriptionPair(2, "Very Low"))
        cmbGreedItems.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbGreed
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbGreedItems
        End With

        ' Discipline gets the same ten-level scale.
        cmbDisciplineItems.Clear()
        cmbDiscipline.DataSource = Nothing
        cmbDiscipline.Items.Clear()

        cmbDisciplineItems.Add(New ValueDescriptionPair(10, "Highest"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(9, "Very High"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(8, "High"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(7, "Above Avg"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(6, "Average"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(5, "Average"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(4, "Below Avg"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(3, "Low"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(2, "Very Low"))
        cmbDisciplineItems.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbDiscipline
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbDisciplineItems
        End With

        ' Integrity gets the same ten-level scale.
        cmbIntegrityItems.Clear()
        cmbIntegrity.DataSource = Nothing
        cmbIntegrity.Items.Clear()

        cmbIntegrityItems.Add(New ValueDescriptionPair(10, "Highest"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(9, "Very High"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(8, "High"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(7, "Above Avg"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(6, "Average"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(5, "Average"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(4, "Below Avg"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(3, "Low"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(2, "Very Low"))
        cmbIntegrityItems.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbIntegrity
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbIntegrityItems
        End With

        ' Personality gets the same ten-level scale.
        cmbPersonalityItems.Clear()
        cmbPersonality.DataSource = Nothing
        cmbPersonality.Items.Clear()

        cmbPersonalityItems.Add(New ValueDescriptionPair(10, "Highest"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(9, "Very High"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(8, "High"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(7, "Above Avg"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(6, "Average"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(5, "Average"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(4, "Below Avg"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(3, "Low"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(2, "Very Low"))
        cmbPersonalityItems.Add(New ValueDescriptionPair(1, "Lowest"))

        With cmbPersonality
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbPersonalityItems
        End With

        ' Populates the countries from the setup database
        person = 0
        ' Country values are a running count from 1 in ID order, not the table's ID column;
        ' tmpCountryCode keeps each logo at the same index, so it needs a slot for every row.
        cmbCountryItems.Clear()
        cmbCountry.DataSource = Nothing
        cmbCountry.Items.Clear()
        datasource = My.Application.Info.DirectoryPath & "\setup\default.dat"
        ' In DAO's OpenDatabase the two True arguments request exclusive and read-only access to
        ' the setup file.
        InfoDB = modGlobal.DAODBEngine_definst.OpenDatabase(datasource, True, True)
        Reloadset = InfoDB.OpenRecordset("SELECT * FROM Countries ORDER BY ID")
        Do While Not Reloadset.EOF
            person = CShort(person + 1)
            ' CStr needs non-Null Country and logo fields; a Null value raises an exception here,
            ' before the recordset is closed.
            cmbCountryItems.Add(New ValueDescriptionPair(person, CStr(Reloadset.Fields("Country").Value)))
            tmpCountryCode(person) = CStr(Reloadset.Fields("logo").Value)
            Reloadset.MoveNext()
        Loop
        Reloadset.Close()
        ' The recordset is closed and released before its database, and ReleaseComObject drops the
        ' COM references right away instead of waiting for garbage collection.
        System.Runtime.InteropServices.Marshal.ReleaseComObject(Reloadset)
        InfoDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(InfoDB)

        With cmbCountry
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbCountryItems
        End With

        cmbDifficultyItems.Clear()
        cmbDifficulty.DataSource = Nothing
        cmbDifficulty.Items.Clear()

        ' Difficulty values start at 0, unlike the rating scales, which start at 1.
        cmbDifficultyItems.Add(New ValueDescriptionPair(0, "Rookie"))
        cmbDifficultyItems.Add(New ValueDescriptionPair(1, "Semi-Pro"))
        cmbDifficultyItems.Add(New ValueDescriptionPair(2, "Professional"))
        cmbDifficultyItems.Add(New ValueDescriptionPair(3, "Veteran"))
        cmbDifficultyItems.Add(New ValueDescriptionPair(4, "All-Star"))
        cmbDifficultyItems.Add(New ValueDescriptionPair(5, "MVP"))

        With cmbDifficulty
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = cmbDifficultyItems
        End With

        With emailTable
            ' Columns added with empty names get default names from the DataTable, so the grid
            ' refers to them only by position.
            .Columns.Add("", GetType(System.String))
            .Columns.Add("", GetType(System.String))
            .Columns.Add("", GetType(System.String))
            .Columns.Add("", GetType(System.String))
            .Columns.Add("", GetType(Short))
        End With

        With EmailGridSource
            .DataSource = emailTable
        End With

        With EmailGrid
            .DataSource = EmailGridSource
            .Columns(0).Width = 75
            .Columns(1).Width = 410
            .Columns(2).Width = 325
            .Columns(3).Width = 30
            ' The fifth column holds a Short per row and stays in the table but is hidden from
            ' view.
            .Columns(4).Visible = False
        End With


        ' Expansion is offered only when GameDate is 1 and the league has 22 to 31 teams; 30 teams
        ' enables it, while 32 or 21 disables it.
        If modGlobal.League.GameDate = 1 And modGlobal.League.NumTeams >= 22 And modGlobal.League.NumTeams < 32 Then
            butExpansion.Enabled = True
        Else
            butExpansion.Enabled = False
        End If


        txtSalCap.Text = CStr(modGlobal.League.SalaryCap)
        txtLuxuryCap.Text = CStr(modGlobal.League.LuxuryCap)

        txtFTPPassword.Text = modGlobal.League.GetFTPPassword()
        txtFTPSite.Text = modGlobal.League.GetFTPSite()
        txtFTPUser.Text = modGlobal.League.GetFTPUser()
        ' ConsecutivePicksRule is shown through chkNoTradeRestriction, checked when the rule is
        ' True.
        If modGlobal.League.ConsecutivePicksRule = True Then
            chkNoTradeRestriction.Checked = True
        Else
            chkNoTradeRestriction.Checked = False
        End If
        ' This box is inverted: UseForeign True leaves chkNoForeign unchecked.
        If modGlobal.League.UseForeign = True Then
            chkNoForeign.Checked = False
        Else
            chkNoForeign.Checked = True
        End If
        If modGlobal.League.UseHighSchool = True Then
            chkAllowHS.Checked = True
        Else
            chkAllowHS.Checked = False
        End If
        If modGlobal.League.CanBeFired = True Then
            chkAllowFire.Checked = True
        Else
            chkAllowFire.Checked = False
        End If

        ' Only DisplayMode 0 selects the ten-point scale; any other value selects the
        ' hundred-point scale, and ratingScale records which one.
        If modGlobal.League.DisplayMode = 0 Then
            ratingScale = "ten"
            chkRatings10.Checked = True
            chkRatings100.Checked = False
        Else
            ratingScale = "hundred"
            chkRatings10.Checked = False
            chkRatings100.Checked = True
        End If

        ' Called after emailID is reset and the email grid is bound.
        CheckEmail()

        ' The form is placed and shown only after every control is filled, and adm turns True as
        ' the final step.
        Top = 133
        Left = 3
        Visible = True
        adm = True
    End Sub


End Class
