' Declares the game screen form: a constructor that builds the controls through
' InitializeComponent, a Dispose override that releases the component container before the base
' form, and the private fields that hold the controls and the game state. The control fields are
' plain Private variables rather than WithEvents, so any event wiring for them has to use
' AddHandler instead of Handles clauses. The state fields below the controls start at their type
' defaults (0, False or Nothing) until other code assigns them.
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGameScreen
#Region "Form Initialization"
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Runs once per instance. Any setup that reads the control fields belongs after the InitializeComponent()
    ''' call, never before it.
    ''' </summary>
    Public Sub New()
        ' Visual Basic requires the base constructor call to be the first statement, so the Form
        ' base is fully built before InitializeComponent() runs.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing components throws. Otherwise the
        ' form's window handle and child controls would not be released.
        Try
            ' Disposing is False when the call comes from the finalizer. Other managed objects may
            ' already be finalized then, so components is only touched on an explicit Dispose.
            If Disposing Then
                ' components stays Nothing unless something assigned it, so the check avoids a
                ' NullReferenceException on close.
                If Not components Is Nothing Then
                    ' Disposing the container disposes each component that was added to it, such
                    ' as a Timer created with the container passed in; a component never added to
                    ' it is not reached here and stays alive until its own Dispose runs.
                    components.Dispose()
                End If
            End If
        Finally
            ' Disposing is passed on unchanged, so the base form follows the same explicit or
            ' finalizer path as this override, and Form.Dispose(True) also disposes the controls
            ' in its Controls collection.
            MyBase.Dispose(Disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler may touch the
    ''' controls directly without Invoke. A new Timer starts with Enabled False and an Interval of
    ''' 100 ms, and nothing fires until Start is called or Enabled is set. A slow handler delays
    ''' later ticks instead of running alongside them.
    ''' </summary>
    Private bvw As System.Windows.Forms.Timer
    Private B3AAA As System.Windows.Forms.Timer
    Private C3AA1 As System.Windows.Forms.Timer
    Private bvx As System.Windows.Forms.Timer
    Private bvy As System.Windows.Forms.Timer
    ''' <summary>
    ''' Labels, like the other controls here, must be read and changed only on the UI thread that
    ''' created the form; work on another thread has to marshal through Invoke or BeginInvoke.
    ''' </summary>
    Private bvz As System.Windows.Forms.Label
    Private bwa As System.Windows.Forms.Label
    Private bwb As System.Windows.Forms.Label
    Private bwc As System.Windows.Forms.Label
    Private bwd As System.Windows.Forms.Label
    Private bwe As System.Windows.Forms.Label
    Private bwf As System.Windows.Forms.Label
    ''' <summary>
    ''' Because these fields lack WithEvents, a Handles clause cannot name them, so any Click
    ''' handler has to be attached with AddHandler. Click fires for a mouse click, for Space or
    ''' Enter while the button has focus, and for PerformClick.
    ''' </summary>
    Private bwg As System.Windows.Forms.Button
    Private B4AAA As System.Windows.Forms.Button
    Private C4AA1 As System.Windows.Forms.Label
    Private bwh As System.Windows.Forms.Button
    Private bwi As System.Windows.Forms.Button
    Private bwj As System.Windows.Forms.Button
    Private bwk As System.Windows.Forms.Button
    Private bwl As System.Windows.Forms.Button
    Private bwm As System.Windows.Forms.Button
    Private bwn As System.Windows.Forms.Button
    Private bwo As System.Windows.Forms.Button
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the previous one, so code that swaps
    ''' pictures repeatedly has to dispose the replaced Image itself or GDI handles build up until
    ''' garbage collection.
    ''' </summary>
    Private bwp As System.Windows.Forms.PictureBox
    Private bwq As System.Windows.Forms.PictureBox
    Private B5AAA As System.Windows.Forms.Label
    Private C5AA1 As System.Windows.Forms.Label
    Private bwr As System.Windows.Forms.Label
    Private bws As System.Windows.Forms.Button
    Private bwt As System.Windows.Forms.Button
    Private bwu As System.Windows.Forms.Button
    Private bwv As System.Windows.Forms.PictureBox
    Private bww As System.Windows.Forms.PictureBox
    Private bwx As System.Windows.Forms.PictureBox
    Private bwy As System.Windows.Forms.Button
    Private bwz As System.Windows.Forms.PictureBox
    Private bxa As System.Windows.Forms.PictureBox
    Private B6AAA As System.Windows.Forms.PictureBox
    Private C6AA1 As System.Windows.Forms.PictureBox
    Private bxb As System.Windows.Forms.PictureBox
    Private bxc As System.Windows.Forms.PictureBox
    Private bxd As System.Windows.Forms.PictureBox
    Private bxe As System.Windows.Forms.PictureBox
    Private bxf As System.Windows.Forms.PictureBox
    Private bxg As System.Windows.Forms.PictureBox
    Private bxh As System.Windows.Forms.PictureBox
    Private bxi As System.Windows.Forms.Label
    Private bxj As System.Windows.Forms.Label
    Private bxk As System.Windows.Forms.Label
    Private B7AAA As System.Windows.Forms.Label
    Private C7AA1 As System.Windows.Forms.Label
    Private bxl As System.Windows.Forms.Label
    Private bxm As System.Windows.Forms.Label
    Private bxn As System.Windows.Forms.Label
    Private bxo As System.Windows.Forms.Label
    Private bxp As System.Windows.Forms.Label
    Private bxq As System.Windows.Forms.PictureBox
    Private bxr As System.Windows.Forms.Label
    ''' <summary>
    ''' Controls placed inside a Panel move, hide and disable along with it, so changing the panel's
    ''' Visible or Enabled affects all of its children at once.
    ''' </summary>
    Private bxs As System.Windows.Forms.Panel
    ''' <summary>
    ''' A CheckBox starts with Checked False; CheckedChanged fires only when the value actually
    ''' changes, including when code sets Checked, so setting it during setup can run handlers
    ''' early.
    ''' </summary>
    Private bxt As System.Windows.Forms.CheckBox
    Private bxu As System.Windows.Forms.CheckBox
    Private B8AAA As System.Windows.Forms.CheckBox
    Private C8AA1 As System.Windows.Forms.Button
    Private bxv As System.Windows.Forms.Button
    Private bxw As System.Windows.Forms.Label
    Private bxx As System.Windows.Forms.Label
    Private bxy As System.Windows.Forms.Label
    Private bxz As System.Windows.Forms.Label
    Private bya As System.Windows.Forms.Label
    Private byb As System.Windows.Forms.Label
    Private byc As System.Windows.Forms.Label
    Private byd As System.Windows.Forms.Label
    Private bye As System.Windows.Forms.Label
    Private B9AAA As System.Windows.Forms.Label
    Private C9AA1 As System.Windows.Forms.Panel
    Private byf As System.Windows.Forms.Button
    Private byg As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so code reading
    ''' the selection has to handle that case before using the value.
    ''' </summary>
    Private byh As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TextChanged fires on every keystroke and on each assignment to Text from code, so a handler
    ''' that parses the text sees partial input, for example 1 on the way to 12.
    ''' </summary>
    Private byi As System.Windows.Forms.TextBox
    Private byj As System.Windows.Forms.TextBox
    Private byk As System.Windows.Forms.TextBox
    Private byl As System.Windows.Forms.TextBox
    Private bym As System.Windows.Forms.TextBox
    Private byn As System.Windows.Forms.TextBox
    Private byo As System.Windows.Forms.CheckBox
    Private BBAAA As System.Windows.Forms.CheckBox
    Private CBAA1 As System.Windows.Forms.CheckBox
    Private byp As System.Windows.Forms.CheckBox
    Private byq As System.Windows.Forms.CheckBox
    Private byr As System.Windows.Forms.ComboBox
    Private bys As System.Windows.Forms.Label
    Private byt As System.Windows.Forms.CheckBox
    Private byu As System.Windows.Forms.ComboBox
    Private byv As System.Windows.Forms.Label
    Private byw As System.Windows.Forms.CheckBox
    Private byx As System.Windows.Forms.ComboBox
    Private byy As System.Windows.Forms.Label
    Private BCAAA As System.Windows.Forms.CheckBox
    Private CCAA1 As System.Windows.Forms.ComboBox
    Private byz As System.Windows.Forms.Label
    Private bza As System.Windows.Forms.CheckBox
    Private bzb As System.Windows.Forms.ComboBox
    Private bzc As System.Windows.Forms.Label
    Private bzd As System.Windows.Forms.Panel
    Private bze As System.Windows.Forms.CheckBox
    Private bzf As System.Windows.Forms.ComboBox
    Private bzg As System.Windows.Forms.Label
    Private bzh As System.Windows.Forms.CheckBox
    Private bzi As System.Windows.Forms.ComboBox
    Private BDAAA As System.Windows.Forms.Label
    Private CDAA1 As System.Windows.Forms.CheckBox
    Private bzj As System.Windows.Forms.ComboBox
    Private bzk As System.Windows.Forms.Label
    Private bzl As System.Windows.Forms.CheckBox
    Private bzm As System.Windows.Forms.ComboBox
    Private bzn As System.Windows.Forms.Label
    Private bzo As System.Windows.Forms.CheckBox
    Private bzp As System.Windows.Forms.ComboBox
    Private bzq As System.Windows.Forms.Label
    Private bzr As System.Windows.Forms.ComboBox
    Private bzs As System.Windows.Forms.ComboBox
    Private BEAAA As System.Windows.Forms.CheckBox
    Private CEAA1 As System.Windows.Forms.CheckBox
    Private bzt As System.Windows.Forms.CheckBox
    Private bzu As System.Windows.Forms.CheckBox
    Private bzv As System.Windows.Forms.TextBox
    Private bzw As System.Windows.Forms.TextBox
    Private bzx As System.Windows.Forms.TextBox
    Private bzy As System.Windows.Forms.TextBox
    Private bzz As System.Windows.Forms.TextBox
    Private caa As System.Windows.Forms.TextBox
    Private cab As System.Windows.Forms.ComboBox
    Private cac As System.Windows.Forms.Button
    Private BFAAA As System.Windows.Forms.Label
    Private CFAA1 As System.Windows.Forms.PictureBox
    Private cad As System.Windows.Forms.PictureBox
    Private cae As System.Windows.Forms.PictureBox
    Private caf As System.Windows.Forms.PictureBox
    Private cag As System.Windows.Forms.PictureBox
    Private cah As System.Windows.Forms.PictureBox
    Private cai As System.Windows.Forms.PictureBox
    Private caj As System.Windows.Forms.PictureBox
    Private cak As System.Windows.Forms.PictureBox
    Private cal As System.Windows.Forms.PictureBox
    Private cam As System.Windows.Forms.PictureBox
    Private BGAAA As System.Windows.Forms.PictureBox
    Private CGAA1 As System.Windows.Forms.PictureBox
    Private can As System.Windows.Forms.PictureBox
    Private cao As System.Windows.Forms.PictureBox
    Private cap As System.Windows.Forms.Label
    Private caq As System.Windows.Forms.Label
    Private car As System.Windows.Forms.Label
    Private cas As System.Windows.Forms.Label
    Private cat As System.Windows.Forms.Label
    Private cau As System.Windows.Forms.Label
    Private cav As System.Windows.Forms.PictureBox
    Private caw As System.Windows.Forms.PictureBox
    Private BHAAA As System.Windows.Forms.PictureBox
    Private CHAA1 As System.Windows.Forms.PictureBox
    Private cax As System.Windows.Forms.PictureBox
    Private cay As System.Windows.Forms.Label
    Private caz As System.Windows.Forms.Label
    Private cba As System.Windows.Forms.Label
    Private cbb As System.Windows.Forms.Label
    ''' <summary>
    ''' An unbound grid with AllowUserToAddRows True, the default, shows a blank new row at the
    ''' bottom, so Rows.Count is one more than the data rows; three data rows give a Rows.Count of
    ''' 4.
    ''' </summary>
    Private cbc As System.Windows.Forms.DataGridView
    Private cbd As System.Windows.Forms.DataGridView
    Private cbe As System.Windows.Forms.PictureBox
    Private cbf As System.Windows.Forms.PictureBox
    Private cbg As System.Windows.Forms.PictureBox
    Private BA0AA As System.Windows.Forms.PictureBox
    Private CA0A1 As System.Windows.Forms.PictureBox
    Private cbh As System.Windows.Forms.Label
    Private cbi As System.Windows.Forms.Label
    Private cbj As System.Windows.Forms.Label
    Private cbk As System.Windows.Forms.Label
    Private cbl As System.Windows.Forms.Label
    Private cbm As System.Windows.Forms.Label
    Private cbn As System.Windows.Forms.Label
    Private cbo As System.Windows.Forms.Label
    Private cbp As System.Windows.Forms.Label
    Private cbq As System.Windows.Forms.Label
    Private B00AA As System.Windows.Forms.PictureBox
    Private C00A1 As System.Windows.Forms.PictureBox
    Private cbr As System.Windows.Forms.PictureBox
    Private cbs As System.Windows.Forms.PictureBox
    Private cbt As System.Windows.Forms.PictureBox
    Private cbu As System.Windows.Forms.PictureBox
    Private cbv As System.Windows.Forms.PictureBox
    Private cbw As System.Windows.Forms.PictureBox
    Private cbx As System.Windows.Forms.PictureBox
    Private cby As System.Windows.Forms.PictureBox
    Private cbz As System.Windows.Forms.PictureBox
    Private cca As System.Windows.Forms.PictureBox
    Private B10AA As System.Windows.Forms.PictureBox
    Private C10A1 As System.Windows.Forms.PictureBox
    Private ccb As System.Windows.Forms.PictureBox
    Private ccc As System.Windows.Forms.PictureBox
    Private ccd As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A BindingSource hands its list to bound controls; if the underlying list changes without
    ''' raising list-change notifications (an ArrayList, for one), ResetBindings must be called
    ''' before bound grids show the change.
    ''' </summary>
    Private cce As System.Windows.Forms.BindingSource
    Private ccf As System.Windows.Forms.BindingSource
    Private ccg As System.Windows.Forms.PictureBox
    Private cch As System.Windows.Forms.DataGridView
    Private cci As System.Windows.Forms.DataGridView
    Private ccj As System.Windows.Forms.BindingSource
    Private cck As System.Windows.Forms.BindingSource
    Private B20AA As System.Windows.Forms.Button
    Private C20A1 As System.Windows.Forms.Button
    Private ccl As System.Windows.Forms.Button
    Private ccm As System.Windows.Forms.Button
    Private ccn As System.Windows.Forms.PictureBox
    Private cco As System.Windows.Forms.PictureBox
    Private ccp As System.Windows.Forms.PictureBox
    Private ccq As System.Windows.Forms.PictureBox
    Private ccr As System.Windows.Forms.PictureBox
    Private ccs As System.Windows.Forms.PictureBox
    Private cct As System.Windows.Forms.PictureBox
    Private ccu As System.Windows.Forms.PictureBox
    Private B30AA As System.Windows.Forms.Label
    Private C30A1 As System.Windows.Forms.Label
    Private ccv As System.Windows.Forms.Label
    Private ccw As System.Windows.Forms.Label
    Private ccx As System.Windows.Forms.Label
    Private ccy As System.Windows.Forms.Label
    Private ccz As System.Windows.Forms.Label
    Private cda As System.Windows.Forms.Label
    Private cdb As System.Windows.Forms.Label
    Private cdc As System.Windows.Forms.Label
    Private cdd As System.Windows.Forms.Label
    Private cde As System.Windows.Forms.Label
    Private B40AA As System.Windows.Forms.Panel
    Private C40A1 As System.Windows.Forms.ComboBox
    Private cdf As System.Windows.Forms.Button
    Private cdg As System.Windows.Forms.Button
    Private cdh As System.Windows.Forms.Panel
    Private cdi As System.Windows.Forms.ComboBox
    Private cdj As System.Windows.Forms.ComboBox
    Private cdk As System.Windows.Forms.ComboBox
    Private cdl As System.Windows.Forms.PictureBox
    Private cdm As System.Windows.Forms.PictureBox
    Private cdn As System.Windows.Forms.PictureBox
    Private cdo As System.Windows.Forms.PictureBox
    Private B50AA As System.Windows.Forms.PictureBox
    Private C50A1 As System.Windows.Forms.PictureBox
    Private cdp As System.Windows.Forms.PictureBox
    Private cdq As System.Windows.Forms.PictureBox
#End Region
#End Region

    ''' <summary>
    ''' Declared as String, so it holds Nothing until assigned, and any Boolean test on it goes
    ''' through a String-to-Boolean conversion, where text that is not True, False or a number
    ''' throws InvalidCastException.
    ''' </summary>
    Private m_bEndGame As String
    ''' <summary>
    ''' Short holds -32768 to 32767; with VB's default overflow checking, adding 1 to 32767 throws
    ''' OverflowException instead of wrapping, so a counter that grows without reset is bounded by
    ''' that limit.
    ''' </summary>
    Private m_iTickerCount As Short
    Private cdt As Boolean
    ''' <summary>
    ''' Both Short fields start at 0; arithmetic that mixes them with Integer values widens to
    ''' Integer, and storing a result outside -32768 to 32767 back into them throws
    ''' OverflowException.
    ''' </summary>
    Private m_bWithinMS As Short
    Private m_bWithinHalfSecs As Short
    ''' <summary>
    ''' Starts False for each new form instance and keeps its value only for that instance's
    ''' lifetime.
    ''' </summary>
    Private TempPaused As Boolean
    ''' <summary>
    ''' Short elements start at 0, so a slot that was never filled reads as 0 and cannot be told
    ''' apart from a stored 0.
    ''' </summary>
    Private HomeLineups(5) As Short
    ''' <summary>
    ''' This array has the same six-slot shape as HomeLineups, indices 0 to 5, so the two can be walked with
    ''' the same index.
    ''' </summary>
    Private AwayLineups(5) As Short
    Private B60AA As Short
    Private C60A1 As Short
    Private ChosenStar As Star
    ''' <summary>
    ''' These control arrays are declared without a size, so each is Nothing until code assigns an
    ''' array to it; indexing one or reading its Length before then throws NullReferenceException.
    ''' </summary>
    Private cmbAwayDefender() As System.Windows.Forms.ComboBox
    Private cmbHomeDefender() As System.Windows.Forms.ComboBox
    Private imgPlayer() As System.Windows.Forms.PictureBox
    Private labPlayerName() As System.Windows.Forms.Label
    Private labPFs() As System.Windows.Forms.Label
    Private imgEN() As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Unlike the control arrays, the four ArrayLists are created by field initializers, which VB
    ''' runs right after MyBase.New() in the constructor, so they exist before InitializeComponent()
    ''' and are never Nothing unless reassigned. Items are stored as Object, so reading one back
    ''' needs a cast to its real type, and Nothing or mixed types are accepted.
    ''' </summary>
    Private cmbAwayPossibilities As New System.Collections.ArrayList()
    Private cmbHomePossibilities As New System.Collections.ArrayList()
    Private cmbOffSet0Possibilities As New System.Collections.ArrayList()
    Private cmbOffSet1Possibilities As New System.Collections.ArrayList()
End Class
