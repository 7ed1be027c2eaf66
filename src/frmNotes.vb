' Loads and saves a free-text coach note in the CoachNotes table of the loaded coach's save file.
' ShowNotes hides the form, seeds a "none" row if the table is empty, fills the text box, then
' shows the form. Closing the form writes the text back to the row whose CoachID equals
' UserLoaded. Each method opens and releases its own database and recordset. Both skip database
' work when UserLoaded is zero or less.
Option Strict On
Option Explicit On

Public Class frmNotes

    ''' <summary>
    ''' Shared by both methods but reopened and released within each, so never valid between calls.
    ''' </summary>
    Dim ObjDB As DAO.Database
    Dim rsDB As DAO.Recordset
    Dim DBFile As String

    Sub ShowNotes()
        Dim NoteQuery As String

        Me.Visible = False

        If UserLoaded > 0 Then

            ' Path such as saves\First_Last.coa under the program folder; the close handler must
            ' build the same path.
            DBFile = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
            DAODBEngine_definst.SetOption(62, 15000)
            ObjDB = DAODBEngine_definst.OpenDatabase(DBFile, True, False, ";pwd=tcbenter")
            rsDB = ObjDB.OpenRecordset("CoachNotes")

            ' Seeding a row ensures the read below and the later Edit on close find a record.
            If rsDB.RecordCount = 0 Then
                rsDB.AddNew()
                rsDB.Fields("Notes").Value = "none"
                rsDB.Fields("CoachID").Value = UserLoaded
                rsDB.Update(1, False)
            End If

            rsDB.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsDB)

            NoteQuery = "SELECT * FROM CoachNotes"
            rsDB = ObjDB.OpenRecordset(NoteQuery)

            ' Takes the first row returned by the unfiltered query.
            txtNotes.Text = CStr(rsDB.Fields("Notes").Value)

            rsDB.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rsDB)
            ObjDB.Close()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(ObjDB)

        End If

        ' Shown even when no coach is loaded, leaving the text box unchanged.
        Me.Visible = True
    End Sub

    Private Sub frmNotes_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim NoteQuery As String

        If UserLoaded <= 0 Then Exit Sub

        DBFile = My.Application.Info.DirectoryPath & "\saves\" & NonPlayerList.Item(UserLoaded).GetFirstName & "_" & NonPlayerList.Item(UserLoaded).GetLastName & ".coa"
        DAODBEngine_definst.SetOption(62, 15000)
        ObjDB = DAODBEngine_definst.OpenDatabase(DBFile, True, False, ";pwd=tcbenter")

        NoteQuery = "SELECT * FROM CoachNotes WHERE CoachID = " & CStr(UserLoaded)
        rsDB = ObjDB.OpenRecordset(NoteQuery)

        'save update on form close
        rsDB.Edit()
        ' Any text, including empty, overwrites the stored note.
        rsDB.Fields("Notes").Value = txtNotes.Text
        rsDB.Update(1, False)

        rsDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(rsDB)
        ObjDB.Close()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(ObjDB)

    End Sub
End Class
