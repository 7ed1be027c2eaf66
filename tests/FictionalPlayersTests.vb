' Checks that a league made with the New Roster box gets names from the reference tables. The test
' starts from an emptied saves folder, walks the three creation forms and waits for the league to
' load. It then reads the tables through Column into sets and dictionaries whose keys are the same
' "|"-joined strings it builds from each player, so the lookups compare like with like. It checks
' each player against the US or per-country tables by Country code, counts the shipped players
' whose names changed, and checks the computer-run staff against the US tables.
Option Strict Off
Option Explicit On

' League creation with "New Roster": the fictional player generator (modFictPlayers) gives every
' player of the shipped roster a new name drawn from the name tables of setup\default.dat (US
' names for US players, the country's names for the others) and every computer-run staff member a
' US name.
Public Class FictionalPlayersTests

    ''' <summary>
    ''' Opens the setup file exclusively and read-only, and returns one string per row with the
    ''' requested fields joined by "|". For example, fields FirstName and Country give "Ann|Spain",
    ''' and a query with no rows gives an empty list.
    ''' </summary>
    Private Shared Function Column(ByVal sSql As String, ByVal ParamArray sFields() As String) As List(Of String)
        Dim oValues As New List(Of String)
        Dim oDb = TORMETIX.modGlobal.DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "/setup/default.dat", True, True)
        Dim oRs = oDb.OpenRecordset(sSql)
        Do Until oRs.EOF
            oValues.Add(String.Join("|", sFields.Select(Function(f) CStr(oRs.Fields(f).Value))))
            oRs.MoveNext()
        Loop
        oRs.Close()
        oDb.Close()
        Return oValues
    End Function

    <Fact>
    Public Sub NewRosterPlayersAndStaffGetNamesFromTheNameTables()
        UiDriver.Run(Sub(oUI)
                         Dim F = TORMETIX.My.MyProject.Forms
                         oUI.StartDemo()
                         If F.frmLoadLeague.Visible Then F.frmLoadLeague.Close()
                         ' The saves folder is deleted and created again, so the new league is
                         ' made in an empty folder.
                         If IO.Directory.Exists(UiDriver.SavesPath("")) Then IO.Directory.Delete(UiDriver.SavesPath(""), True)
                         IO.Directory.CreateDirectory(UiDriver.SavesPath(""))
                         oUI.Press(F.frmMainMenu.butCreateNew)
                         oUI.WaitFor(Function() F.frmCreate.Visible)
                         ' One press on New Roster must both check it and clear the Default box,
                         ' and the two asserts below hold the form to that.
                         oUI.Press(F.frmCreate.chkNewRoster)
                         Assert.True(F.frmCreate.chkNewRoster.Checked)
                         Assert.False(F.frmCreate.chkDefault.Checked)
                         oUI.Press(F.frmCreate.butNext)
                         oUI.WaitFor(Function() F.frmCreate2.Visible)
                         oUI.Press(F.frmCreate2.butNext)
                         oUI.WaitFor(Function() F.frmCreate3.Visible)
                         oUI.Press(F.frmCreate3.butNext)
                         oUI.WaitFor(Function() F.frmLoadLeague.Visible, 600)

                         Dim oUSFirst As New HashSet(Of String)(Column("SELECT FirstName FROM USFirstName", "FirstName"))
                         Dim oUSLast As New HashSet(Of String)(Column("SELECT LastName FROM USLastName", "LastName"))
                         Dim oFirst As New HashSet(Of String)(Column("SELECT FirstName, Country FROM NonUSFirstName", "FirstName", "Country"))
                         Dim oLast As New HashSet(Of String)(Column("SELECT LastName, Country FROM NonUSLastName", "LastName", "Country"))
                         Dim oColleges As New HashSet(Of String)(Column("SELECT SchoolName FROM Colleges", "SchoolName"))
                         ' Maps each country Id to its name, which is the form the non-US name
                         ' sets carry after the "|".
                         Dim oCountries = Column("SELECT Id, Country FROM Countries", "Id", "Country").ToDictionary(Function(s) CInt(s.Split("|"c)(0)), Function(s) s.Split("|"c)(1))
                         ' The key is the text before the first "|", and the value keeps
                         ' "First|Last". For example, "12|Ann|Lee" gives key 12 and value
                         ' "Ann|Lee".
                         Dim oShipped = Column("SELECT PlayerID, FirstName, LastName FROM Players_Pre", "PlayerID", "FirstName", "LastName").ToDictionary(Function(s) CInt(s.Split("|"c)(0)), Function(s) s.Substring(s.IndexOf("|"c) + 1))

                         Dim iRenamed As Integer = 0
                         For i As Integer = 1 To TORMETIX.modGlobal.PlayerList.Count
                             Dim oPlayer = TORMETIX.modGlobal.PlayerList.Item(i)
                             Dim sName As String = oPlayer.GetFirstName & " " & oPlayer.GetLastName & " (" & oPlayer.Country & ")"
                             ' Country 1 counts as the US, and only these players are also checked
                             ' against the Colleges table.
                             If oPlayer.Country = 1 Then
                                 Assert.True(oUSFirst.Contains(oPlayer.GetFirstName) And oUSLast.Contains(oPlayer.GetLastName), sName)
                                 Assert.True(oColleges.Contains(oPlayer.GetCollege), sName & " from " & oPlayer.GetCollege)
                             Else
                                 ' A Country code missing from Countries raises
                                 ' KeyNotFoundException here, which fails the test.
                                 Dim sCountry As String = oCountries(oPlayer.Country)
                                 Assert.True(oFirst.Contains(oPlayer.GetFirstName & "|" & sCountry) And oLast.Contains(oPlayer.GetLastName & "|" & sCountry), sName)
                             End If
                             ' Only players found in Players_Pre count. With 400 shipped players,
                             ' the assert below needs more than 360 of them renamed.
                             If oShipped.ContainsKey(oPlayer.PlayerID) AndAlso oShipped(oPlayer.PlayerID) <> oPlayer.GetFirstName & "|" & oPlayer.GetLastName Then iRenamed += 1
                         Next
                         ' The names are drawn anew, not the shipped roster's.
                         Assert.True(iRenamed > oShipped.Count * 0.9, iRenamed & " of " & oShipped.Count & " shipped players got a new name")

                         For i As Integer = 1 To TORMETIX.modGlobal.NonPlayerList.Count
                             Dim oStaff = TORMETIX.modGlobal.NonPlayerList.Item(i)
                             ' Human-run staff members are not checked.
                             If Not oStaff.IsHuman Then Assert.True(oUSFirst.Contains(oStaff.GetFirstName) And oUSLast.Contains(oStaff.GetLastName), oStaff.GetFirstName & " " & oStaff.GetLastName)
                         Next
                     End Sub)
    End Sub

End Class
