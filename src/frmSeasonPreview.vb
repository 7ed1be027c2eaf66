' Declares a Windows Forms dialog as private fields: Cancel, OK, Previous and Next buttons,
' panels, picture boxes and labels, plus Short counters and arrays of PictureBox and Label
' references. The constructor's only step is InitializeComponent, so these fields should be used
' only after construction has finished. Dispose releases the components container before handing
' cleanup to the base Form. The file keeps no other state and has no event handlers, so any
' ordering beyond construction then disposal lies with code that uses these fields.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSeasonPreview
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' None of these controls is declared WithEvents, so a Handles clause cannot target them. Any
    ''' event handler must be attached with AddHandler after the control has been created.
    ''' </summary>
    Private Panel1 As System.Windows.Forms.Panel
    Private cmdCancel As System.Windows.Forms.Button
    Private cmdOK As System.Windows.Forms.Button
    Private B0AAA As System.Windows.Forms.PictureBox
    Private C0AA1 As System.Windows.Forms.PictureBox
    Private PictureBox6 As System.Windows.Forms.PictureBox
    Private PictureBox7 As System.Windows.Forms.PictureBox
    Private PictureBox8 As System.Windows.Forms.PictureBox
    Private PictureBox9 As System.Windows.Forms.PictureBox
    Private PictureBox10 As System.Windows.Forms.PictureBox
    Private PictureBox11 As System.Windows.Forms.PictureBox
    Private PictureBox12 As System.Windows.Forms.PictureBox
    Private PictureBox13 As System.Windows.Forms.PictureBox
    Private PictureBox14 As System.Windows.Forms.PictureBox
    Private B1AAA As System.Windows.Forms.PictureBox
    Private C1AA1 As System.Windows.Forms.PictureBox
    Private PictureBox15 As System.Windows.Forms.PictureBox
    Private PictureBox16 As System.Windows.Forms.PictureBox
    Private PictureBox17 As System.Windows.Forms.PictureBox
    Private PictureBox18 As System.Windows.Forms.PictureBox
    Private PictureBox19 As System.Windows.Forms.PictureBox
    Private PictureBox20 As System.Windows.Forms.PictureBox
    Private PictureBox21 As System.Windows.Forms.PictureBox
    Private PictureBox22 As System.Windows.Forms.PictureBox
    Private PictureBox23 As System.Windows.Forms.PictureBox
    Private PictureBox24 As System.Windows.Forms.PictureBox
    Private B2AAA As System.Windows.Forms.PictureBox
    Private C2AA1 As System.Windows.Forms.PictureBox
    Private PictureBox25 As System.Windows.Forms.PictureBox
    Private PictureBox26 As System.Windows.Forms.PictureBox
    Private PictureBox27 As System.Windows.Forms.PictureBox
    Private PictureBox28 As System.Windows.Forms.PictureBox
    Private Label1 As System.Windows.Forms.Label
    Private PictureBox29 As System.Windows.Forms.PictureBox
    Private Label2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private Label4 As System.Windows.Forms.Label
    Private Label5 As System.Windows.Forms.Label
    Private B3AAA As System.Windows.Forms.Label
    Private C3AA1 As System.Windows.Forms.Label
    Private cmdPrevious As System.Windows.Forms.Button
    Private cmdNext As System.Windows.Forms.Button
    Private Label6 As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Label8 As System.Windows.Forms.Label
    Private Label9 As System.Windows.Forms.Label
    Private Label10 As System.Windows.Forms.Label
    Private Label11 As System.Windows.Forms.Label
    Private Label12 As System.Windows.Forms.Label
    Private Label13 As System.Windows.Forms.Label
    Private B4AAA As System.Windows.Forms.Panel
    Private C4AA1 As System.Windows.Forms.Label
    Private Label14 As System.Windows.Forms.Label
    Private Label15 As System.Windows.Forms.Label
    Private Label16 As System.Windows.Forms.Label
    Private Label17 As System.Windows.Forms.Label
    Private Label18 As System.Windows.Forms.Label
    Private Label19 As System.Windows.Forms.Label
    Private Label20 As System.Windows.Forms.Label
    Private Label21 As System.Windows.Forms.Label
    Private Label22 As System.Windows.Forms.Label
    Private Label23 As System.Windows.Forms.Label
    Private B5AAA As System.Windows.Forms.Label
    Private C5AA1 As System.Windows.Forms.Label
    Private Label24 As System.Windows.Forms.Label
    Private Label25 As System.Windows.Forms.Label
    Private Label26 As System.Windows.Forms.Label
    Private Label27 As System.Windows.Forms.Label
    Private Label28 As System.Windows.Forms.Label
    Private Label29 As System.Windows.Forms.Label
    Private Label30 As System.Windows.Forms.Label
    Private Label31 As System.Windows.Forms.Label
    Private Label32 As System.Windows.Forms.Label
    Private Label33 As System.Windows.Forms.Label
    Private B6AAA As System.Windows.Forms.Label
    Private C6AA1 As System.Windows.Forms.Label
    Private Label34 As System.Windows.Forms.Label
    Private Label35 As System.Windows.Forms.Label
    Private Label36 As System.Windows.Forms.Label
    Private Label37 As System.Windows.Forms.Label
    Private Label38 As System.Windows.Forms.Label
    Private Label39 As System.Windows.Forms.Label
    Private Label40 As System.Windows.Forms.Label
    Private Label41 As System.Windows.Forms.Label
    Private Label42 As System.Windows.Forms.Label
    Private Label43 As System.Windows.Forms.Label
    Private B7AAA As System.Windows.Forms.Label
    Private C7AA1 As System.Windows.Forms.Label
    Private Label44 As System.Windows.Forms.Label
    Private Label45 As System.Windows.Forms.Label
    Private Label46 As System.Windows.Forms.Label
    Private PictureBox30 As System.Windows.Forms.PictureBox
    Private Label47 As System.Windows.Forms.Label
    Private Label48 As System.Windows.Forms.Label
    Private Label49 As System.Windows.Forms.Label
    Private Label50 As System.Windows.Forms.Label
    Private Label51 As System.Windows.Forms.Label
    Private Button1 As System.Windows.Forms.Button
    Private B8AAA As System.Windows.Forms.PictureBox
    Private C8AA1 As System.Windows.Forms.PictureBox
    Private PictureBox31 As System.Windows.Forms.PictureBox
    Private PictureBox32 As System.Windows.Forms.PictureBox
    Private PictureBox33 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Short holds values from -32768 to 32767 and starts at 0. Arithmetic that leaves that range
    ''' raises an OverflowException unless overflow checks are turned off.
    ''' </summary>
    Private intMax As Short
    Private intLast As Short

    ''' <summary>
    ''' VB array bounds are inclusive, so 0 To 2 gives three elements at indices 0, 1 and 2, each
    ''' starting at 0.
    ''' </summary>
    Private intCheck(0 To 2) As Short

    ''' <summary>
    ''' These arrays are declared without a size, so each one is Nothing until it is assigned or
    ''' given a size with ReDim. Indexing one before that throws a NullReferenceException.
    ''' </summary>
    Private objImage() As PictureBox
    Private objText() As PictureBox
    Private objLabel() As Label
    Private lblLabel() As Label
    Private B9AAA() As Label
    Private C9AA1() As Label
    ''' <summary>
    ''' The six lblLine arrays have the same element type. Code that walks them together must size
    ''' them alike, or indexing past the shortest one throws an IndexOutOfRangeException.
    ''' </summary>
    Private lblLine1() As Label
    Private lblLine2() As Label
    Private lblLine3() As Label
    Private lblLine4() As Label
    Private lblLine5() As Label
    Private lblLine6() As Label

    ''' <summary>
    ''' The constructor does nothing besides InitializeComponent. Any code that reads the control
    ''' fields should run only after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when components.Dispose throws. Without it,
        ' the form's own handle and child controls could be left undisposed.
        Try
            ' When disposing is False, the call comes from finalization, and managed objects such
            ' as the container must not be touched then. The Nothing check covers a form that
            ' never created a components container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form call runs last, after the container has been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
