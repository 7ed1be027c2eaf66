' Declares the fields of a designer-generated partial Windows Forms class, along with its
' constructor and its disposal. The fields are individual controls, arrays of controls, numeric
' and Boolean state values, and three ArrayLists with a DataTable. Only the ArrayLists and
' DataTable get initializers, so every other field starts as Nothing, zero or False until code
' assigns it. Construction runs InitializeComponent. Dispose releases the components container
' only on the disposing path, and the Try/Finally ensures the base Form's Dispose runs even if
' that release throws.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmStaff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components that need disposal with the form; it is never assigned here, so Dispose
    ''' must check it for Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' None of these control fields is declared WithEvents, so a Handles clause cannot bind to
    ''' them, and any event wiring for them must use AddHandler.
    ''' </summary>
    Private C1AA1 As System.Windows.Forms.Button
    Private fgl As System.Windows.Forms.ComboBox
    Private fgm As System.Windows.Forms.ComboBox
    Private fgn As System.Windows.Forms.Label
    Private fgo As System.Windows.Forms.PictureBox
    Private fgp As System.Windows.Forms.Label
    Private fgq As System.Windows.Forms.Label
    Private fgr As System.Windows.Forms.Label
    Private fgs As System.Windows.Forms.Label
    Private fgt As System.Windows.Forms.Label
    Private fgu As System.Windows.Forms.Label
    Private B2AAA As System.Windows.Forms.Label
    Private C2AA1 As System.Windows.Forms.Label
    Private fgv As System.Windows.Forms.Label
    Private fgw As System.Windows.Forms.PictureBox
    Private fgx As System.Windows.Forms.Label
    Private fgy As System.Windows.Forms.Label
    Private fgz As System.Windows.Forms.Label
    Private fha As System.Windows.Forms.Label
    Private fhb As System.Windows.Forms.Label
    Private fhc As System.Windows.Forms.Label
    Private fhd As System.Windows.Forms.Label
    Private fhe As System.Windows.Forms.PictureBox
    Private B3AAA As System.Windows.Forms.Label
    Private C3AA1 As System.Windows.Forms.Label
    Private fhf As System.Windows.Forms.Label
    Private fhg As System.Windows.Forms.Label
    Private fhh As System.Windows.Forms.PictureBox
    Private fhi As System.Windows.Forms.Label
    Private fhj As System.Windows.Forms.Label
    Private fhk As System.Windows.Forms.Label
    Private fhl As System.Windows.Forms.Label
    Private fhm As System.Windows.Forms.PictureBox
    Private fhn As System.Windows.Forms.PictureBox
    Private fho As System.Windows.Forms.PictureBox
    Private B4AAA As System.Windows.Forms.PictureBox
    Private C4AA1 As System.Windows.Forms.PictureBox
    Private fhp As System.Windows.Forms.PictureBox
    Private fhq As System.Windows.Forms.PictureBox
    Private fhr As System.Windows.Forms.PictureBox
    Private fhs As System.Windows.Forms.PictureBox
    Private fht As System.Windows.Forms.PictureBox
    Private fhu As System.Windows.Forms.PictureBox
    Private fhv As System.Windows.Forms.PictureBox
    Private fhw As System.Windows.Forms.PictureBox
    Private fhx As System.Windows.Forms.PictureBox
    Private fhy As System.Windows.Forms.PictureBox
    Private B5AAA As System.Windows.Forms.PictureBox
    Private C5AA1 As System.Windows.Forms.PictureBox
    Private fhz As System.Windows.Forms.PictureBox
    Private fia As System.Windows.Forms.PictureBox
    Private fib As System.Windows.Forms.PictureBox
    Private fic As System.Windows.Forms.PictureBox
    Private fid As System.Windows.Forms.PictureBox
    Private fie As System.Windows.Forms.PictureBox
    Private fif As System.Windows.Forms.PictureBox
    Private fig As System.Windows.Forms.PictureBox
    Private fih As System.Windows.Forms.PictureBox
    Private fii As System.Windows.Forms.PictureBox
    Private B6AAA As System.Windows.Forms.PictureBox
    Private C6AA1 As System.Windows.Forms.PictureBox
    Private fij As System.Windows.Forms.PictureBox
    Private fik As System.Windows.Forms.PictureBox
    Private fil As System.Windows.Forms.PictureBox
    Private fim As System.Windows.Forms.PictureBox
    Private fin As System.Windows.Forms.PictureBox
    Private fio As System.Windows.Forms.PictureBox
    Private fip As System.Windows.Forms.PictureBox
    Private fiq As System.Windows.Forms.PictureBox
    Private fir As System.Windows.Forms.PictureBox
    Private fis As System.Windows.Forms.PictureBox
    Private B7AAA As System.Windows.Forms.PictureBox
    Private C7AA1 As System.Windows.Forms.PictureBox
    Private fit As System.Windows.Forms.PictureBox
    Private fiu As System.Windows.Forms.PictureBox
    Private fiv As System.Windows.Forms.PictureBox
    Private fiw As System.Windows.Forms.PictureBox
    Private fix As System.Windows.Forms.PictureBox
    Private fiy As System.Windows.Forms.PictureBox
    Private fiz As System.Windows.Forms.PictureBox
    Private fja As System.Windows.Forms.PictureBox
    Private fjb As System.Windows.Forms.PictureBox
    Private fjc As System.Windows.Forms.PictureBox
    Private B8AAA As System.Windows.Forms.PictureBox
    Private C8AA1 As System.Windows.Forms.PictureBox
    Private fjd As System.Windows.Forms.PictureBox
    Private fje As System.Windows.Forms.PictureBox
    Private fjf As System.Windows.Forms.PictureBox
    Private fjg As System.Windows.Forms.PictureBox
    Private fjh As System.Windows.Forms.PictureBox
    Private fji As System.Windows.Forms.PictureBox
    Private fjj As System.Windows.Forms.PictureBox
    Private fjk As System.Windows.Forms.PictureBox
    Private fjl As System.Windows.Forms.PictureBox
    Private fjm As System.Windows.Forms.PictureBox
    Private B9AAA As System.Windows.Forms.PictureBox
    Private C9AA1 As System.Windows.Forms.PictureBox
    Private fjn As System.Windows.Forms.PictureBox
    Private fjo As System.Windows.Forms.PictureBox
    Private fjp As System.Windows.Forms.PictureBox
    Private fjq As System.Windows.Forms.PictureBox
    Private fjr As System.Windows.Forms.PictureBox
    Private fjs As System.Windows.Forms.PictureBox
    Private fjt As System.Windows.Forms.PictureBox
    Private fju As System.Windows.Forms.PictureBox
    Private fjv As System.Windows.Forms.PictureBox
    Private fjw As System.Windows.Forms.PictureBox
    Private BBAAA As System.Windows.Forms.PictureBox
    Private CBAA1 As System.Windows.Forms.Button
    Private fjx As System.Windows.Forms.Panel
    Private fjy As System.Windows.Forms.Button
    Private fjz As System.Windows.Forms.Button
    Private fka As System.Windows.Forms.Label
    Private fkb As System.Windows.Forms.Panel
    Private fkc As System.Windows.Forms.Button
    Private fkd As System.Windows.Forms.Button
    Private fke As System.Windows.Forms.Label
    Private fkf As System.Windows.Forms.Panel
    Private fkg As System.Windows.Forms.Button
    Private BCAAA As System.Windows.Forms.Button
    Private CCAA1 As System.Windows.Forms.Label
    Private fkh As System.Windows.Forms.Panel
    Private fki As System.Windows.Forms.Label
    Private fkj As System.Windows.Forms.Button
    Private fkk As System.Windows.Forms.Button
    Private fkl As System.Windows.Forms.Button
    Private fkm As System.Windows.Forms.Label
    Private fkn As System.Windows.Forms.TextBox
    Private fko As System.Windows.Forms.Panel
    Private fkp As System.Windows.Forms.Label
    Private fkq As System.Windows.Forms.Button
    Private BDAAA As System.Windows.Forms.TextBox
    Private CDAA1 As System.Windows.Forms.Label
    Private fkr As System.Windows.Forms.Label
    Private fks As System.Windows.Forms.TextBox
    Private fkt As System.Windows.Forms.Label
    Private fku As System.Windows.Forms.Button
    Private fkv As System.Windows.Forms.Button
    Private fkw As System.Windows.Forms.Button
    Private fkx As System.Windows.Forms.Label
    Private fky As System.Windows.Forms.Panel
    Private fkz As System.Windows.Forms.Label
    Private fla As System.Windows.Forms.Button
    Private BEAAA As System.Windows.Forms.CheckBox
    Private CEAA1 As System.Windows.Forms.CheckBox
    Private flb As System.Windows.Forms.CheckBox
    Private flc As System.Windows.Forms.CheckBox
    Private fld As System.Windows.Forms.ComboBox
    Private fle As System.Windows.Forms.Label
    ''' <summary>
    ''' A BindingSource passes no data until its DataSource is set; until then, any control bound to
    ''' it shows no rows.
    ''' </summary>
    Private flf As System.Windows.Forms.BindingSource
    Private flg As System.Windows.Forms.PictureBox
    Private flh As System.Windows.Forms.Button
    Private fli As System.Windows.Forms.Button
    Private flj As System.Windows.Forms.Button
    Private flk As System.Windows.Forms.Button
    Private BFAAA As System.Windows.Forms.Button
    Private CFAA1 As System.Windows.Forms.Button
    Private fll As System.Windows.Forms.Button
    Private flm As System.Windows.Forms.Button
    Private fln As System.Windows.Forms.Button
    Private flo As System.Windows.Forms.Button
    Private flp As System.Windows.Forms.Button
    Private flq As System.Windows.Forms.Button
    Private flr As System.Windows.Forms.Button
    Private fls As System.Windows.Forms.Button
    Private flt As System.Windows.Forms.Button
    Private flu As System.Windows.Forms.Button
    Private BGAAA As System.Windows.Forms.Button
    ''' <summary>
    ''' A DataGridView shows whatever its DataSource holds, and it starts with no columns unless
    ''' columns are added or generated from a bound source.
    ''' </summary>
    Private CGAA1 As System.Windows.Forms.DataGridView

#Region "Global Variables"
    ''' <summary>
    ''' Short fields only hold -32768 to 32767; with Visual Basic's default overflow checking,
    ''' assigning an Integer such as 40000 to one raises OverflowException instead of wrapping.
    ''' </summary>
    Private flv As Short
    Private flw As Short
    Private iCoachSlot As Short
    ''' <summary>
    ''' Integer fields start at 0, so code reading them before any assignment sees 0, not an unset
    ''' marker.
    ''' </summary>
    Private fly As Integer
    Private flz As Integer
    Private iLastOffer As Integer
    Private fmb As Short
    Private fmc As Short
    Private fmd As Short
    ''' <summary>
    ''' Boolean fields start as False until code sets them.
    ''' </summary>
    Private fme As Boolean
    Private BHAAA As Boolean
