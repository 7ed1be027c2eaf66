' Declares the controls and working state of a Windows Forms roster window, as a partial class
' that derives from Form. The fields fall into three kinds: control references, small counters and
' flags, and fixed-size Short arrays, with weekday-named DataTables and BindingSources sitting
' beside them. Every field is Private, so only members of this class, in any of its partial parts,
' can read or change them. The constructor runs InitializeComponent. The Dispose override releases
' the components container before handing disposal to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRoster
    Inherits Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The digit buttons are declared out of numeric order, with btnSix before btnOne. Declaration
    ''' order has no effect on how they behave.
    ''' </summary>
    Private btnZero As Button
    Private btnSix As Button
    Private btnOne As Button
    Private btnTwo As Button
    Private btnThree As Button
    Private btnFour As Button
    Private btnFive As Button
    Private btnSeven As Button
    Private btnEight As Button
    Private btnNine As Button
    Private btnASH As Button
    Private btnDSH As Button
    Private btnBJ As Button
    Private btnFJ As Button
    Private btnGB As Button
    Private btnBT As Button
    Private btnTS As Button
    Private btnPR As Button
    Private btnPB As Button
    Private btnLT As Button
    Private cboEmployee As ComboBox
    Private cboWeek As ComboBox
    Private FailurePnl As Panel
    Private FastEntryPnl As Panel
    Private FullScreenRosterPnl As Panel
    Private LoadingPnl As Panel
    Private LoadToPayrollTxt As TextBox
    Private ltpOne As PictureBox
    Private ltpTwo As PictureBox
    Private lblLoadToPayroll As Label
    Private lblLoadToPayrollStatus As Label
    Private lblLtpTwo As Label
    Private lblNoWeeks As Label
    Private lblPleaseWait As Label
    Private lblScreenDsp As Label
    Private lblWeekDays As Label
    Private lblWeekNumber As Label
    Private chkFastEntry As CheckBox
    Private OKbtn As Button
    Private printBtn As Button
    Private rdobtnMinusDel As Button
    Private rdobtnMinusIns As Button
    Private rdobtnPlusDel As Button
    Private rdobtnPlusIns As Button
    Private btnTG As Button
    Private btnPT As Button
    Private btnTD As Button
    Private RosterGrid1 As DataGridView
    ''' <summary>
    ''' There are seven BindingSource fields, one for each weekday from Sun to Sat, in the same
    ''' order as the seven DataTable fields further down. The declarations do not link a binding to
    ''' any table, so each binding has no data until its DataSource is set.
    ''' </summary>
    Private SunBinding As BindingSource
    Private MonBinding As BindingSource
    Private TueBinding As BindingSource
    Private WedBinding As BindingSource
    Private ThuBinding As BindingSource
    Private FriBinding As BindingSource
    Private SatBinding As BindingSource
    Private RosterGrid2 As DataGridView
    Private RosterBandingGrid As DataGridView
    Private ASHGrid As DataGridView
    Private DSHGrid As DataGridView
    Private BJGrid As DataGridView
    Private FJGrid As DataGridView
    Private cbArchive As ComboBox
    Private CalendarBtn As Button
    ''' <summary>
    ''' Day labels come in groups of seven, always ordered Sunday to Saturday. Code that indexes
    ''' them by day should keep that Sunday-first order.
    ''' </summary>
    Private lblSunAm As Label
    Private lblMonAm As Label
    Private lblTueAm As Label
    Private lblWedAm As Label
    Private lblThuAm As Label
    Private lblFriAm As Label
    Private lblSatAm As Label
    Private lblSunPm As Label
    Private lblMonPm As Label
    Private lblTuePm As Label
    Private lblWedPm As Label
    Private lblThuPm As Label
    Private lblFriPm As Label
    Private lblSatPm As Label
    Private lblSunHours As Label
    Private lblMonHours As Label
    Private lblTueHours As Label
    Private lblWedHours As Label
    Private lblThuHours As Label
    Private lblFriHours As Label
    Private lblSatHours As Label
    Private lblSunNotes As Label
    Private lblMonNotes As Label
    Private lblTueNotes As Label
    Private lblWedNotes As Label
    Private lblThuNotes As Label
    Private lblFriNotes As Label
    Private lblSatNotes As Label
    Private lblSunDate As Label
    Private lblMonDate As Label
    Private lblTueDate As Label
    Private lblWedDate As Label
    Private lblThuDate As Label
    Private lblFriDate As Label
    Private lblSatDate As Label
    Private lblSunNight As Label
    Private lblMonNight As Label
    Private lblTueNight As Label
    Private lblWedNight As Label
    Private lblThuNight As Label
    Private lblFriNight As Label
    Private lblSatNight As Label
    Private lblSunExtra As Label
    Private lblMonExtra As Label
    Private lblTueExtra As Label
    Private lblWedExtra As Label
    Private lblThuExtra As Label
    Private lblFriExtra As Label
    Private lblSatExtra As Label
    Private lblSunTotal As Label
    Private lblMonTotal As Label
    Private lblTueTotal As Label
    Private lblWedTotal As Label
    Private lblThuTotal As Label
    Private lblFriTotal As Label
    Private lblSatTotal As Label
    Private lblTotalHours As Label
    Private lblTotalDays As Label
    Private lblEmployeeName As Label
    Private lblWeekTotal As Label
    Private lblVacationDays As Label
    Private btnPrevWeek As Button
    Private btnNextWeek As Button
    Private Label1 As Label
    Private Label2 As Label
    Private Label3 As Label
    Private Label4 As Label
    Private Label5 As Label
    Private Label6 As Label
    Private Label7 As Label
    Private Label8 As Label
    Private Label9 As Label
    Private Label10 As Label
    Private Label11 As Label
    Private Label12 As Label
    Private Label13 As Label
    Private Label14 As Label
    Private Label15 As Label
    ''' <summary>
    ''' CheckBox1 through CheckBox75 are declared consecutively here, and CheckBox76 and CheckBox77
    ''' appear further down among other controls.
    ''' </summary>
    Private CheckBox1 As CheckBox
    Private CheckBox2 As CheckBox
    Private CheckBox3 As CheckBox
    Private CheckBox4 As CheckBox
    Private CheckBox5 As CheckBox
    Private CheckBox6 As CheckBox
    Private CheckBox7 As CheckBox
    Private CheckBox8 As CheckBox
    Private CheckBox9 As CheckBox
    Private CheckBox10 As CheckBox
    Private CheckBox11 As CheckBox
    Private CheckBox12 As CheckBox
    Private CheckBox13 As CheckBox
    Private CheckBox14 As CheckBox
    Private CheckBox15 As CheckBox
    Private CheckBox16 As CheckBox
    Private CheckBox17 As CheckBox
    Private CheckBox18 As CheckBox
    Private CheckBox19 As CheckBox
    Private CheckBox20 As CheckBox
    Private CheckBox21 As CheckBox
    Private CheckBox22 As CheckBox
    Private CheckBox23 As CheckBox
    Private CheckBox24 As CheckBox
    Private CheckBox25 As CheckBox
    Private CheckBox26 As CheckBox
    Private CheckBox27 As CheckBox
    Private CheckBox28 As CheckBox
    Private CheckBox29 As CheckBox
    Private CheckBox30 As CheckBox
    Private CheckBox31 As CheckBox
    Private CheckBox32 As CheckBox
    Private CheckBox33 As CheckBox
    Private CheckBox34 As CheckBox
    Private CheckBox35 As CheckBox
    Private CheckBox36 As CheckBox
    Private CheckBox37 As CheckBox
    Private CheckBox38 As CheckBox
    Private CheckBox39 As CheckBox
    Private CheckBox40 As CheckBox
    Private CheckBox41 As CheckBox
    Private CheckBox42 As CheckBox
    Private CheckBox43 As CheckBox
    Private CheckBox44 As CheckBox
    Private CheckBox45 As CheckBox
    Private CheckBox46 As CheckBox
    Private CheckBox47 As CheckBox
    Private CheckBox48 As CheckBox
    Private CheckBox49 As CheckBox
    Private CheckBox50 As CheckBox
    Private CheckBox51 As CheckBox
    Private CheckBox52 As CheckBox
    Private CheckBox53 As CheckBox
    Private CheckBox54 As CheckBox
    Private CheckBox55 As CheckBox
    Private CheckBox56 As CheckBox
    Private CheckBox57 As CheckBox
    Private CheckBox58 As CheckBox
    Private CheckBox59 As CheckBox
    Private CheckBox60 As CheckBox
    Private CheckBox61 As CheckBox
    Private CheckBox62 As CheckBox
    Private CheckBox63 As CheckBox
    Private CheckBox64 As CheckBox
    Private CheckBox65 As CheckBox
    Private CheckBox66 As CheckBox
    Private CheckBox67 As CheckBox
    Private CheckBox68 As CheckBox
    Private CheckBox69 As CheckBox
    Private CheckBox70 As CheckBox
    Private CheckBox71 As CheckBox
    Private CheckBox72 As CheckBox
    Private CheckBox73 As CheckBox
    Private CheckBox74 As CheckBox
    Private CheckBox75 As CheckBox
    Private TextBox1 As TextBox
    Private TextBox2 As TextBox
    Private TextBox3 As TextBox
    Private TextBox4 As TextBox
    Private TextBox5 As TextBox
    Private TextBox6 As TextBox
    Private TextBox7 As TextBox
    Private TextBox8 As TextBox
    Private TextBox9 As TextBox
    Private TextBox10 As TextBox
    Private TextBox11 As TextBox
    Private TextBox12 As TextBox
    Private TextBox13 As TextBox
    Private TextBox14 As TextBox
    Private TextBox15 As TextBox
    Private Button1 As Button
    Private Button2 As Button
    Private Button3 As Button
    Private Button8 As Button
    Private Button9 As Button
    Private Button10 As Button
    Private Button11 As Button
    Private Button12 As Button
    Private Button13 As Button
    Private Button14 As Button
    Private Button15 As Button
    Private Button16 As Button
    Private Panel1 As Panel
    Private Button17 As Button
    Private ComboBox1 As ComboBox
    Private ComboBox2 As ComboBox
    Private ComboBox3 As ComboBox
    Private ComboBox4 As ComboBox
    Private CheckBox76 As CheckBox
    Private Button18 As Button
    Private Button19 As Button
    Private Panel2 As Panel
    Private Button20 As Button
    Private Button21 As Button
    Private Label16 As Label
    Private WarningPnl As Panel
    Private Button22 As Button
    Private Button23 As Button
    Private Label17 As Label
    Private Label18 As Label
    Private Label19 As Label
    Private Label20 As Label
    Private Label21 As Label
    Private Label22 As Label
    Private Label23 As Label
    Private Button24 As Button
    Private Button25 As Button
    Private Button26 As Button
    Private TextBox16 As TextBox
    Private TextBox17 As TextBox
    Private TextBox18 As TextBox
    Private Label24 As Label
    Private Label25 As Label
    Private Label26 As Label
    Private Label27 As Label
    Private Panel3 As Panel
    Private Button27 As Button
    Private Button28 As Button
    Private Label28 As Label
    Private Panel4 As Panel
    Private Button29 As Button
    Private Button30 As Button
    Private Label29 As Label
    Private Panel5 As Panel
    Private Button31 As Button
    Private Button32 As Button
    Private Label30 As Label
    Private TextBox19 As TextBox
    Private PictureBox1 As PictureBox
    Private Panel6 As Panel
    Private Button33 As Button
    Private Label31 As Label
    Private Button34 As Button
    Private Panel7 As Panel
    Private PictureBox2 As PictureBox
    Private CheckBox77 As CheckBox

    ''' <summary>
    ''' Short holds -32,768 to 32,767, so converting a larger value into any of these seven fields
    ''' raises OverflowException. Unassigned, each field starts at 0.
    ''' </summary>
    Private TimeA As Short, TimeB As Short, TimeC As Short, TimeD As Short
    Private TimeE As Short, TimeF As Short, TimeG As Short
    ''' <summary>
    ''' Both Integer fields start at 0 until assigned. Code that branches on them therefore treats 0
    ''' as the initial case.
    ''' </summary>
    Private currentBinding As Integer
    Private entryMode As Integer

    Private PCurDay As Short 'Paid days this week
    Private PCurVacD As Short 'Vacation days this week

    ''' <summary>
    ''' A VB bound of 20 gives 21 elements, indices 0 to 20. A loop For i = 0 To 20 covers every
    ''' row, while index 21 throws IndexOutOfRangeException. RowDays has the same shape.
    ''' </summary>
    Private RowHours(20) As Short
    Private RowDays(20) As Short

    'Variables for HR/Pay interface
    Private ReadNext As Boolean
    ''' <summary>
    ''' Both Boolean fields here start False.
    ''' </summary>
    Private Verify10 As Boolean

    Private CurWeekDay As Short
    ''' <summary>
    ''' The bounds (5, 6) give a 6 by 7 array of 42 Shorts. Valid indices run from Weekly(0, 0) to
    ''' Weekly(5, 6), and Weekly(6, 0) throws IndexOutOfRangeException.
    ''' </summary>
    Private Weekly(5, 6) As Short
    Private ShiftCount As Short
    Private DayCount As Short
    Private MornCount As Short
    Private AfterCount As Short
    ''' <summary>
    ''' MornStart, MornEnd, AfterStart and AfterEnd each hold 33 Shorts, indices 0 to 32.
    ''' CheckBoxMarkerArray has the same bound but holds Doubles. Code that walks one of them by
    ''' index can use the same range for the others.
    ''' </summary>
    Private MornStart(32) As Short
    Private MornEnd(32) As Short
    Private AfterStart(32) As Short
    Private AfterEnd(32) As Short
    Private CheckBoxMarkerArray(32) As Double
    ''' <summary>
    ''' All three flags start False, so code that checks them sees a not-loading, unchanged state
    ''' until something sets them.
    ''' </summary>
    Private IsFastEntryLoading As Boolean
    Private IsLoading As Boolean
    Private IsDirty As Boolean
    Private CurrentDay As Short
    Private NextRow As Integer
    Private SelectedDay As Short
    Private SelectedShift As Short

#Region "Arraylist variables"
    ''' <summary>
    ''' Each list is created when the form instance is built, so it is empty rather than Nothing.
    ''' ArrayList stores items as Object, so readers must cast each item back to its real type, and
    ''' a wrong cast throws InvalidCastException.
    ''' </summary>
    Private EmployeeList As ArrayList = New ArrayList()
    Private JobList As ArrayList = New ArrayList()
    Private GroupList As ArrayList = New ArrayList()
    Private ShiftList As ArrayList = New ArrayList()
    Private NoteList As ArrayList = New ArrayList()
