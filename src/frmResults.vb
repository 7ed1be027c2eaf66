''' <summary>
''' Hides the results text box caret by calling HideCaret whenever the box gains focus or its text
''' changes.
''' </summary>
Public Class frmResults
    Private Sub txtResults_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResults.TextChanged
        HideCaret(txtResults.Handle.ToInt32)
    End Sub
    Private Sub txtResults_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResults.Enter
        HideCaret(txtResults.Handle.ToInt32)
    End Sub
End Class