#End Region

#Region "Controls"
    ''' <summary>
    ''' Declared with empty parentheses and no size, each array is Nothing until ReDim or an array
    ''' assignment gives it storage, so indexing one earlier throws NullReferenceException.
    ''' </summary>
    Private CHAA1() As PictureBox
    Private fmf() As Button
    Private fmg() As Button
    Private fmh() As Button
    Private fmi() As Button
    Private fmj() As CheckBox
    Private fmk() As PictureBox
    Private fml() As Label
    Private fmm() As Label
    Private fmn() As Label
    Private fmo() As Label
    ''' <summary>
    ''' An ArrayList stores items as Object, so value types are boxed on Add and must be cast back
    ''' when read; because of the New initializer, it is empty but never Nothing.
    ''' </summary>
    Private LeagueList As New ArrayList()
    Private CA0A1 As New ArrayList()
    Private fmp As New ArrayList()
    ''' <summary>
    ''' Starts with no columns and no rows, so Rows.Count is 0 and adding a row fails until columns
    ''' are defined or the table is filled.
    ''' </summary>
    Private fmq As New DataTable()
#End Region

    ''' <summary>
    ''' Field initializers, including the ArrayLists and DataTable below, run before this body. They
    ''' therefore already exist when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        ' Any control field or array that InitializeComponent does not assign stays Nothing after construction.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Marks Dispose as non-user code, so the debugger steps over it when Just My Code is enabled.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base class still releases its resources even if disposing
        ' the container throws.
        Try
            ' When disposing is False, the call comes from finalization, where other managed
            ' objects may already be finalized, so the container is left alone; AndAlso also skips
            ' the call when components was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal releases the window handle and disposes the controls in its
            ' Controls collection, so controls added there need no separate Dispose here.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
