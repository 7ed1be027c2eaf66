' Three report builders each write one HTML page into a folder under the application's saves
' directory, chosen by League.GetSaveName(0) and sPath. Each one fills in default paths, makes
' sure the folder exists, and opens the page on file number 4. It then writes a banner table and a
' title row flanked by two league logos. The listing itself comes from a separate output routine,
' called while file 4 is still open, before the page is closed off. All three share file number 4,
' so they must not run while anything else holds that number.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Module modReports

    ''' <summary>
    ''' The parameters are ByRef, so when a caller passes a variable holding an empty string, that
    ''' variable receives the default written here.
    ''' </summary>
    Public Sub CreateFAReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")

        ' The value is joined straight onto the save name and then onto the file name, so it needs
        ' a leading and a trailing backslash.
        If sPath = "" Then
            sPath = "\HTML\"
        End If

        ' The image path is relative to the written page. With the default sPath and a save name
        ' without separators, the page sits in saves\<name>\HTML\, and three "../" steps climb
        ' back to the application folder before HTML/images/.
        If sImage = "" Then
            sImage = "../../../HTML/images/"
        End If

        ' An empty sLogo takes the league's logo path. It is later joined directly with each
        ' GetLeagueLogoPath result, so it must end in a separator if it names a folder.
        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If


        Dim sLeague As String
        Dim sTeam As String
        Dim nLeague As Short
        Dim nTeam As Short

        Dim szName As String

        ' Dir with FileAttribute.Directory returns an empty string when nothing matches, and that
        ' is taken to mean the folder is missing.
        szName = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)

        ' The folder is created before FileOpen, which cannot create a file in a folder that does
        ' not exist.
        If szName = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' OpenMode.Output replaces any earlier FA.html, so each run writes the page fresh. Nothing
        ' catches errors here, so a failure before FileClose leaves file 4 open.
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "FA.html", OpenMode.Output)

        'output#4
        PrintLine(4, "<html>")
        PrintLine(4)
        PrintLine(4, "<head>")
        PrintLine(4, "<title>Free Agent Pool</title>")
        PrintLine(4, "</head>")
        PrintLine(4)
        PrintLine(4, "<body>")

        ' The banner row keeps an empty 125-wide cell on the left, so the 670-wide banner lines up
        ' over the middle of the title row below it.
        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""89"" width=""125"">")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""89"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")

        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td width=""75"">")
        ' GetLeagueLogoPath is called with 1 for the left logo and 2 for the right logo, framing
        ' the centred title.
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""645"">")
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">Free Agent Pool</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(2) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")

        ' The player ratings are written into the same open file, between the header above and the
        ' closing tags below.
        Call OutputFARatings(True)



        ' This is written after the ratings routine returns, so any table that routine leaves open
        ' is closed before the body ends.
        PrintLine(4, "</TABLE>")

        PrintLine(4, "</body>")
        PrintLine(4, "</html>")
        ' Closing releases file number 4 for the other report builders, which open the same
        ' number.
        FileClose(4)

    End Sub
    ''' <summary>
    ''' This follows the same steps as CreateFAReport but writes Rookies.html. Its banner row
    ''' instead has a small logo image on the left and a shorter banner.
    ''' </summary>
    Public Sub CreateRookieReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")

        If sPath = "" Then
            sPath = "\HTML\"
        End If

        If sImage = "" Then
            sImage = "../../../HTML/images/"
        End If

        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If

        Dim sLeague As String
        Dim sTeam As String
        Dim nLeague As Short
        Dim nTeam As Short

        Dim szName As String

        szName = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)

        If szName = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' Like the other reports, this overwrites any earlier Rookies.html in the same folder.
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "Rookies.html", OpenMode.Output)

        'output#4
        PrintLine(4, "<html>")
        PrintLine(4)
        PrintLine(4, "<head>")
        PrintLine(4, "<title>Rookie Report</title>")
        PrintLine(4, "</head>")
        PrintLine(4)
        PrintLine(4, "<body>")

        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""33"" width=""125"">")
        ' This cell holds a 116x45 image instead of the empty spacer cell used by the other two
        ' reports.
        PrintLine(4, "      <div align=""center""><img width=""116"" height=""45"" src=""" & sImage & "tpb_logo.jpg ""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""33"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg "" width=""595"" height=""24""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")


        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""645"">")
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">Rookie Report</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(2) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")

        ' The prospect listing fills the page body while file 4 is open.
        OutputRookieProspects()

        PrintLine(4, "</TABLE>")

        PrintLine(4, "</body>")
        PrintLine(4, "</html>")
        FileClose(4)

    End Sub
    ''' <summary>
    ''' This builds the coaching pool page as FACoach.html. It uses the same defaults and folder
    ''' check as the player report, with one fewer blank line in the head section.
    ''' </summary>
    Public Sub CreateCoachFAReport(Optional ByRef sPath As String = "", Optional ByRef sImage As String = "", Optional ByRef sLogo As String = "")

        Dim lFile As Object
        If sPath = "" Then
            sPath = "\HTML\"
        End If

        If sLogo = "" Then
            sLogo = League.GetLogoPath
        End If

        If sImage = "" Then
            sImage = "../../../HTML/images/"
        End If

        Dim sLeague As String
        Dim sTeam As String
        Dim nLeague As Short
        Dim nTeam As Short
        Dim szName As String

        szName = Dir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath, FileAttribute.Directory)

        If szName = "" Then
            MkDir(My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath)
        End If

        ' This uses the same fixed file number 4, so it cannot run while another report still has
        ' that number open.
        FileOpen(4, My.Application.Info.DirectoryPath & "\saves\" & League.GetSaveName(0) & sPath & "FACoach.html", OpenMode.Output)

        PrintLine(4, "<html>")
        PrintLine(4, "<head>")
        PrintLine(4, "<title>Coaching Free Agent Pool</title>")
        PrintLine(4, "</head>")
        PrintLine(4, "<body>")

        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td height=""89"" width=""125"">")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td height=""89"" width=""670"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sImage & "htmlbanner.jpg"" width=""670"" height=""89""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")

        PrintLine(4, "<table width=""795"" border=""0"">")
        PrintLine(4, "  <tr>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(1) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""645"">")
        PrintLine(4, "      <div align=""center""><font face=""Slicker"" size=""5"">Available Coaches</font></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "    <td width=""75"">")
        PrintLine(4, "      <div align=""center""><img src=""" & sLogo & League.GetLeagueLogoPath(2) & """ width=""125"" height=""125""></div>")
        PrintLine(4, "    </td>")
        PrintLine(4, "  </tr>")
        PrintLine(4, "</table>")
        PrintLine(4, "<br>")

        ' The coach listing goes into the open file ahead of the closing </TABLE>, </body> and
        ' </html> tags.
        OutputCoachFARatings()

        PrintLine(4, "</TABLE>")

        PrintLine(4, "</body>")
        PrintLine(4, "</html>")
        ' The page is complete only after this close, because anything left in the buffer is
        ' written out here.
        FileClose(4)

    End Sub

End Module
