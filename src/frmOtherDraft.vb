' Declares the fields of a Windows Forms window: text boxes, buttons, check boxes, many labels and
' picture boxes, two panels, a DataGridView and a BindingSource, along with parallel arrays that
' hold per-row values and a DataTable. The row arrays share an upper bound of 33, so they line up
' slot for slot, and any loop over them must stay within 0 to 33. The constructor builds the
' controls through InitializeComponent and then attaches the form to its MDI parent before any
' window handle exists. Dispose releases the component container first and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOtherDraft
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is a plain Private field, not WithEvents, so no Handles clause can bind
    ''' to it. Any event handler for these controls has to be attached with AddHandler, and a
    ''' renamed field must also be renamed wherever InitializeComponent assigns it.
    ''' </summary>
    Private txtcjjg As System.Windows.Forms.TextBox
    Private txtCall As System.Windows.Forms.TextBox
    Private txtBJ As System.Windows.Forms.TextBox
    Private txtJQ As System.Windows.Forms.TextBox
    Private txtXZ As System.Windows.Forms.TextBox
    Private cmdReg As System.Windows.Forms.Button
    Private cmdDZ As System.Windows.Forms.Button
    Private cmdHJ As System.Windows.Forms.Button
    Private cmdAdd As System.Windows.Forms.Button
    Private cmdDel As System.Windows.Forms.Button
    Private cmdSave As System.Windows.Forms.Button
    Private cmdCanel As System.Windows.Forms.Button
    Private Option1 As System.Windows.Forms.CheckBox
    Private Option2 As System.Windows.Forms.CheckBox
    Private chkbyzh As System.Windows.Forms.CheckBox
    Private chkzdjj As System.Windows.Forms.CheckBox
    Private chkqjjj As System.Windows.Forms.CheckBox
    Private Label19 As System.Windows.Forms.Label
    Private lblJZj As System.Windows.Forms.Label
    Private Label9 As System.Windows.Forms.Label
    Private Label11 As System.Windows.Forms.Label
    Private lblUsedPre As System.Windows.Forms.Label
    Private Label8 As System.Windows.Forms.Label
    Private Label18 As System.Windows.Forms.Label
    Private Label15 As System.Windows.Forms.Label
    Private Label16 As System.Windows.Forms.Label
    Private Label10 As System.Windows.Forms.Label
    Private Label1 As System.Windows.Forms.Label
    Private Label14 As System.Windows.Forms.Label
    Private Label17 As System.Windows.Forms.Label
    Private Label27 As System.Windows.Forms.Label
    Private Label64 As System.Windows.Forms.Label
    Private debit As System.Windows.Forms.PictureBox
    Private Label20 As System.Windows.Forms.Label
    Private credit As System.Windows.Forms.PictureBox
    Private Label2 As System.Windows.Forms.Label
    Private Label21 As System.Windows.Forms.Label
    Private Label65 As System.Windows.Forms.Label
    Private Label68 As System.Windows.Forms.Label
    Private debit1 As System.Windows.Forms.PictureBox
    Private Label23 As System.Windows.Forms.Label
    Private Label24 As System.Windows.Forms.Label
    Private debit2 As System.Windows.Forms.PictureBox
    Private Label26 As System.Windows.Forms.Label
    Private Label25 As System.Windows.Forms.Label
    Private debit3 As System.Windows.Forms.PictureBox
    Private Label28 As System.Windows.Forms.Label
    Private Label3 As System.Windows.Forms.Label
    Private CHANGEZL As System.Windows.Forms.PictureBox
    Private Label4 As System.Windows.Forms.Label
    Private Label5 As System.Windows.Forms.Label
    Private debit4 As System.Windows.Forms.PictureBox
    Private Label6 As System.Windows.Forms.Label
    Private Label29 As System.Windows.Forms.Label
    Private credit02 As System.Windows.Forms.PictureBox
    Private Label30 As System.Windows.Forms.Label
    Private Label31 As System.Windows.Forms.Label
    Private credit03 As System.Windows.Forms.PictureBox
    Private Label12 As System.Windows.Forms.Label
    Private Label32 As System.Windows.Forms.Label
    Private credit04 As System.Windows.Forms.PictureBox
    Private Label33 As System.Windows.Forms.Label
    Private Label35 As System.Windows.Forms.Label
    Private credit05 As System.Windows.Forms.PictureBox
    Private Label34 As System.Windows.Forms.Label
    Private Label38 As System.Windows.Forms.Label
    Private credit06 As System.Windows.Forms.PictureBox
    Private Label47 As System.Windows.Forms.Label
    Private Label37 As System.Windows.Forms.Label
    Private CGTJ As System.Windows.Forms.PictureBox
    Private Label36 As System.Windows.Forms.Label
    Private Label39 As System.Windows.Forms.Label
    Private debit5 As System.Windows.Forms.PictureBox
    Private Label41 As System.Windows.Forms.Label
    Private Label40 As System.Windows.Forms.Label
    Private debit6 As System.Windows.Forms.PictureBox
    Private Label43 As System.Windows.Forms.Label
    Private Label42 As System.Windows.Forms.Label
    Private debit7 As System.Windows.Forms.PictureBox
    Private Label45 As System.Windows.Forms.Label
    Private Label44 As System.Windows.Forms.Label
    Private debit8 As System.Windows.Forms.PictureBox
    Private Label46 As System.Windows.Forms.Label
    Private Label73 As System.Windows.Forms.Label
    Private debit9 As System.Windows.Forms.PictureBox
    Private Label49 As System.Windows.Forms.Label
    Private Label48 As System.Windows.Forms.Label
    Private debits As System.Windows.Forms.PictureBox
    Private Label53 As System.Windows.Forms.Label
    Private Label52 As System.Windows.Forms.Label
    Private debit11 As System.Windows.Forms.PictureBox
    Private Label55 As System.Windows.Forms.Label
    Private Label54 As System.Windows.Forms.Label
    Private debit10 As System.Windows.Forms.PictureBox
    Private Label58 As System.Windows.Forms.Label
    Private Label59 As System.Windows.Forms.Label
    Private dai As System.Windows.Forms.PictureBox
    Private Label61 As System.Windows.Forms.Label
    Private Label60 As System.Windows.Forms.Label
    Private credit1 As System.Windows.Forms.PictureBox
    Private Label50 As System.Windows.Forms.Label
    Private Label51 As System.Windows.Forms.Label
    Private BJ1 As System.Windows.Forms.PictureBox
    Private Label56 As System.Windows.Forms.Label
    Private Label57 As System.Windows.Forms.Label
    Private credit07 As System.Windows.Forms.PictureBox
    Private Label63 As System.Windows.Forms.Label
    Private Label62 As System.Windows.Forms.Label
    Private credit08 As System.Windows.Forms.PictureBox
    Private Label66 As System.Windows.Forms.Label
    Private Label67 As System.Windows.Forms.Label
    Private BJ2 As System.Windows.Forms.PictureBox
    Private Label69 As System.Windows.Forms.Label
    Private Label70 As System.Windows.Forms.Label
    Private credit09 As System.Windows.Forms.PictureBox
    Private Label72 As System.Windows.Forms.Label
    Private Label71 As System.Windows.Forms.Label
    Private credit10 As System.Windows.Forms.PictureBox
    Private Label75 As System.Windows.Forms.Label
    Private Label76 As System.Windows.Forms.Label
    Private BJ3 As System.Windows.Forms.PictureBox
    Private Label78 As System.Windows.Forms.Label
    Private Label79 As System.Windows.Forms.Label
    Private credit11 As System.Windows.Forms.PictureBox
    Private Label81 As System.Windows.Forms.Label
    Private Label80 As System.Windows.Forms.Label
    Private credit12 As System.Windows.Forms.PictureBox
    Private Label83 As System.Windows.Forms.Label
    Private Label82 As System.Windows.Forms.Label
    Private credit13 As System.Windows.Forms.PictureBox
    Private Panel1 As System.Windows.Forms.Panel
    Private Setting As System.Windows.Forms.Button
    Private Label85 As System.Windows.Forms.Label
    Private Label87 As System.Windows.Forms.Label
    Private Label88 As System.Windows.Forms.Label
    Private Label89 As System.Windows.Forms.Label
    Private Label90 As System.Windows.Forms.Label
    Private Panel2 As System.Windows.Forms.Panel
    Private settingout As System.Windows.Forms.Button
    Private Label86 As System.Windows.Forms.Label
    Private button1 As System.Windows.Forms.Button
    Private Option3 As System.Windows.Forms.Button
    Private Option4 As System.Windows.Forms.Button
    Private txtaddress As System.Windows.Forms.TextBox
    Private txtperson As System.Windows.Forms.TextBox
    Private txtType As System.Windows.Forms.TextBox
    Private chkIsCaoGao As System.Windows.Forms.CheckBox
    Private chkIsYiMove As System.Windows.Forms.CheckBox
    Private lblD2 As System.Windows.Forms.Label
    Private lblD3 As System.Windows.Forms.Label
    Private lblD6 As System.Windows.Forms.Label
    Private lblF6 As System.Windows.Forms.Label
    Private lblOrderD2 As System.Windows.Forms.Label
    Private lblOrderF2 As System.Windows.Forms.Label
    Private lblG6 As System.Windows.Forms.Label
    Private lblOrderD3 As System.Windows.Forms.Label
    Private lblOrderF3 As System.Windows.Forms.Label
    Private lblG2 As System.Windows.Forms.Label
    Private lblOrderF4 As System.Windows.Forms.Label
    Private lblOrderD5 As System.Windows.Forms.Label
    Private lblG5 As System.Windows.Forms.Label
    Private lblOrderD6 As System.Windows.Forms.Label
    Private lblOrderD4 As System.Windows.Forms.Label
    Private lblG4 As System.Windows.Forms.Label
    Private lblOrderF5 As System.Windows.Forms.Label
    Private lblF5 As System.Windows.Forms.Label
    Private lblF4 As System.Windows.Forms.Label
    Private lblF3 As System.Windows.Forms.Label
    Private Label22 As System.Windows.Forms.Label
    Private Label7 As System.Windows.Forms.Label
    Private Label13 As System.Windows.Forms.Label
    Private Label84 As System.Windows.Forms.Label
    Private Label91 As System.Windows.Forms.Label
    Private Label92 As System.Windows.Forms.Label
    Private lblhdMoneyF As System.Windows.Forms.Label
    Private lblM14 As System.Windows.Forms.Label
    Private lblN1 As System.Windows.Forms.Label
    Private lblhdMoneyD As System.Windows.Forms.Label
    Private lblM11 As System.Windows.Forms.Label
    Private lblM12 As System.Windows.Forms.Label
    Private Label93 As System.Windows.Forms.Label
    Private bndCustomer As System.Windows.Forms.BindingSource
    Private dgvCustomer As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Short fields hold values from -32768 to 32767. Arithmetic that goes past that range throws
    ''' OverflowException while integer overflow checks are on, which is the Visual Basic default.
    ''' </summary>
    Private cols As Short
    Private rows As Short
    Private POSZQ As Short
    Private K1 As Short
    Private Dd As Short
    ''' <summary>
    ''' A Visual Basic array bound is the highest index, not the length, so each of these arrays has
    ''' 34 slots, 0 through 33. voucherType, voucherNo, rowNo, IsTrue and Isdraft share that bound,
    ''' so one index addresses the same row in all of them.
    ''' </summary>
    Private voucherType(33) As Short '凭证类别
    ''' <summary>
    ''' String entries start as Nothing, so calling a member on an entry before it is assigned
    ''' throws NullReferenceException.
    ''' </summary>
    Private voucherNo(33) As String '凭证类别号码
    Private rowNo(33) As String '行号
    ''' <summary>
    ''' Two bounds give 34 rows by 13 columns, indices 0..33 and 0..12. items_eg has the same shape,
    ''' so a cell position maps directly between the two arrays.
    ''' </summary>
    Private items_cn(33, 12) As String '中文栏目项目
    Private items_eg(33, 12) As String '英文栏目项目
    Private IsTrue(33) As Boolean '检查内容真否
    ''' <summary>
    ''' This array has 1501 entries, 0 through 1500, far more than the 34-slot row arrays, so it
    ''' cannot be indexed in step with them.
    ''' </summary>
    Private IsBond(1500) As teDraftee '检查内容文本否
    Private Isdraft(33) As teTeamTraits '检查内容文本否
    ''' <summary>
    ''' A bound of 5 gives six entries, 0 through 5, each starting at 0.
    ''' </summary>
    Private CheckBs(5) As Short '检查必输项是否已输入
    ''' <summary>
    ''' With no initializers, Kflag starts False and OrderStep starts at 0.
    ''' </summary>
    Private Kflag As Boolean
    Private OrderStep As Short

    ''' <summary>
    ''' These control arrays are declared with no bounds, so each one is Nothing until it is
    ''' assigned or sized with ReDim. Indexing one before that throws NullReferenceException.
    ''' </summary>
    Private picBJ() As System.Windows.Forms.PictureBox '制单人盖章++
    Private lblUser() As System.Windows.Forms.Label
    Private m_User() As System.Windows.Forms.Label
    Private imgList() As System.Windows.Forms.Label
    Private imgList1() As System.Windows.Forms.Label
    Private imgList2() As System.Windows.Forms.Label
    Private m_IsSign() As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level is Private. The table is created with the instance, before the
    ''' constructor body runs, and starts with no columns and no rows.
    ''' </summary>
    Dim m_dt As New DataTable '客户信息表

    Public Sub New()
        InitializeComponent()
        ' Under Mono, MdiParent set in Load (after the handle exists) re-creates the handle: Load runs again
        ' from inside that line and the old window keeps getting messages after the form is closed. Set
        ' here, before the handle exists, Load's own assignment finds it set.
        MdiParent = frmBackground
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws, so the form's own resources are still released. When disposing is False, the
        ' call comes from finalization and the managed container is left alone.
        Try
            ' AndAlso short-circuits, so components is only dereferenced when it is not Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