#End Region

#Region "DataTable Variables"
    ''' <summary>
    ''' Each table is created when the instance is built, with no columns and no rows. VB runs field
    ''' initializers before the constructor body, so these tables already exist when
    ''' InitializeComponent runs.
    ''' </summary>
    Private Sun As DataTable = New DataTable()
    Private Mon As DataTable = New DataTable()
    Private Tue As DataTable = New DataTable()
    Private Wed As DataTable = New DataTable()
    Private Thu As DataTable = New DataTable()
    Private Fri As DataTable = New DataTable()
    Private Sat As DataTable = New DataTable()
#End Region

#Region "Arrays Variables"
    ''' <summary>
    ''' These arrays are declared without instances and hold Nothing until assigned. Indexing one
    ''' before then throws NullReferenceException.
    ''' </summary>
    Private TitleArray As Label()
    Private HoursArray As Label()
    Private RosterArray As Label()
    Private CheckInArray As Label()
    Private CheckOutArray As Label()
    Private BreakTimeArray As Label()
    Private CheckOutTimeArray As Label()
    Private ReasonArray As Label()
    Private DateArray As Label()
    Private TotalArray As Label()
    Private NightLabelArray As Label()
    Private CheckBoxArray As CheckBox()

    'Checkbox Click Array
    Private MorningArray As CheckBox()
    ''' <summary>
    ''' Like MorningArray, these CheckBox arrays hold Nothing until an array is assigned to them.
    ''' </summary>
    Private AfternoonArray As CheckBox()
    Private NightArray As CheckBox()
    Private ExtraArray As CheckBox()

    'Notes TextBox Array
    Private NotesArray As TextBox()
    ''' <summary>
    ''' QuantityArray holds Labels, not TextBoxes, even though it sits under the notes heading.
    ''' </summary>
    Private QuantityArray As Label()
#End Region

    ''' <summary>
    ''' InitializeComponent is the constructor's only step. Work that uses the control fields
    ''' belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees the base Form is disposed even if disposing the components
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, and managed components
            ' are left alone. The IsNot Nothing check covers a form whose components container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal runs last so that the form's own resources are released after the
            ' components container.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
