''' <summary>
''' Decides whether a jersey number is free on a team. JerseyCheck rejects a number if it is retired
''' for the team in the working save database or worn by a current player. InitialJerseyCheck checks
''' only current players and excludes one given player. JerseyCheck refills the module-level iJer
''' array and iNumOfRet count on every call.
''' </summary>
Module modJerseyCheck
    Dim iJer(100) As Short
    Dim iNumOfRet As Short
    Public Function JerseyCheck(ByVal iTeam As Short, ByVal iJersey As Short) As Boolean
        Dim bJer As Boolean
        Dim iTmp As Short
        Dim sn As DAO.Database
        Dim rs As DAO.Recordset


        ' Filling slots 1 to 100 with -1 stops retired numbers left over from an earlier call, for
        ' another team, from matching.
        For iTmp = 1 To 100
            iJer(iTmp) = -1
        Next iTmp

        bJer = True

        iNumOfRet = 0
        ' The working save file is opened with the exclusive and read-only flags set.
        sn = DAODBEngine_definst.OpenDatabase(My.Application.Info.DirectoryPath & "\saves\working.pbb", True, True)
        rs = sn.OpenRecordset("RetiredJerseys")
        With rs
            Do Until .EOF = True
                ' The whole RetiredJerseys table is read, and rows for other teams are filtered
                ' out here.
                If .Fields("TeamID").Value = iTeam Then
                    iNumOfRet = iNumOfRet + 1
                    iJer(iNumOfRet) = .Fields("JerseyNumber").Value
                End If
                .MoveNext()
            Loop
            .Close()
        End With
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rs)
        sn.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(sn)


        For iTmp = 1 To TeamList.Item(iTeam).NumPlayers
            If PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(iTmp)).JerseyNum = iJersey Then
                bJer = False
            End If
        Next iTmp
        ' All 100 slots are scanned rather than just iNumOfRet; the -1 filler keeps unused slots
        ' from matching.
        For iTmp = 1 To 100
            If iJer(iTmp) = iJersey Then
                bJer = False
            End If
        Next iTmp
        JerseyCheck = bJer
    End Function

    Public Function InitialJerseyCheck(ByVal iTeam As Short, ByVal iJersey As Short, ByVal iPlayer As Short) As Boolean
        Dim bJer As Boolean
        Dim iTmp As Short
        bJer = True

        For iTmp = 1 To TeamList.Item(iTeam).NumPlayers
            ' Skipping iPlayer lets a player keep the number he already wears.
            If PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(iTmp)).JerseyNum = iJersey And PlayerList.Item(TeamList.Item(iTeam).GetCurrentPlayers(iTmp)).PlayerID <> iPlayer Then
                bJer = False
            End If
        Next iTmp
        InitialJerseyCheck = bJer
    End Function

End Module
