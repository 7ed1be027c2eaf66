' Gathers controls whose names are a prefix, a run of digits and a suffix into an array indexed by
' that number, and lays out single controls in a container. The three public builders only choose
' the search roots (a form, one panel or two panels) and pass them to BuildArray. BuildArray fills
' a sorted list through the recursive FindControls and then sizes and types the array from it.
Option Strict Off
Option Explicit On

Module ControlArrayUtils
    '===========================================================================================
    'Builds a control array from the controls named prefix & index & suffix (labPick1, labPick2 ...).
    'The array is typed by its controls, so it can be assigned to a Label(), PictureBox() ... field,
    'and each control sits at the index its name carries; the missing indices stay Nothing.
    '===========================================================================================

    Public Function getControlArray(ByVal frm As Control, ByVal sPrefix As String, ByVal sSuffix As String) As Object
        getControlArray = BuildArray(New Control() {frm}, sPrefix, sSuffix)
    End Function

    Public Function getControlArrayPanel(ByVal frm As Control, ByVal oPanel As Control, ByVal sPrefix As String, ByVal sSuffix As String) As Object
        getControlArrayPanel = BuildArray(New Control() {oPanel}, sPrefix, sSuffix)
    End Function

    Public Function getControlArrayTwoPanel(ByVal frm As Control, ByVal oPanel1 As Control, ByVal oPanel2 As Control, ByVal sPrefix As String, ByVal sSuffix As String) As Object
        getControlArrayTwoPanel = BuildArray(New Control() {oPanel1, oPanel2}, sPrefix, sSuffix)
    End Function

    Private Function BuildArray(ByVal oParents() As Control, ByVal sPrefix As String, ByVal sSuffix As String) As Object
        Dim colFound As New SortedList(Of Integer, Control)
        Dim oParent As Control
        For Each oParent In oParents
            FindControls(oParent, sPrefix, sSuffix, colFound)
        Next
        ' When no control matches, the result is Nothing rather than an empty array.
        If colFound.Count = 0 Then Return Nothing

        ' The element type starts as the first control's type and climbs its base types until
        ' every control fits: Labels alone give Label(), while a Label mixed with a PictureBox
        ' falls back to Control().
        Dim oType As Type = colFound.Values(0).GetType()
        Dim oControl As Control
        For Each oControl In colFound.Values
            Do While Not oType.IsInstanceOfType(oControl)
                oType = oType.BaseType
            Loop
        Next
        ' The length is the highest number plus one, so names ending 1, 2 and 5 give six slots,
        ' and 0, 3 and 4 stay Nothing.
        Dim aResult As Array = Array.CreateInstance(oType, colFound.Keys(colFound.Count - 1) + 1)
        Dim iIndex As Integer
        For Each iIndex In colFound.Keys
            aResult.SetValue(colFound(iIndex), iIndex)
        Next
        Return aResult
    End Function

    Private Sub FindControls(ByVal oParent As Control, ByVal sPrefix As String, ByVal sSuffix As String, ByVal colFound As SortedList(Of Integer, Control))
        Dim oControl As Control
        Dim sNumber As String
        For Each oControl In oParent.Controls
            ' The length test leaves at least one character between prefix and suffix, and both
            ' ends match case-insensitively.
            If oControl.Name.Length > sPrefix.Length + sSuffix.Length AndAlso oControl.Name.StartsWith(sPrefix, StringComparison.OrdinalIgnoreCase) AndAlso oControl.Name.EndsWith(sSuffix, StringComparison.OrdinalIgnoreCase) Then
                sNumber = oControl.Name.Substring(sPrefix.Length, oControl.Name.Length - sPrefix.Length - sSuffix.Length)
                ' Trimming the digits leaves nothing only when the middle is all digits. The first
                ' control found keeps its number, so a later labPick01 is skipped once labPick1
                ' holds 1.
                If sNumber.Length > 0 AndAlso sNumber.Trim("0123456789".ToCharArray()).Length = 0 AndAlso Not colFound.ContainsKey(CInt(sNumber)) Then
                    colFound.Add(CInt(sNumber), oControl)
                End If
            End If
            ' Every child is searched, matched or not, so controls inside nested containers are
            ' found too.
            FindControls(oControl, sPrefix, sSuffix, colFound)
        Next
    End Sub

    ' Lays a control out as the forms' designers do: named, placed, sized, captioned and added to its
    ' container; returns the control.
    Public Function LayControl(ByVal oControl As System.Windows.Forms.Control, ByVal sName As String, ByVal oParent As System.Windows.Forms.Control, ByVal iLeft As Integer, ByVal iTop As Integer, ByVal iWidth As Integer, ByVal iHeight As Integer, Optional ByVal sText As String = "") As System.Windows.Forms.Control
        oControl.Name = sName
        oControl.Location = New System.Drawing.Point(iLeft, iTop)
        oControl.Size = New System.Drawing.Size(iWidth, iHeight)
        oControl.Text = sText
        ' The control is added only after its name, position, size and text are set.
        oParent.Controls.Add(oControl)
        Return oControl
    End Function

End Module
