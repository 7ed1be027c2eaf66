' Fills the expansion-team panel of the commissioner's office form when its button is clicked, all
' in one handler that runs from top to bottom. It first rebuilds two affiliate lists from team
' entries 33 through 48. It then builds two GM lists: an "AI CONTROL" entry followed by the
' NonPlayerList entries whose IsHuman is True, sorted by full name. Next it reads the current team
' count and, for 22, 23, 25, 27, 29 or 30 teams, fills the first team's fields with a fixed city,
' arena, colours and art files; for 23, 25, 27 and 30 it fills the second team's fields too. Last
' it picks a random affiliate for each slot and sets both GM choices to AI control.
Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click rebuilds every list and rewrites the prefilled fields, so the button can be
    ''' pressed again. Fields that the chosen branch does not touch keep whatever they held before.
    ''' A team count outside the six handled values leaves all team text boxes, pictures and colour
    ''' labels as they were.
    ''' </summary>
    Private Sub butExpansion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExpansion.Click
        Dim t As Short
        Dim Rank() As Short
        Dim w As Short
        Dim Temp2 As Short
        Dim x As Short
        Dim Temp As String
        ' GM and Rank are parallel arrays of NonPlayerList.Count + 1 elements, because a VB bound
        ' is the upper index. They are used from index 1, so slot w holds the name and NonPlayerID
        ' of the w-th human found, and index 0 is never read. Sizing by the whole list leaves room
        ' even if every entry is human.
        Dim GM(NonPlayerList.Count) As String
        ReDim Rank(NonPlayerList.Count)
        Call modAudio.PlayNonLoopSound(True, "\audio\interface\beep.wav")
        ' Only the 22 and 29 branches below fill a single team, in slot 1, and these are the same
        ' two counts that disable the other-team button. Every other count, including unhandled
        ' ones, leaves it enabled.
        If League.NumTeams = 22 Or League.NumTeams = 29 Then
            Me.butOtherTeam.Enabled = False
        Else
            Me.butOtherTeam.Enabled = True
        End If
        ' The cover frame is hidden and the add panel shown first; everything after this fills
        ' controls inside that panel.
        Me.fraCover.Visible = False
        Me.fraExpansionTeamAdd.Visible = True
        ' Both aea flags are reset to False on every click. The city lookups below set the same
        ' slot to False again only when a matching city is found, so both end as False whichever
        ' branch runs.
        Me.aea(1) = False
        Me.aea(2) = False
        ' Emptying both item lists and unbinding the combos means a second click rebuilds sixteen
        ' entries per list instead of appending another sixteen.
        Call Me.cmbAffiliate1Items.Clear()
        Call Me.cmbAffiliate2Items.Clear()
        Me.cmbAffiliate1.DataSource = Nothing
        Me.cmbAffiliate2.DataSource = Nothing
        ' Each affiliate combo gets its own list (cmbAffiliate1Items, cmbAffiliate2Items). If both combos were bound to one
        ' shared list, they would share a single position under the form's binding context and any
        ' selection in one would move the other. IDs 33 to 48 give exactly sixteen entries, which
        ' the random pick at the end relies on.
        For t = 33 To 48
            ' Each entry keeps the team ID as its value and the city and team name, joined by one
            ' space, as its text. The combo therefore shows names while SelectedValue gives the
            ' ID.
            Call Me.cmbAffiliate1Items.Add(New ValueDescriptionPair(t, TeamList.Item(t).GetCityName() & " " & TeamList.Item(t).GetTeamName))
            Call Me.cmbAffiliate2Items.Add(New ValueDescriptionPair(t, TeamList.Item(t).GetCityName() & " " & TeamList.Item(t).GetTeamName))
        Next t
        ' DisplayMember and ValueMember name the Description and Value properties of
        ' ValueDescriptionPair. They are set before DataSource so the binding uses them as it
        ' attaches.
        With Me.cmbAffiliate1
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = Me.cmbAffiliate1Items
        End With
        With Me.cmbAffiliate2
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = Me.cmbAffiliate2Items
        End With
        ' Only entries with IsHuman True are collected. w counts them from zero, since a Short
        ' starts at 0. If no humans exist, w stays 0, the sort and fill loops below do nothing,
        ' and AI CONTROL is the only choice offered.
        For t = 1 To NonPlayerList.Count
            If NonPlayerList.Item(t).IsHuman = True Then
                w = w + 1
                ' Names are stored as first name, a space, then last name, so the sort below
                ' orders by first name and falls back to last name only where first names tie.
                GM(w) = NonPlayerList.Item(t).GetFirstName & " " & NonPlayerList.Item(t).GetLastName
                Rank(w) = NonPlayerList.Item(t).NonPlayerID
            End If
        Next t
        ' This is a bubble sort over w passes of adjacent swaps, ordering GM ascending by string
        ' comparison under the project's Option Compare setting; under Binary, the default,
        ' uppercase sorts before lowercase. Each Rank swap mirrors its GM swap, so an ID stays
        ' beside its name. For example, GM "B", "A" with Rank 7, 3 becomes "A", "B" with 3, 7.
        ' With w of 1 the inner loop runs zero times.
        For t = 1 To w
            For x = 1 To (w - 1)
                If GM(x) > GM(x + 1) Then
                    Temp = GM(x)
                    GM(x) = GM(x + 1)
                    GM(x + 1) = Temp
                    Temp2 = Rank(x)
                    Rank(x) = Rank(x + 1)
                    Rank(x + 1) = Temp2
                End If
            Next x
        Next t
        ' The combos are unbound before Items.Clear because a ComboBox throws ArgumentException
        ' when its Items collection is changed while DataSource is set. Once unbound, Items.Clear
        ' also drops any entries that were added to the combo directly.
        Call Me.cmbTeam1GMItems.Clear()
        Call Me.cmbTeam2GMItems.Clear()
        Me.cmbTeam1GM.DataSource = Nothing
        Me.cmbTeam2GM.DataSource = Nothing
        Me.cmbTeam1GM.Items.Clear()
        Me.cmbTeam2GM.Items.Clear()
        ' AI CONTROL goes in first with value 0, so it sits at index 0, which the last lines
        ' select. Human GMs follow in sorted order, each with its NonPlayerID as value, so
        ' SelectedValue yields 0 for AI control or the chosen GM's ID.
        Call Me.cmbTeam1GMItems.Add(New ValueDescriptionPair(0, "AI CONTROL"))
        Call Me.cmbTeam2GMItems.Add(New ValueDescriptionPair(0, "AI CONTROL"))
        For t = 1 To w
            Call Me.cmbTeam1GMItems.Add(New ValueDescriptionPair(Rank(t), GM(t)))
            Call Me.cmbTeam2GMItems.Add(New ValueDescriptionPair(Rank(t), GM(t)))
        Next t
        With Me.cmbTeam1GM
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = Me.cmbTeam1GMItems
        End With
        With Me.cmbTeam2GM
            .DisplayMember = "Description"
            .ValueMember = "Value"
            .DataSource = Me.cmbTeam2GMItems
        End With
        ' Each branch keys on the team count before this expansion. 22 gives Dallas alone, 23
        ' gives New Orleans and Miami, 25 gives Orlando and Minnesota, 27 gives Toronto and
        ' Memphis, 29 gives Charlotte alone, and 30 gives Seattle and Las Vegas. Counts 24, 26 and
        ' 28, like any other, match no branch.
        If League.NumTeams = 22 Then
            Me.txtCityName1.Text = "Dallas"
            Me.txtTeamName1.Text = "Rangers"
            ' The scan covers all of CityList with no early exit, so if two entries share the
            ' name, the last one's population and ID win. If none matches, txtCityPop1 and
            ' txtCityID1 keep their earlier text. CityPop and CityID reach Text through VB's
            ' implicit conversion to String.
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Dallas" Then
                    Me.txtCityPop1.Text = CityList.Item(t).CityPop
                    Me.txtCityID1.Text = CityList.Item(t).CityID
                    Me.aea(1) = False
                End If
            Next t
            ' The file test guards Image.FromFile, which throws FileNotFoundException when the
            ' file is absent; in that case both the picture and txtLogo1 keep their previous
            ' contents. Only the bare file name goes into the text box, not the folder path.
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/dallas" & ".gif") Then
                Me.imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/dallas" & ".gif")
                Me.txtLogo1.Text = "dallas.gif"
            End If
            Me.txtAbbrev1.Text = "DAL"
            Me.txtCapacity1.Text = "19200"
            Me.txtArena1.Text = "Rangers Center"
            Me.txtSuites1.Text = "144"
            Me.txtYearBuilt1.Text = "2001"
            ' ColorTranslator.FromOle reads the integer as an OLE colour. The same number is
            ' written into the matching text box as a string, so the label and the box show one
            ' value and stay in step only if both are changed together.
            Me.labPrimeColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("3937796")))
            Me.labSecondColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("10769932")))
            Me.txtPrimeColor1.Text = "3937796"
            Me.txtSecondColor1.Text = "10769932"
            ' The court image and each of the three jerseys are checked and loaded on their own,
            ' so one missing file leaves just its own picture and text box unchanged while the
            ' others still load.
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/dallas.jpg") Then
                Me.imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/dallas.jpg")
                Me.txtCourt1.Text = "dallas.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/dallas_home.gif") Then
                Me.imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/dallas_home.gif")
                Me.txtHomeJersey1.Text = "dallas_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/dallas_road.gif") Then
                Me.imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/dallas_road.gif")
                Me.txtAwayJersey1.Text = "dallas_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/dallas_alt.gif") Then
                Me.imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/dallas_alt.gif")
                Me.txtAltJersey1.Text = "dallas_alt.gif"
            End If
        ElseIf League.NumTeams = 23 Then
            ' New Orleans fills slot 1 and Miami fills slot 2. The slot 2 fields use the controls
            ' ending in 2, and aea(2) is touched only when Miami is found in CityList.
            Me.txtCityName1.Text = "New Orleans"
            Me.txtTeamName1.Text = "Wasps"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "New Orleans" Then
                    Me.txtCityPop1.Text = CityList.Item(t).CityPop
                    Me.txtCityID1.Text = CityList.Item(t).CityID
                    Me.aea(1) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/neworleans" & ".gif") Then
                Me.imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/neworleans" & ".gif")
                Me.txtLogo1.Text = "neworleans.gif"
            End If
            Me.txtAbbrev1.Text = "NO"
            Me.txtCapacity1.Text = "18500"
            Me.txtArena1.Text = "Hive"
            Me.txtSuites1.Text = "44"
            Me.txtYearBuilt1.Text = "1999"
            Me.labPrimeColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("9207300")))
            Me.labSecondColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("8588053")))
            Me.txtPrimeColor1.Text = "9207300"
            Me.txtSecondColor1.Text = "8588053"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/neworleans.jpg") Then
                Me.imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/neworleans.jpg")
                Me.txtCourt1.Text = "neworleans.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/neworleans_home.gif") Then
                Me.imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/neworleans_home.gif")
                Me.txtHomeJersey1.Text = "neworleans_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/neworleans_road.gif") Then
                Me.imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/neworleans_road.gif")
                Me.txtAwayJersey1.Text = "neworleans_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/neworleans_alt.gif") Then
                Me.imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/neworleans_alt.gif")
                Me.txtAltJersey1.Text = "neworleans_alt.gif"
            End If
            ' The second team's fields are written only in branches that prefill two teams. The
            ' lookup, fixed values and file checks repeat the slot 1 pattern on the controls
            ' ending in 2.
            Me.txtCityName2.Text = "Miami"
            Me.txtTeamName2.Text = "Burn"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Miami" Then
                    Me.txtCityPop2.Text = CityList.Item(t).CityPop
                    Me.txtCityID2.Text = CityList.Item(t).CityID
                    Me.aea(2) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/miami" & ".gif") Then
                Me.imgTeamLogo2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/miami" & ".gif")
                Me.txtLogo2.Text = "miami.gif"
            End If
            Me.txtAbbrev2.Text = "MIA"
            Me.txtCapacity2.Text = "20000"
            Me.txtArena2.Text = "Burn Arena"
            Me.txtSuites2.Text = "144"
            Me.txtYearBuilt2.Text = "1998"
            Me.labPrimeColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("3682239")))
            Me.labSecondColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("0")))
            Me.txtPrimeColor2.Text = "3682239"
            Me.txtSecondColor2.Text = "0"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/miami.jpg") Then
                Me.imgCourt2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/miami.jpg")
                Me.txtCourt2.Text = "miami.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/miami_home.gif") Then
                Me.imgHomeJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/miami_home.gif")
                Me.txtHomeJersey2.Text = "miami_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/miami_road.gif") Then
                Me.imgAwayJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/miami_road.gif")
                Me.txtAwayJersey2.Text = "miami_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/miami_alt.gif") Then
                Me.imgAltJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/miami_alt.gif")
                Me.txtAltJersey2.Text = "miami_alt.gif"
            End If
        ElseIf League.NumTeams = 25 Then
            ' Orlando fills slot 1, following the same order as the other branches: name, city
            ' lookup, logo, fixed arena values, colours, then court and jerseys.
            Me.txtCityName1.Text = "Orlando"
            Me.txtTeamName1.Text = "Mystics"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Orlando" Then
                    Me.txtCityPop1.Text = CityList.Item(t).CityPop
                    Me.txtCityID1.Text = CityList.Item(t).CityID
                    Me.aea(1) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/orlando" & ".gif") Then
                Me.imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/orlando" & ".gif")
                Me.txtLogo1.Text = "orlando.gif"
            End If
            Me.txtAbbrev1.Text = "ORL"
            Me.txtCapacity1.Text = "17248"
            Me.txtArena1.Text = "Mystic Centre"
            Me.txtSuites1.Text = "150"
            Me.txtYearBuilt1.Text = "1989"
            Me.labPrimeColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("13007874")))
            Me.labSecondColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("0")))
            Me.txtPrimeColor1.Text = "13007874"
            Me.txtSecondColor1.Text = "0"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/orlando.jpg") Then
                Me.imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/orlando.jpg")
                Me.txtCourt1.Text = "orlando.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/orlando_home.gif") Then
                Me.imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/orlando_home.gif")
                Me.txtHomeJersey1.Text = "orlando_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/orlando_road.gif") Then
                Me.imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/orlando_road.gif")
                Me.txtAwayJersey1.Text = "orlando_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/orlando_alt.gif") Then
                Me.imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/orlando_alt.gif")
                Me.txtAltJersey1.Text = "orlando_alt.gif"
            End If
            Me.txtCityName2.Text = "Minnesota"
            Me.txtTeamName2.Text = "Coyotes"
            For t = 1 To CityList.Count
                ' The lookup searches CityList for "Minneapolis" while txtCityName2 shows
                ' "Minnesota", so population and ID come from the Minneapolis entry. The displayed
                ' name and the searched name are independent strings.
                If CityList.Item(t).GetCityName = "Minneapolis" Then
                    Me.txtCityPop2.Text = CityList.Item(t).CityPop
                    Me.txtCityID2.Text = CityList.Item(t).CityID
                    Me.aea(2) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/minnesota" & ".gif") Then
                Me.imgTeamLogo2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/minnesota" & ".gif")
                Me.txtLogo2.Text = "minnesota.gif"
            End If
            Me.txtAbbrev2.Text = "MIN"
            Me.txtCapacity2.Text = "19006"
            Me.txtArena2.Text = "Coyotes Den"
            Me.txtSuites2.Text = "68"
            Me.txtYearBuilt2.Text = "1990"
            Me.labPrimeColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("6567436")))
            Me.labSecondColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("5472001")))
            Me.txtPrimeColor2.Text = "6567436"
            Me.txtSecondColor2.Text = "5472001"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/minnesota.jpg") Then
                Me.imgCourt2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/minnesota.jpg")
                Me.txtCourt2.Text = "minnesota.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/minnesota_home.gif") Then
                Me.imgHomeJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/minnesota_home.gif")
                Me.txtHomeJersey2.Text = "minnesota_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/minnesota_road.gif") Then
                Me.imgAwayJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/minnesota_road.gif")
                Me.txtAwayJersey2.Text = "minnesota_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/minnesota_alt.gif") Then
                Me.imgAltJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/minnesota_alt.gif")
                Me.txtAltJersey2.Text = "minnesota_alt.gif"
            End If
        ElseIf League.NumTeams = 27 Then
            ' Toronto fills slot 1 and Memphis slot 2, the same two-team layout as the 23, 25 and
            ' 30 branches.
            Me.txtCityName1.Text = "Toronto"
            Me.txtTeamName1.Text = "Dinos"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Toronto" Then
                    Me.txtCityPop1.Text = CityList.Item(t).CityPop
                    Me.txtCityID1.Text = CityList.Item(t).CityID
                    Me.aea(1) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/toronto" & ".gif") Then
                Me.imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/toronto" & ".gif")
                Me.txtLogo1.Text = "toronto.gif"
            End If
            Me.txtAbbrev1.Text = "TOR"
            Me.txtCapacity1.Text = "19800"
            Me.txtArena1.Text = "Toronto Centre"
            Me.txtSuites1.Text = "152"
            Me.txtYearBuilt1.Text = "1999"
            Me.labPrimeColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("8587804")))
            Me.labSecondColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("2425812")))
            Me.txtPrimeColor1.Text = "8587804"
            Me.txtSecondColor1.Text = "2425812"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/toronto.jpg") Then
                Me.imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/toronto.jpg")
                Me.txtCourt1.Text = "toronto.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/toronto_home.gif") Then
                Me.imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/toronto_home.gif")
                Me.txtHomeJersey1.Text = "toronto_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/toronto_road.gif") Then
                Me.imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/toronto_road.gif")
                Me.txtAwayJersey1.Text = "toronto_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/toronto_alt.gif") Then
                Me.imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/toronto_alt.gif")
                Me.txtAltJersey1.Text = "toronto_alt.gif"
            End If
            Me.txtCityName2.Text = "Memphis"
            Me.txtTeamName2.Text = "Roar"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Memphis" Then
                    Me.txtCityPop2.Text = CityList.Item(t).CityPop
                    Me.txtCityID2.Text = CityList.Item(t).CityID
                    Me.aea(2) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/memphis" & ".gif") Then
                Me.imgTeamLogo2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/memphis" & ".gif")
                Me.txtLogo2.Text = "memphis.gif"
            End If
            Me.txtAbbrev2.Text = "MEM"
            Me.txtCapacity2.Text = "20000"
            Me.txtArena2.Text = "Cave"
            Me.txtSuites2.Text = "28"
            Me.txtYearBuilt2.Text = "1992"
            Me.labPrimeColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("5977891")))
            Me.labSecondColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("12159329")))
            Me.txtPrimeColor2.Text = "5977891"
            Me.txtSecondColor2.Text = "12159329"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/memphis.jpg") Then
                Me.imgCourt2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/memphis.jpg")
                Me.txtCourt2.Text = "memphis.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/memphis_home.gif") Then
                Me.imgHomeJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/memphis_home.gif")
                Me.txtHomeJersey2.Text = "memphis_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/memphis_road.gif") Then
                Me.imgAwayJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/memphis_road.gif")
                Me.txtAwayJersey2.Text = "memphis_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/memphis_alt.gif") Then
                Me.imgAltJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/memphis_alt.gif")
                Me.txtAltJersey2.Text = "memphis_alt.gif"
            End If
        ElseIf League.NumTeams = 29 Then
            ' Like the 22 branch, this count fills only slot 1. The slot 2 controls keep their
            ' earlier contents, matching the other-team button disabled at the top for this count.
            Me.txtCityName1.Text = "Charlotte"
            Me.txtTeamName1.Text = "Wildcats"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Charlotte" Then
                    Me.txtCityPop1.Text = CityList.Item(t).CityPop
                    Me.txtCityID1.Text = CityList.Item(t).CityID
                    Me.aea(1) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/charlotte" & ".gif") Then
                Me.imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/charlotte" & ".gif")
                Me.txtLogo1.Text = "charlotte.gif"
            End If
            Me.txtAbbrev1.Text = "CHA"
            Me.txtCapacity1.Text = "18500"
            Me.txtArena1.Text = "Wildcats Arena"
            Me.txtSuites1.Text = "50"
            Me.txtYearBuilt1.Text = "2004"
            Me.labPrimeColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("8667934")))
            Me.labSecondColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("3237618")))
            Me.txtPrimeColor1.Text = "8667934"
            Me.txtSecondColor1.Text = "3237618"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/charlotte.jpg") Then
                Me.imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/charlotte.jpg")
                Me.txtCourt1.Text = "charlotte.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/charlotte_home.gif") Then
                Me.imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/charlotte_home.gif")
                Me.txtHomeJersey1.Text = "charlotte_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/charlotte_road.gif") Then
                Me.imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/charlotte_road.gif")
                Me.txtAwayJersey1.Text = "charlotte_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/charlotte_alt.gif") Then
                Me.imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/charlotte_alt.gif")
                Me.txtAltJersey1.Text = "charlotte_alt.gif"
            End If
        ElseIf League.NumTeams = 30 Then
            ' Seattle fills slot 1 and Las Vegas slot 2 when the league already has thirty teams,
            ' the highest count handled here.
            Me.txtCityName1.Text = "Seattle"
            Me.txtTeamName1.Text = "Speed"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Seattle" Then
                    Me.txtCityPop1.Text = CityList.Item(t).CityPop
                    Me.txtCityID1.Text = CityList.Item(t).CityID
                    Me.aea(1) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/seattle" & ".gif") Then
                Me.imgTeamLogo1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/seattle" & ".gif")
                Me.txtLogo1.Text = "seattle.gif"
            End If
            Me.txtAbbrev1.Text = "SEA"
            Me.txtCapacity1.Text = "17072"
            Me.txtArena1.Text = "Speed Arena"
            Me.txtSuites1.Text = "58"
            Me.txtYearBuilt1.Text = "1983"
            Me.labPrimeColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("3233792")))
            Me.labSecondColor1.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("1354492")))
            Me.txtPrimeColor1.Text = "3233792"
            Me.txtSecondColor1.Text = "1354492"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/seattle.jpg") Then
                Me.imgCourt1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/seattle.jpg")
                Me.txtCourt1.Text = "seattle.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/seattle_home.gif") Then
                Me.imgHomeJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/seattle_home.gif")
                Me.txtHomeJersey1.Text = "seattle_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/seattle_road.gif") Then
                Me.imgAwayJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/seattle_road.gif")
                Me.txtAwayJersey1.Text = "seattle_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/seattle_alt.gif") Then
                Me.imgAltJersey1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/seattle_alt.gif")
                Me.txtAltJersey1.Text = "seattle_alt.gif"
            End If
            Me.txtCityName2.Text = "Las Vegas"
            Me.txtTeamName2.Text = "Aces"
            For t = 1 To CityList.Count
                If CityList.Item(t).GetCityName = "Las Vegas" Then
                    Me.txtCityPop2.Text = CityList.Item(t).CityPop
                    Me.txtCityID2.Text = CityList.Item(t).CityID
                    Me.aea(2) = False
                End If
            Next t
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/logos/lasvegas" & ".gif") Then
                Me.imgTeamLogo2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/logos/lasvegas" & ".gif")
                Me.txtLogo2.Text = "lasvegas.gif"
            End If
            ' Abbreviations are stored as plain text of varying length, e.g. NO has two letters
            ' and LVG three; nothing here checks their length.
            Me.txtAbbrev2.Text = "LVG"
            Me.txtCapacity2.Text = "18776"
            Me.txtArena2.Text = "Aces Arena"
            Me.txtSuites2.Text = "30"
            Me.txtYearBuilt2.Text = "1983"
            Me.labPrimeColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("0")))
            Me.labSecondColor2.BackColor = System.Drawing.ColorTranslator.FromOle((CInt("67317")))
            Me.txtPrimeColor2.Text = "0"
            Me.txtSecondColor2.Text = "67317"
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/courts/lasvegas.jpg") Then
                Me.imgCourt2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/courts/lasvegas.jpg")
                Me.txtCourt2.Text = "lasvegas.jpg"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/lasvegas_home.gif") Then
                Me.imgHomeJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/lasvegas_home.gif")
                Me.txtHomeJersey2.Text = "lasvegas_home.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/lasvegas_road.gif") Then
                Me.imgAwayJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/lasvegas_road.gif")
                Me.txtAwayJersey2.Text = "lasvegas_road.gif"
            End If
            If fileExists(My.Application.Info.DirectoryPath & "/graphics/jerseys/lasvegas_alt.gif") Then
                Me.imgAltJersey2.Image = Image.FromFile(My.Application.Info.DirectoryPath & "/graphics/jerseys/lasvegas_alt.gif")
                Me.txtAltJersey2.Text = "lasvegas_alt.gif"
            End If
        End If
        ' Rnd returns a Single in [0, 1), so Rnd() * 16 lies in [0, 16) and Int floors it to 0
        ' through 15, covering every index of the sixteen affiliates. For example, 0.97 * 16 =
        ' 15.52 gives 15. The two picks are independent, so both slots can land on the same
        ' affiliate. A smaller team range than 33 To 48 would make some picks throw
        ' ArgumentOutOfRangeException.
        Me.cmbAffiliate1.SelectedIndex = CInt(Int(Rnd() * 16))
        Me.cmbAffiliate2.SelectedIndex = CInt(Int(Rnd() * 16))
        ' Index 0 is the AI CONTROL entry added first to each GM list, so both new teams start
        ' under AI control whatever was picked on an earlier click.
        Me.cmbTeam1GM.SelectedIndex = 0
        Me.cmbTeam2GM.SelectedIndex = 0
    End Sub
End Class
