' Counts numbered player face photos into three ID-range totals, and closes open forms except a
' fixed set of frame screens and one named form.
Option Strict Off
Option Explicit On

Module modNavigation
    Public Sub LoadPhotoLimits()

        'Preload photo limits
        BlackEnd = 0
        WhiteEnd = 0
        AsianEnd = 0

        Dim lPlayerID As Short
        Dim sTemp As String

        ' Dir with a pattern starts listing matching file names without their path; each later
        ' argumentless Dir() returns the next one, then an empty string, which ends the loop.
        sTemp = Dir(My.Application.Info.DirectoryPath & "\graphics\players\fac\*.jpg")

        Do While sTemp <> ""

            ' Only names whose first three characters are numeric count: "123.jpg" adds to
            ' BlackEnd, "650.jpg" to WhiteEnd, "901.jpg" to AsianEnd, "ab1.jpg" is skipped.
            If IsNumeric(Left(sTemp, 3)) Then
                lPlayerID = CInt(Left(sTemp, 3))


                If lPlayerID < 500 Then
                    BlackEnd = BlackEnd + 1
                ElseIf lPlayerID < 900 Then
                    WhiteEnd = WhiteEnd + 1
                Else
                    AsianEnd = AsianEnd + 1
                End If
            End If

            sTemp = Dir()
        Loop

    End Sub

    ''' <summary>
    ''' When sName is frmMainMenu, frmOffice and frmCommishOffice are closed too. Otherwise they stay
    ''' open with the other fixed frames and sName (the screens that close call their CheckEmail).
    ''' </summary>
    Public Sub UnloadActiveForms(Optional ByRef sName As String = "")


        Dim iForm As Short

        If sName <> "frmMainMenu" Then

            ' Runs from last to first because Close removes a form from OpenForms, shifting later
            ' indexes; the collection is zero-based, hence iForm - 1.
            For iForm = My.Application.OpenForms.Count To 1 Step -1
                If (My.Application.OpenForms(iForm - 1).Name <> "frmBackground") And (My.Application.OpenForms(iForm - 1).Name <> "frmTopBar") And (My.Application.OpenForms(iForm - 1).Name <> "frmMainMenu") And (My.Application.OpenForms(iForm - 1).Name <> "frmPowerBar") And (My.Application.OpenForms(iForm - 1).Name <> "frmOffice") And (My.Application.OpenForms(iForm - 1).Name <> "frmCommishOffice") And (My.Application.OpenForms(iForm - 1).Name <> sName) Then
                    My.Application.OpenForms(iForm - 1).Close()

                End If

            Next iForm
        Else

            For iForm = My.Application.OpenForms.Count To 1 Step -1
                If (My.Application.OpenForms(iForm - 1).Name <> "frmBackground") And (My.Application.OpenForms(iForm - 1).Name <> "frmTopBar") And (My.Application.OpenForms(iForm - 1).Name <> "frmMainMenu") And (My.Application.OpenForms(iForm - 1).Name <> "frmPowerBar") And (My.Application.OpenForms(iForm - 1).Name <> sName) Then
                    My.Application.OpenForms(iForm - 1).Close()
                End If
            Next iForm

        End If
    End Sub
End Module
