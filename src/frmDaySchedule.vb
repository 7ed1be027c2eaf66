' A designer-built Windows form whose constructor creates its controls through InitializeComponent
' and whose Dispose releases the component container before the base form cleans up. The control
' fields are declared here, including a long run of PictureBox, Label and CheckBox triples and
' many plain labels. Private properties wrap other members of the class: avs and CA0A1 read and
' write curdate and TimeToStop, avw reads LeagueIsSelected, and the rest hand out label arrays.
' The array fields declared without bounds stay Nothing until some code assigns them, so that code
' must run before anything indexes them.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDaySchedule
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Every control field below is Nothing until InitializeComponent assigns it, so any code that
	''' touches a control has to run after that call, not before it in this constructor.
	''' </summary>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			' Disposing is False when the finalizer calls this, and other managed objects must not
			' be touched then, so the container is released only on an explicit Dispose. components is
			' Nothing until assigned, hence the check.
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' Because this sits in Finally, the base Form's own disposal still runs even if
			' disposing the component container throws.
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' These control fields are Private and have no WithEvents, so a Handles clause cannot bind to
	''' them; any event on them must be attached with AddHandler.
	''' </summary>
	Private apv As System.Windows.Forms.Label
	Private apw As System.Windows.Forms.ComboBox
	Private apx As System.Windows.Forms.ComboBox
	Private apy As System.Windows.Forms.PictureBox
	Private apz As System.Windows.Forms.Panel
	Private aqa As System.Windows.Forms.Label
	Private aqb As System.Windows.Forms.Label
	Private aqc As System.Windows.Forms.Label
	Private aqd As System.Windows.Forms.Label
	Private aqe As System.Windows.Forms.PictureBox
	Private B2AAA As System.Windows.Forms.PictureBox
	Private C2AA1 As System.Windows.Forms.Label
	Private aqf As System.Windows.Forms.Label
	Private aqg As System.Windows.Forms.PictureBox
	Private aqh As System.Windows.Forms.Button
	Private aqi As System.Windows.Forms.PictureBox
	Private aqj As System.Windows.Forms.Label
	Private aqk As System.Windows.Forms.CheckBox
	Private aql As System.Windows.Forms.CheckBox
	''' <summary>
	''' From here through art the fields repeat as PictureBox, Label and CheckBox, fourteen triples
	''' in all, with the B and C names taking the picture and label slots in four of them.
	''' </summary>
	Private aqm As System.Windows.Forms.PictureBox
	Private aqn As System.Windows.Forms.Label
	Private aqo As System.Windows.Forms.CheckBox
	Private B3AAA As System.Windows.Forms.PictureBox
	Private C3AA1 As System.Windows.Forms.Label
	Private aqp As System.Windows.Forms.CheckBox
	Private aqq As System.Windows.Forms.PictureBox
	Private aqr As System.Windows.Forms.Label
	Private aqs As System.Windows.Forms.CheckBox
	Private aqt As System.Windows.Forms.PictureBox
	Private aqu As System.Windows.Forms.Label
	Private aqv As System.Windows.Forms.CheckBox
	Private aqw As System.Windows.Forms.PictureBox
	Private aqx As System.Windows.Forms.Label
	Private aqy As System.Windows.Forms.CheckBox
	Private B4AAA As System.Windows.Forms.PictureBox
	Private C4AA1 As System.Windows.Forms.Label
	Private aqz As System.Windows.Forms.CheckBox
	Private ara As System.Windows.Forms.PictureBox
	Private arb As System.Windows.Forms.Label
	Private arc As System.Windows.Forms.CheckBox
	Private ard As System.Windows.Forms.PictureBox
	Private are As System.Windows.Forms.Label
	Private arf As System.Windows.Forms.CheckBox
	Private arg As System.Windows.Forms.PictureBox
	Private arh As System.Windows.Forms.Label
	Private ari As System.Windows.Forms.CheckBox
	Private B5AAA As System.Windows.Forms.PictureBox
	Private C5AA1 As System.Windows.Forms.Label
	Private arj As System.Windows.Forms.CheckBox
	Private ark As System.Windows.Forms.PictureBox
	Private arl As System.Windows.Forms.Label
	Private arm As System.Windows.Forms.CheckBox
	Private arn As System.Windows.Forms.PictureBox
	Private aro As System.Windows.Forms.Label
	Private arp As System.Windows.Forms.CheckBox
	Private arq As System.Windows.Forms.PictureBox
	Private arr As System.Windows.Forms.Label
	Private ars As System.Windows.Forms.CheckBox
	Private B6AAA As System.Windows.Forms.PictureBox
	Private C6AA1 As System.Windows.Forms.Label
	Private art As System.Windows.Forms.CheckBox
	Private aru As System.Windows.Forms.PictureBox
	Private arv As System.Windows.Forms.Label
	''' <summary>
	''' This ComboBox ends the run of triples, and the next two CheckBoxes sit outside any triple.
	''' </summary>
	Private arw As System.Windows.Forms.ComboBox
	Private arx As System.Windows.Forms.Button
	Private ary As System.Windows.Forms.CheckBox
	Private arz As System.Windows.Forms.CheckBox
	''' <summary>
	''' A long run of Label fields follows, broken only by two Buttons and a Panel further down, so
	''' controls here are not grouped by type alone.
	''' </summary>
	Private asa As System.Windows.Forms.Label
	Private asb As System.Windows.Forms.Label
	Private asc As System.Windows.Forms.Label
	Private B7AAA As System.Windows.Forms.Label
	Private C7AA1 As System.Windows.Forms.Label
	Private asd As System.Windows.Forms.Label
	Private ase As System.Windows.Forms.Label
	Private asf As System.Windows.Forms.Label
	Private asg As System.Windows.Forms.Label
	Private ash As System.Windows.Forms.Label
	Private asi As System.Windows.Forms.Label
	Private asj As System.Windows.Forms.Label
	Private ask As System.Windows.Forms.Label
	Private asl As System.Windows.Forms.Label
	Private asm As System.Windows.Forms.Label
	Private B8AAA As System.Windows.Forms.Label
	Private C8AA1 As System.Windows.Forms.Label
	Private asn As System.Windows.Forms.Label
	Private aso As System.Windows.Forms.Label
	Private asp As System.Windows.Forms.Label
	Private asq As System.Windows.Forms.Label
	Private asr As System.Windows.Forms.Label
	Private ass As System.Windows.Forms.Label
	Private ast As System.Windows.Forms.Label
	Private asu As System.Windows.Forms.Label
	Private asv As System.Windows.Forms.Label
	Private asw As System.Windows.Forms.Label
	Private B9AAA As System.Windows.Forms.Label
	Private C9AA1 As System.Windows.Forms.Label
	Private asx As System.Windows.Forms.Label
	Private asy As System.Windows.Forms.Label
	Private asz As System.Windows.Forms.Button
	Private ata As System.Windows.Forms.Button
	Private atb As System.Windows.Forms.Panel
	Private atc As System.Windows.Forms.Label
	Private atd As System.Windows.Forms.PictureBox
	Private ate As System.Windows.Forms.Label
	Private atf As System.Windows.Forms.Label
	Private atg As System.Windows.Forms.Label
	Private BBAAA As System.Windows.Forms.Label
	Private CBAA1 As System.Windows.Forms.Label
	Private ath As System.Windows.Forms.Label
	Private ati As System.Windows.Forms.Label
	Private atj As System.Windows.Forms.Label
	Private atk As System.Windows.Forms.Label
	Private atl As System.Windows.Forms.Label
	Private atm As System.Windows.Forms.Label
	Private atn As System.Windows.Forms.Label
	Private ato As System.Windows.Forms.Label
	Private atp As System.Windows.Forms.Label
	Private atq As System.Windows.Forms.Label
	Private BCAAA As System.Windows.Forms.Label
	Private CCAA1 As System.Windows.Forms.Label
	Private atr As System.Windows.Forms.Label
	Private ats As System.Windows.Forms.Label
	Private att As System.Windows.Forms.Label
	Private atu As System.Windows.Forms.Label
	Private atv As System.Windows.Forms.Label
	Private atw As System.Windows.Forms.PictureBox
	Private atx As System.Windows.Forms.PictureBox
	Private aty As System.Windows.Forms.Panel
	Private atz As System.Windows.Forms.Label
	Private aua As System.Windows.Forms.PictureBox
	Private BDAAA As System.Windows.Forms.PictureBox
	Private CDAA1 As System.Windows.Forms.Label
	Private aub As System.Windows.Forms.Label
	Private auc As System.Windows.Forms.Label
	Private aud As System.Windows.Forms.Label
	Private aue As System.Windows.Forms.Label
	Private auf As System.Windows.Forms.Label
	Private aug As System.Windows.Forms.Label
	Private auh As System.Windows.Forms.Label
	Private aui As System.Windows.Forms.Label
	Private auj As System.Windows.Forms.Label
	Private auk As System.Windows.Forms.Label
	Private BEAAA As System.Windows.Forms.Label
	Private CEAA1 As System.Windows.Forms.PictureBox
	Private aul As System.Windows.Forms.Button
	Private aum As System.Windows.Forms.Button
	Private aun As System.Windows.Forms.PictureBox
	Private auo As System.Windows.Forms.PictureBox
	Private aup As System.Windows.Forms.PictureBox
	Private auq As System.Windows.Forms.PictureBox
	Private aur As System.Windows.Forms.Panel
	Private aus As System.Windows.Forms.PictureBox
	Private aut As System.Windows.Forms.Label
	Private auu As System.Windows.Forms.Label
	Private BFAAA As System.Windows.Forms.Label
	Private CFAA1 As System.Windows.Forms.Label
	Private auv As System.Windows.Forms.Label
	Private auw As System.Windows.Forms.Label
	Private aux As System.Windows.Forms.Label
	Private auy As System.Windows.Forms.Label
	Private auz As System.Windows.Forms.Label
	Private ava As System.Windows.Forms.Label
	Private avb As System.Windows.Forms.Label
	Private avc As System.Windows.Forms.Label
	Private avd As System.Windows.Forms.Label
	Private ave As System.Windows.Forms.Label
	Private BGAAA As System.Windows.Forms.Label
	Private CGAA1 As System.Windows.Forms.Label
	Private avf As System.Windows.Forms.Label
	Private avg As System.Windows.Forms.Label
	Private avh As System.Windows.Forms.Label
	Private avi As System.Windows.Forms.Label
	Private avj As System.Windows.Forms.Label
	Private avk As System.Windows.Forms.Label
	Private avl As System.Windows.Forms.Label
	Private avm As System.Windows.Forms.Label
	Private avn As System.Windows.Forms.Label
	Private avo As System.Windows.Forms.Label
	Private BHAAA As System.Windows.Forms.Label
	Private CHAA1 As System.Windows.Forms.Label
	Private avp As System.Windows.Forms.Label
	Private avq As System.Windows.Forms.Label
	Private avr As System.Windows.Forms.Label
#End Region

	''' <summary>
	''' Both the getter and the setter go straight to curdate with no range check, so any Short
	''' passes through unchanged. A write made directly to curdate shows up on the next read of this
	''' property.
	''' </summary>
	Private Property avs() As Short
	    Get
	        Return curdate
	    End Get
	    Set(ByVal Value As Short)
	        curdate = Value
	    End Set
	End Property
	''' <summary>
	''' Both Shorts start at 0 until code assigns them.
	''' </summary>
	Private avt As Short
	Private avu As Short
	''' <summary>
	''' In VB the 16 is the upper bound, so this array holds 17 Shorts, indices 0 through 16, each
	''' starting at 0.
	''' </summary>
	Private avv(16) As Short
	''' <summary>
	''' It only reads LeagueIsSelected and returns it as a Short. Having no setter, it cannot change
	''' that value; that has to be done through LeagueIsSelected itself.
	''' </summary>
	Private ReadOnly Property avw() As Short
	    Get
	        Return LeagueIsSelected
	    End Get
	End Property
	''' <summary>
	''' This starts as False, and sRosterError below starts as Nothing, until code assigns them.
	''' </summary>
	Private avx As Boolean
	Private sRosterError As String
	''' <summary>
	''' The 32 is the upper bound, so there are 33 slots, indices 0 through 32, each Nothing until
	''' assigned. String code that does not check for Nothing will fail on an unfilled slot.
	''' </summary>
	Private BA0AA(32) As String
	''' <summary>
	''' This is a two-way pass-through to TimeToStop, so setting it here and setting TimeToStop
	''' directly are the same change.
	''' </summary>
	Private Property CA0A1() As Boolean
	    Get
	        Return TimeToStop
	    End Get
	    Set(ByVal Value As Boolean)
	        TimeToStop = Value
	    End Set
	End Property
	''' <summary>
	''' Field initializers run right after MyBase.New and before the rest of the constructor, so
	''' these lists already exist when InitializeComponent() runs. They are never Nothing unless something reassigns
	''' them.
	''' </summary>
	Private avz As New System.Collections.ArrayList()
	Private awa As New System.Collections.ArrayList()
	Private awb As New System.Collections.ArrayList()
	''' <summary>
	''' These three arrays have no bounds, so each is Nothing until an array is assigned. Indexing
	''' one or running For Each over it before then throws a NullReferenceException.
	''' </summary>
	Private awc() As System.Windows.Forms.PictureBox
	Private awd() As System.Windows.Forms.Label
	Private awe() As System.Windows.Forms.CheckBox
	''' <summary>
	''' Arrays are reference types, so this getter and the four after it hand back the very array
	''' they wrap. ReadOnly stops the array from being replaced through the property, but writing an
	''' element through it changes labPPG and its siblings themselves.
	''' </summary>
	Private ReadOnly Property awf() As System.Windows.Forms.Label()
	    Get
	        Return labPPG
	    End Get
	End Property
	Private ReadOnly Property awg() As System.Windows.Forms.Label()
	    Get
	        Return labRPG
	    End Get
	End Property
	Private ReadOnly Property awh() As System.Windows.Forms.Label()
	    Get
	        Return labAPG
	    End Get
	End Property
	Private ReadOnly Property awi() As System.Windows.Forms.Label()
	    Get
	        Return labBPG
	    End Get
	End Property
	Private ReadOnly Property B00AA() As System.Windows.Forms.Label()
	    Get
	        Return labSPG
	    End Get
	End Property
	''' <summary>
	''' Like awc, these four unbounded Label arrays stay Nothing until assigned, and they are
	''' separate from the arrays the properties around them return.
	''' </summary>
	Private C00A1() As System.Windows.Forms.Label
	Private awj() As System.Windows.Forms.Label
	Private awk() As System.Windows.Forms.Label
	Private awl() As System.Windows.Forms.Label
	''' <summary>
	''' This and the five getters after it return the east and west label arrays by reference, so
	''' their elements can be changed through them while the arrays themselves cannot be replaced.
	''' </summary>
	Private ReadOnly Property awm() As System.Windows.Forms.Label()
	    Get
	        Return labEastR1
	    End Get
	End Property
	Private ReadOnly Property awn() As System.Windows.Forms.Label()
	    Get
	        Return labEastR2
	    End Get
	End Property
	Private ReadOnly Property awo() As System.Windows.Forms.Label()
	    Get
	        Return labEastR3
	    End Get
	End Property
	Private ReadOnly Property awp() As System.Windows.Forms.Label()
	    Get
	        Return labWestR1
	    End Get
	End Property
	Private ReadOnly Property awq() As System.Windows.Forms.Label()
	    Get
	        Return labWestR2
	    End Get
	End Property
	Private ReadOnly Property awr() As System.Windows.Forms.Label()
	    Get
	        Return labWestR3
	    End Get
	End Property

End Class
