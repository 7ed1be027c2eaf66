Option Strict Off
Option Explicit On

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOffice
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Stays Nothing unless the designer code creates a container, which is why Dispose checks it
	''' first.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Windows Forms timers raise Tick on the UI thread, so their handlers may update controls
	''' directly. A long-running handler delays painting and the other timers' ticks.
	''' </summary>
	Private Timer1 As System.Windows.Forms.Timer
	Private Timer2 As System.Windows.Forms.Timer
	Private Panel1 As Panel
	Private Label1 As Label
	Private Button1 As Button
	Private Label2 As Label
	Private Label3 As Label
	Private Label4 As Label
	Private TextBox1 As TextBox
	Private Button2 As Button
	Private Button3 As Button
	Private Button4 As Button
	Private Button5 As Button
	Private Button6 As Button
	Private Button7 As Button
	Private DataGridView1 As DataGridView
	Private Panel2 As Panel
	Private Button8 As Button
	Private TextBox2 As TextBox
	Private TextBox3 As TextBox
	Private TextBox4 As TextBox
	Private TextBox5 As TextBox
	Private TextBox6 As TextBox
	Private TextBox7 As TextBox
	Private TextBox8 As TextBox
	Private TextBox9 As TextBox
	Private PictureBox2 As PictureBox
	Private PictureBox3 As PictureBox
	Private PictureBox4 As PictureBox
	Private PictureBox5 As PictureBox
	Private PictureBox6 As PictureBox
	Private PictureBox7 As PictureBox
	Private PictureBox8 As PictureBox
	Private Panel3 As Panel
	Private Button9 As Button
	Private Button10 As Button
	Private Button11 As Button
	Private Button12 As Button
	Private ComboBox1 As ComboBox
	Private Panel4 As Panel
	Private TextBox10 As TextBox
	Private Label5 As Label
	Private Panel5 As Panel
	Private DataGridView2 As DataGridView
	Private ComboBox2 As ComboBox
	Private Panel6 As Panel
	Private DataGridView3 As DataGridView
	Private ComboBox3 As ComboBox
	Private Label6 As Label
	Private Button13 As Button
	Private Button14 As Button
	Private Button15 As Button
	Private Button16 As Button
	Private Label7 As Label
	Private Label8 As Label
	Private Label9 As Label
	Private Label10 As Label
	Private Label11 As Label
	Private Label12 As Label
	Private Label13 As Label
	Private Label14 As Label
	Private Label15 As Label
	Private Label16 As Label
	Private Label17 As Label
	Private Label18 As Label
	Private Label19 As Label
	Private Label20 As Label
	Private Label21 As Label
	Private Label22 As Label
	Private Label23 As Label
	Private Label24 As Label
	Private Label25 As Label
	Private Label26 As Label
	Private Label27 As Label
	Private Label28 As Label
	Private Label29 As Label
	Private Label30 As Label
	Private Label31 As Label
	Private Label32 As Label
	Private Label33 As Label
	Private Label34 As Label
	Private Label35 As Label
	Private Label36 As Label
	Private Label37 As Label
	Private Label38 As Label
	Private Label39 As Label
	Private Label40 As Label
	Private Label41 As Label
	Private Label42 As Label
	Private Label43 As Label
	Private Label44 As Label
	Private Label45 As Label
	Private Label46 As Label
	Private Label47 As Label
	Private Timer3 As System.Windows.Forms.Timer
	Private PictureBox9 As PictureBox
	Private BindingSource1 As BindingSource
	Private BindingSource2 As BindingSource
	Private BindingSource3 As BindingSource
	Private Panel7 As Panel
	Private Panel8 As Panel
	Private Panel9 As Panel
	Private ComboBox4 As ComboBox
	Private Button17 As Button
	Private Button18 As Button
	Private Button19 As Button
	Private Label48 As Label
	Private Label49 As Label
	Private PictureBox10 As PictureBox
	Private Label50 As Label
	Private Label51 As Label
	Private PictureBox11 As PictureBox
	Private Label52 As Label
	Private Label53 As Label
	Private PictureBox12 As PictureBox
	Private Label54 As Label
	Private Label55 As Label
	Private PictureBox13 As PictureBox
	Private Label56 As Label
	Private Label57 As Label
	Private PictureBox14 As PictureBox
	Private Button20 As Button
	Private PictureBox15 As PictureBox
	Private PictureBox16 As PictureBox
	Private Label58 As Label
	Private Label59 As Label
	Private Label60 As Label
	Private Label61 As Label
	Private PictureBox17 As PictureBox
	Private Label62 As Label
	Private Label63 As Label
	Private Label64 As Label
	Private Label65 As Label
	Private Label66 As Label
	Private Label67 As Label
	Private Label68 As Label
	Private Label69 As Label
	Private Label70 As Label
	Private Label71 As Label
	Private Label72 As Label
	Private Label73 As Label
	Private Label74 As Label
	Private Label75 As Label
	Private Label76 As Label
	Private Label77 As Label
	Private Label78 As Label
	Private Label79 As Label
	Private Label80 As Label
	Private Label81 As Label
	Private Label82 As Label
	Private Label83 As Label
	Private Label84 As Label
	Private Label85 As Label
	Private Label86 As Label
	Private Label87 As Label
	Private PictureBox18 As PictureBox
	Private Label88 As Label
	Private Label89 As Label
	Private PictureBox19 As PictureBox
	Private Label90 As Label
	Private Label91 As Label
	Private PictureBox20 As PictureBox
	Private Label92 As Label
	Private Label93 As Label
	Private PictureBox21 As PictureBox
	Private Label94 As Label
	Private Label95 As Label
	Private PictureBox22 As PictureBox
	Private Label96 As Label
	Private Label97 As Label
	Private PictureBox23 As PictureBox
	Private Label98 As Label
	Private Label99 As Label
	Private PictureBox24 As PictureBox
	Private PictureBox25 As PictureBox
	Private PictureBox26 As PictureBox
	Private PictureBox27 As PictureBox
	Private CheckBox1 As CheckBox
	Private Panel10 As Panel
	Private DataGridView4 As DataGridView
	Private ComboBox5 As ComboBox
	Private PictureBox28 As PictureBox
	Private PictureBox29 As PictureBox
	Private Panel11 As Panel
	Private ComboBox6 As ComboBox
	Private BindingSource4 As BindingSource
	Private BindingSource5 As BindingSource
	Private Button21 As Button
	Private Label100 As Label
	Private Button22 As Button
	Private PictureBox30 As PictureBox
	Private ComboBox7 As ComboBox
	Private Label101 As Label
	Private Label102 As Label
	Private Label103 As Label
	Private Label104 As Label
	Private Label105 As Label
	Private Label106 As Label
	Private ComboBox8 As ComboBox
	Private Label107 As Label
	Private Button23 As Button
	Private Button24 As Button
	Private Button25 As Button
	Private Button26 As Button
	Private Button27 As Button
	Private PictureBox31 As PictureBox
	Private Panel12 As Panel
	Private PictureBox32 As PictureBox
	Private Label108 As Label
	Private Label109 As Label
	Private Label110 As Label
	Private Label111 As Label
	Private Label112 As Label
	Private Label113 As Label
	Private Label114 As Label
	Private Label115 As Label
	Private Label116 As Label
	Private Label117 As Label
	Private PictureBox33 As PictureBox
	Private Label118 As Label
	Private Label119 As Label
	Private Label120 As Label
	Private Label121 As Label
	Private Label122 As Label
	Private PictureBox34 As PictureBox
	Private PictureBox35 As PictureBox
	Private PictureBox36 As PictureBox
	Private PictureBox37 As PictureBox
	Private PictureBox38 As PictureBox
	Private PictureBox39 As PictureBox
	Private PictureBox40 As PictureBox
	Private PictureBox41 As PictureBox
	Private PictureBox42 As PictureBox
	Private PictureBox43 As PictureBox
	Private PictureBox44 As PictureBox
	Private PictureBox45 As PictureBox
	Private PictureBox46 As PictureBox
	Private Button28 As Button
	Private PictureBox47 As PictureBox
	Private Button29 As Button
	Private Button30 As Button
	Private PictureBox48 As PictureBox
	Private PictureBox49 As PictureBox
	Private PictureBox50 As PictureBox
	Private PictureBox51 As PictureBox
	Private PictureBox52 As PictureBox
	Private PictureBox53 As PictureBox
	Private Button31 As Button
	Private Button32 As Button
	Private Button33 As Button
	Private Button34 As Button
	Private Button35 As Button
	Private Button36 As Button
	Private Button37 As Button
	Private Button38 As Button
	Private Button39 As Button
	Private PictureBox54 As PictureBox
	Private Label123 As Label
	Private Button40 As Button
	Private Button41 As Button
	Private Label124 As Label
	Private Label125 As Label
	Private Label126 As Label
	Private Panel13 As Panel
	Private Button42 As Button
	Private PictureBox55 As PictureBox
	Private PictureBox56 As PictureBox
	Private DataGridView5 As DataGridView
	Private CheckBox2 As CheckBox

	Private sqlString As String

	'Real Time Stock B3,B4Adding 2005-08-22 frmOffice.frmOffice_Loadłx‚ĶĽš—‰
	Private realtimeFlag As Short 'System Realtime FlagB4AAA
	Private modeFlag As Short
	Private punchItemCount As Short 'Usable Punch_Item number
	Private punchButtonCount As Short 'Usable Punch_Button number
	Private sqlSentence As String 'sql sentence

	Private upButtonIndex As Short 'bottom control UP button
	Private downButtonIndex As Short 'bottom control DOWN button

	Private upFirstRowIndex As Short 'up order (FirstRowIndex)
	Private downFirstRowIndex As Short 'down order (FirstRowIndex)
	Private pageUpIndex As Short 'page up order

	Private scrollIndex As Short
	Private selectIndex As Short
	Private pageCount As Short

	''' <summary>
	''' The bound 7 gives eight elements, indices 0 to 7.
	''' </summary>
	Private usingFlags(7) As Short
	Private itemIndex As Short

	Private buttonIndex As Short
	Private messageText As String 'message
	Private menuFlag As Boolean 'menu´ó–ңFlag
	''' <summary>
	''' The bound 3 gives four elements, indices 0 to 3.
	''' </summary>
	Private pointRecord(3) As Short 'Point Record
	Private checkMoneyFlag As Boolean 'please check monney flag
	Private addBuyMoneyFlag As Boolean 'add buy monney flag
	''' <summary>
	''' The bound 5 gives six elements, indices 0 to 5. The same holds for addGoods.
	''' </summary>
	Private changeGoods(5) As Short 'change goods
	Private addGoods(5) As Short 'add goods

	Private deleteOrderParam1 As Short 'Delete order record para
	Private deleteOrderParam2 As Short 'Delete order record para
	Private deleteOrderResponse As Short 'delete order response
	''' <summary>
	''' Holds a product in a Short, so the result must stay within -32768 to 32767. A unit price of
	''' 200 with 200 in stock gives 40000, which cannot be stored here.
	''' </summary>
	Private unitPriceTotal As Short 'Unit price  multiply         stock number

	''' <summary>
	''' Points and money are kept as Shorts, so no value above 32767 can be held in them.
	''' </summary>
	Private remainAddedPoint As Short 'remain addded point
	Private changeMemberPoint As Short 'change meber point
	Private addMemberPoint As Short 'add meber point
	Private buyPoint As Short 'buy point
	Private buyMoney As Short 'buy monney

	''' <summary>
	''' These tables are created by field initializers. Those run after MyBase.New and before
	''' InitializeComponent, so the tables already exist when the designer code and any load
	''' handlers run.
	''' </summary>
	Private listTable As DataTable = New DataTable
	Private detailTable As DataTable = New DataTable
	Private summaryTable As DataTable = New DataTable
	Private historyTable As DataTable = New DataTable
	'for add goods
	Private addGoodsTable As DataTable = New DataTable

	'REserve for other use  B3,B4AAA
	Private reserveList1 As ArrayList = New ArrayList
	Private reserveList2 As ArrayList = New ArrayList
	Private reserveList3 As ArrayList = New ArrayList
	Private reserveList4 As ArrayList = New ArrayList
	'point record
	Private pointRecordList As ArrayList = New ArrayList
	Private pointRecordList2 As ArrayList = New ArrayList
	Private pointRecordList3 As ArrayList = New ArrayList

	''' <summary>
	''' These arrays have no size and are Nothing until code assigns them. Indexing them before that
	''' throws NullReferenceException.
	''' </summary>
	Private buttonGroup1() As Button
	Private labelGroup0() As Label

	Private pictureGroup1() As PictureBox
	Private labelGroup1a() As Label
	Private labelGroup1b() As Label
	Private pictureGroup2() As PictureBox
	Private labelGroup2a() As Label
	Private labelGroup2b() As Label
	Private pictureGroup3() As PictureBox
	Private labelGroup3a() As Label
	Private labelGroup3b() As Label
	Private labelGroup4() As Label
	Private buttonGroup2() As Button

	''' <summary>
	''' HideCaret and ShowCaret act only on a caret owned by the calling thread. Hiding is
	''' cumulative: two HideCaret calls need two ShowCaret calls before the caret shows again. The
	''' window handle is passed as a 32-bit Integer.
	''' </summary>
	Private Declare Function HideCaret Lib "user32" (ByVal hWnd As Integer) As Integer
	Private Declare Function ShowCaret Lib "user32" (ByVal hWnd As Integer) As Integer

	''' <summary>
	''' InitializeComponent must run before any control field is used, because every control field
	''' is Nothing until it does.
	''' </summary>
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' The debugger steps over this method instead of stopping inside it.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Finally makes the base form release its handle and controls even when disposing the
		' container throws.
		Try
			' When disposing is False the call comes from the finalizer, and managed objects such
			' as the container must not be touched then.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
End Class
