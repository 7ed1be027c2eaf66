' Declares the designer half of an awards form: the control fields it lays out, module-level
' working storage, and disposal of the form's component container. Beside the controls it holds
' paired counters, 12-slot total and value arrays, four 6-by-12 grids with per-row count arrays, a
' 1001-entry string table for city code conversion, and DAO database, recordset and name fields.
' Two ArrayLists are created as field initializers, so they exist before InitializeComponent runs
' in the constructor. Dispose releases the components container only on an explicit dispose, then
' always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAwards
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared without WithEvents, so methods cannot bind to their events through
    ''' Handles clauses and must use AddHandler instead.
    ''' </summary>
    Private Button1 As System.Windows.Forms.Button
    Private ComboBox1 As System.Windows.Forms.ComboBox
    Private ComboBox2 As System.Windows.Forms.ComboBox
    Private PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly.
    ''' </summary>
    Private Timer1 As System.Windows.Forms.Timer
    Private PictureBox2 As System.Windows.Forms.PictureBox
    Private Panel1 As System.Windows.Forms.Panel
    Private PictureBox3 As System.Windows.Forms.PictureBox
    Private PictureBox4 As System.Windows.Forms.PictureBox
    Private Label1 As System.Windows.Forms.Label
    Private Label2 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private Label4 As System.Windows.Forms.Label
    Private Label5 As System.Windows.Forms.Label
    Private Panel2 As System.Windows.Forms.Panel
    Private Label6 As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Label8 As System.Windows.Forms.Label
    Private Label9 As System.Windows.Forms.Label
    Private Label10 As System.Windows.Forms.Label
    Private Label11 As System.Windows.Forms.Label
    Private PictureBox5 As System.Windows.Forms.PictureBox
    Private PictureBox6 As System.Windows.Forms.PictureBox
    Private Label12 As System.Windows.Forms.Label
    Private Label13 As System.Windows.Forms.Label
    Private Panel3 As System.Windows.Forms.Panel
    Private Label14 As System.Windows.Forms.Label
    Private Label15 As System.Windows.Forms.Label
    Private Label16 As System.Windows.Forms.Label
    Private Label17 As System.Windows.Forms.Label
    Private Label18 As System.Windows.Forms.Label
    Private Label19 As System.Windows.Forms.Label
    Private Label20 As System.Windows.Forms.Label
    Private Label21 As System.Windows.Forms.Label
    Private PictureBox7 As System.Windows.Forms.PictureBox
    Private PictureBox8 As System.Windows.Forms.PictureBox
    Private Label22 As System.Windows.Forms.Label
    Private Label23 As System.Windows.Forms.Label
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
    Private PictureBox9 As System.Windows.Forms.PictureBox
    Private PictureBox10 As System.Windows.Forms.PictureBox
    Private Label34 As System.Windows.Forms.Label
    Private Label35 As System.Windows.Forms.Label
    Private Label36 As System.Windows.Forms.Label
    Private Label37 As System.Windows.Forms.Label
    Private Label38 As System.Windows.Forms.Label
    Private Label39 As System.Windows.Forms.Label
    Private Label40 As System.Windows.Forms.Label
    Private PictureBox11 As System.Windows.Forms.PictureBox
    Private PictureBox12 As System.Windows.Forms.PictureBox
    Private Label41 As System.Windows.Forms.Label
    Private Label42 As System.Windows.Forms.Label
    Private Label43 As System.Windows.Forms.Label
    Private Label44 As System.Windows.Forms.Label
    Private Label45 As System.Windows.Forms.Label
    Private Label46 As System.Windows.Forms.Label
    Private Label47 As System.Windows.Forms.Label
    Private PictureBox13 As System.Windows.Forms.PictureBox
    Private PictureBox14 As System.Windows.Forms.PictureBox
    Private Label48 As System.Windows.Forms.Label
    Private Label49 As System.Windows.Forms.Label
    Private Label50 As System.Windows.Forms.Label
    Private Label51 As System.Windows.Forms.Label
    Private Label52 As System.Windows.Forms.Label
    Private Label53 As System.Windows.Forms.Label
    Private Label54 As System.Windows.Forms.Label
    Private PictureBox15 As System.Windows.Forms.PictureBox
    Private PictureBox16 As System.Windows.Forms.PictureBox
    Private Label55 As System.Windows.Forms.Label
    Private Label56 As System.Windows.Forms.Label
    Private Label57 As System.Windows.Forms.Label
    Private Label58 As System.Windows.Forms.Label
    Private Label59 As System.Windows.Forms.Label
    Private Label60 As System.Windows.Forms.Label
    Private Label61 As System.Windows.Forms.Label
    Private PictureBox17 As System.Windows.Forms.PictureBox
    Private PictureBox18 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Short holds -32768 to 32767, and VB raises an OverflowException if a count goes past that.
    ''' </summary>
    Private firstCount As Short
    Private secondCount As Short

    ''' <summary>
    ''' VB array bounds give the top index, so (11) makes 12 elements, indexed 0 through 11.
    ''' </summary>
    Private firstTotals(11) As Short
    Private secondTotals(11) As Short
    ''' <summary>
    ''' groupCount is declared apart from the arrays, so nothing here ties its value to their
    ''' 12-slot size.
    ''' </summary>
    Private groupCount As Short
    Private firstValues(11) As Short
    Private secondValues(11) As Short

    ''' <summary>
    ''' (5, 11) makes 6 rows by 12 columns, 72 Short cells, all starting at zero.
    ''' </summary>
    Private firstGrid(5, 11) As Short
    Private secondGrid(5, 11) As Short
    ''' <summary>
    ''' Its six entries match the first dimension of firstGrid and secondGrid.
    ''' </summary>
    Private gridCounts(5) As Short
    Private thirdGrid(5, 11) As Short
    Private fourthGrid(5, 11) As Short
    ''' <summary>
    ''' thirdCounts and fourthCounts likewise each have six entries, matching the row count of
    ''' thirdGrid and fourthGrid.
    ''' </summary>
    Private thirdCounts(5) As Short
    Private fourthCounts(5) As Short

    ' Converts AIF CODE to DB CITIES recordset ABB CODE for those cities which need conversion
    Private cityCodeConversion(1000) As String

    ' Data Base Vars Created
    Private db As DAO.Database
    ''' <summary>
    ''' Stays Nothing until a recordset is assigned, so any use before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Private rs As DAO.Recordset
    Private dbName As String
    ''' <summary>
    ''' A Short, so record totals above 32767 cannot be held here.
    ''' </summary>
    Private recordCount As Short
    ' ************************

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' These lists hold untyped Object items, so every read needs a cast back to the stored type.
    ''' </summary>
    Private firstList As New ArrayList
    Private secondList As New ArrayList

    ''' <summary>
    ''' Marks the method as non-user code, so the debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' disposing is False when called from the finalizer, and managed objects such as the
            ' container are left alone then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same flag on so the base Form releases its window handle and child
            ' controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
