' Declares the controls and private working state of a Windows Forms dialog, and provides its
' construction and disposal. The constructor calls InitializeComponent, the designer's routine for
' building the controls these fields refer to. Field initializers, such as the DataTable, the
' ArrayLists and the clsNonPlayer instance, run before that call, so those objects already exist
' while it executes. Dispose releases the components container first and then hands off to the
' base Form. The VB alias lets the partial class call Microsoft.VisualBasic functions as VB.Left
' and similar, which avoids clashes with Form members of the same name.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.io
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field here is Private and declared without WithEvents, so no method can attach
    ''' to their events through a Handles clause; handlers must be connected with AddHandler
    ''' instead. Each field stays Nothing until something assigns it.
    ''' </summary>
    Private btnCancel As System.Windows.Forms.Button
    Private HelpPanel As System.Windows.Forms.Panel
    Private AudioButton As System.Windows.Forms.Button
    Private TitlesButton As System.Windows.Forms.Button
    Private HelpPic As System.Windows.Forms.PictureBox
    Private OKButton As System.Windows.Forms.Button
    Private txtTitleName As System.Windows.Forms.TextBox
    Private comboTitles As System.Windows.Forms.ComboBox
    Private txtTitleFirstName As System.Windows.Forms.TextBox
    Private txtTitleDescription1 As System.Windows.Forms.TextBox
    Private txtTitleDescription2 As System.Windows.Forms.TextBox
    Private txtShortDescription As System.Windows.Forms.TextBox
    Private txtTitleDescription3 As System.Windows.Forms.TextBox
    Private lblTitleV1 As System.Windows.Forms.Label
    Private lblTitleV2 As System.Windows.Forms.Label
    Private OpenMsgButton15 As System.Windows.Forms.Button
    Private SaveMsgButton15 As System.Windows.Forms.Button
    Private CancelMsgButton15 As System.Windows.Forms.Button
    Private btnMapColour As System.Windows.Forms.Button
    ''' <summary>
    ''' Panel1 through Panel4 are declared as PictureBox, not Panel, so code that uses them gets
    ''' PictureBox members such as Image and SizeMode.
    ''' </summary>
    Private Panel2 As System.Windows.Forms.PictureBox
    Private Panel1 As System.Windows.Forms.PictureBox
    Private Panel3 As System.Windows.Forms.PictureBox
    Private Panel4 As System.Windows.Forms.PictureBox
    Private pnlNPCDataEntry As System.Windows.Forms.Panel
    Private txtNPCName As System.Windows.Forms.TextBox
    Private txtNPCSex As System.Windows.Forms.TextBox
    Private txtNPCRace As System.Windows.Forms.TextBox
    Private txtNPCAge As System.Windows.Forms.TextBox
    Private txtNPCXTile As System.Windows.Forms.TextBox
    Private txtNPCYTile As System.Windows.Forms.TextBox
    Private txtNPCPhoto As System.Windows.Forms.TextBox
    Private txtNPCData1 As System.Windows.Forms.TextBox
    Private txtNPCData2 As System.Windows.Forms.TextBox
    Private txtNPCData3 As System.Windows.Forms.TextBox
    Private comboWho As System.Windows.Forms.ComboBox
    Private btnLocate As System.Windows.Forms.Button
    Private txtNPCNameV1 As System.Windows.Forms.TextBox
    Private txtNPCNameV2 As System.Windows.Forms.TextBox
    Private cbMoneyV1 As System.Windows.Forms.CheckBox
    Private cbMoneyV2 As System.Windows.Forms.CheckBox
    Private cbPremiumV1 As System.Windows.Forms.CheckBox
    Private cbSharesV1 As System.Windows.Forms.CheckBox
    Private cbRoYV1 As System.Windows.Forms.CheckBox
    Private cbExtraV1 As System.Windows.Forms.CheckBox
    Private pnlGrid As System.Windows.Forms.Panel
    Private DataGridView1 As System.Windows.Forms.DataGridView
    Private txtSearch As System.Windows.Forms.TextBox
    Private OpenMsgButton16 As System.Windows.Forms.Button
    Private btnAdd As System.Windows.Forms.Button
    Private btnEdit As System.Windows.Forms.Button
    Private btnDelete As System.Windows.Forms.Button
    Private btnDeleteAll As System.Windows.Forms.Button
    Private CancelMsgButton1 As System.Windows.Forms.Button
    Private lblNamePartV1 As System.Windows.Forms.Label
    Private lblNamePartV2 As System.Windows.Forms.Label
    Private lblNamePartV3 As System.Windows.Forms.Label
    Private btnGenName As System.Windows.Forms.Button
    Private lblNamePartV4 As System.Windows.Forms.Label
    Private btnCreateName As System.Windows.Forms.Button
    Private bsMain As System.Windows.Forms.BindingSource
    Private OpenMsgButton17 As System.Windows.Forms.Button
    Private SaveMsgButton5 As System.Windows.Forms.Button
    Private CancelMsgButton3 As System.Windows.Forms.Button
    Private pnlMain2 As System.Windows.Forms.Panel
    Private btnPlaceName1 As System.Windows.Forms.Button
    Private SaveMsgButton6 As System.Windows.Forms.Button
    Private cbMonthSales As System.Windows.Forms.CheckBox
    Private cbMonthPremium As System.Windows.Forms.CheckBox
    Private cbMonthRent As System.Windows.Forms.CheckBox
    Private cbNPC As System.Windows.Forms.CheckBox
    Private cbNPCAv As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' txtNPCPlace is a ComboBox despite its prefix, so code reading or filling it works through
    ''' ComboBox members such as Items, SelectedIndex and Text.
    ''' </summary>
    Private txtNPCPlace As System.Windows.Forms.ComboBox
    Private txtPlaceAgentName As System.Windows.Forms.TextBox
    Private comboPlaceAgent As System.Windows.Forms.ComboBox
    Private btnPlaceAgentGen As System.Windows.Forms.Button
    Private cbPlaceFlag1 As System.Windows.Forms.CheckBox
    Private cbPlaceFlag2 As System.Windows.Forms.CheckBox
    Private btnPlaceName2 As System.Windows.Forms.Button
    Private pnlPlaceLooks As System.Windows.Forms.Panel
    Private btnPlaceLookPrev As System.Windows.Forms.Button
    Private btnPlaceLookNext As System.Windows.Forms.Button
    Private picPlaceLook As System.Windows.Forms.PictureBox
    Private comboPlaceType As System.Windows.Forms.ComboBox
    Private comboPlaceWealth As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' mskPlaceSharkPrice is a plain TextBox, not a MaskedTextBox, so it applies no input mask; any
    ''' checking of the format of its text has to be done in code.
    ''' </summary>
    Private mskPlaceSharkPrice As System.Windows.Forms.TextBox
    Private txtPlaceValue1 As System.Windows.Forms.TextBox
    Private txtPlaceValue2 As System.Windows.Forms.TextBox
    Private txtPlaceValue3 As System.Windows.Forms.TextBox
    Private txtPlaceValue4 As System.Windows.Forms.TextBox
    Private txtPlaceValue5 As System.Windows.Forms.TextBox
    Private txtPlaceValue6 As System.Windows.Forms.TextBox
    Private txtPlaceValue7 As System.Windows.Forms.TextBox
    Private picLook1 As System.Windows.Forms.PictureBox
    Private picLook2 As System.Windows.Forms.PictureBox
    Private picLook3 As System.Windows.Forms.PictureBox
    Private picLook4 As System.Windows.Forms.PictureBox
    Private picLook5 As System.Windows.Forms.PictureBox
    Private picLook6 As System.Windows.Forms.PictureBox
    Private picLook7 As System.Windows.Forms.PictureBox
    Private picLook8 As System.Windows.Forms.PictureBox
    Private picLook9 As System.Windows.Forms.PictureBox
    Private picLook10 As System.Windows.Forms.PictureBox
    Private picLook11 As System.Windows.Forms.PictureBox
    Private picLook12 As System.Windows.Forms.PictureBox
    Private picLook13 As System.Windows.Forms.PictureBox
    Private txtLookIndex As System.Windows.Forms.TextBox
    Private picRating1 As System.Windows.Forms.PictureBox
    Private picRating2 As System.Windows.Forms.PictureBox
    Private picRating3 As System.Windows.Forms.PictureBox
    Private picRating4 As System.Windows.Forms.PictureBox
    Private picRating5 As System.Windows.Forms.PictureBox
    Private txtStat1 As System.Windows.Forms.TextBox
    Private txtStat2 As System.Windows.Forms.TextBox
    Private txtStat3 As System.Windows.Forms.TextBox
    Private txtStat4 As System.Windows.Forms.TextBox
    Private txtStat5 As System.Windows.Forms.TextBox
    Private txtStat6 As System.Windows.Forms.TextBox
    Private txtStat7 As System.Windows.Forms.TextBox
    Private txtStat8 As System.Windows.Forms.TextBox
    Private txtStat9 As System.Windows.Forms.TextBox
    Private cbStatLock As System.Windows.Forms.CheckBox
    Private comboStat1 As System.Windows.Forms.ComboBox
    Private comboStat2 As System.Windows.Forms.ComboBox
    Private comboStat3 As System.Windows.Forms.ComboBox
    Private comboStat4 As System.Windows.Forms.ComboBox
    Private comboStat5 As System.Windows.Forms.ComboBox
    Private txtStatValue1 As System.Windows.Forms.TextBox
    Private txtStatValue2 As System.Windows.Forms.TextBox
    Private txtStatValue3 As System.Windows.Forms.TextBox
    Private txtStatValue4 As System.Windows.Forms.TextBox
    Private btnStatRoll As System.Windows.Forms.Button
    Private LImage As System.Windows.Forms.PictureBox
    Private RImage As System.Windows.Forms.PictureBox
    Private comboImage As System.Windows.Forms.ComboBox
    Private txtImageInfo1 As System.Windows.Forms.TextBox
    Private txtImageInfo2 As System.Windows.Forms.TextBox
    Private txtImageInfo3 As System.Windows.Forms.TextBox
    Private btnImage1 As System.Windows.Forms.Button
    Private btnImage2 As System.Windows.Forms.Button
    Private btnImage3 As System.Windows.Forms.Button
    Private btnImage4 As System.Windows.Forms.Button
    Private btnImage5 As System.Windows.Forms.Button
    Private comboMapPlace As System.Windows.Forms.ComboBox
    Private txtMapField1 As System.Windows.Forms.TextBox
    Private txtMapField2 As System.Windows.Forms.TextBox
    Private txtMapField3 As System.Windows.Forms.TextBox
    Private txtMapField4 As System.Windows.Forms.TextBox
    Private txtMapField5 As System.Windows.Forms.TextBox
    Private txtMapField6 As System.Windows.Forms.TextBox
    Private txtMapField7 As System.Windows.Forms.TextBox
    Private txtMapField8 As System.Windows.Forms.TextBox
    Private txtMapField9 As System.Windows.Forms.TextBox
    Private txtMapField10 As System.Windows.Forms.TextBox
    Private btnMap1 As System.Windows.Forms.Button
    Private btnMap2 As System.Windows.Forms.Button
    Private btnMap3 As System.Windows.Forms.Button
    Private btnMap4 As System.Windows.Forms.Button
    Private picMap1 As System.Windows.Forms.PictureBox
    Private picMap2 As System.Windows.Forms.PictureBox
    Private picMap3 As System.Windows.Forms.PictureBox
    Private picMap4 As System.Windows.Forms.PictureBox
    Private lblPlaceName As System.Windows.Forms.Label
    Private lblNewTitleDescription As System.Windows.Forms.Label
    Private txtMapXPerc As System.Windows.Forms.TextBox
    Private txtMapYPerc As System.Windows.Forms.TextBox
    Private txtNewTitleName As System.Windows.Forms.TextBox
    Private txtNewTitleDescription1 As System.Windows.Forms.TextBox
    Private txtNewTitleDescription2 As System.Windows.Forms.TextBox
    Private comboNewTitleType As System.Windows.Forms.ComboBox
    Private txtNewTitleValue As System.Windows.Forms.TextBox
    Private btnLookAtLocation As System.Windows.Forms.Button
    Private picLocation As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Class-level fields declared with Dim are Private, the same as the ones above. Both strings
    ''' start as Nothing rather than an empty string.
    ''' </summary>
    Dim pstrFormCaption As String
    Dim pstrMsg As String
    ''' <summary>
    ''' These four are Short, so they hold -32768 to 32767; narrowing a larger value into one of
    ''' them overflows at run time.
    ''' </summary>
    Dim pintEditStart As Short
    Dim pintEditEnd As Short
    Dim pintAddRow As Short
    Dim pintUpdateRow As Short
    ''' <summary>
    ''' VB runs this initializer after the base Form constructor and before the rest of Sub New. The
    ''' object therefore exists before InitializeComponent and remains for the form's lifetime
    ''' unless it is reassigned.
    ''' </summary>
    Private pobjNonPlayer As New clsNonPlayer
    ''' <summary>
    ''' Starts as False when the form is constructed.
    ''' </summary>
    Private pblnBailOut As Boolean
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is assigned or ReDim'd; indexing
    ''' it before then throws a NullReferenceException.
    ''' </summary>
    Private controlArray() As Button

    ''' <summary>
    ''' Starts as an empty DataTable with no columns or rows, so any reader finds zero rows until it
    ''' is filled.
    ''' </summary>
    Private pTitlesDT As New DataTable
    ''' <summary>
    ''' Each ArrayList here starts empty and stores items as Object, so reading an item needs a cast
    ''' or late binding. Indexing at or past Count throws an ArgumentOutOfRangeException.
    ''' </summary>
    Private pTitleArray As New ArrayList
    Private pTypeldArrayV2 As New ArrayList
    Private pValueArrayV2 As New ArrayList
    Private pRevealPercArrayV2 As New ArrayList
    Private pMaleStartArrayV2 As New ArrayList
    Private pFemaleStartArrayV2 As New ArrayList
    Private pExperienceArrayV2 As New ArrayList
    Private pAbuseArrayV2 As New ArrayList
    Private pJusticeArrayV2 As New ArrayList
    Private pTitlePerkArrayV2 As New ArrayList
    Private pTitlePerkId As New ArrayList

    ''' <summary>
    ''' These three lists also start empty when the form is created. They share the same Object
    ''' storage and Count bounds as the lists above.
    ''' </summary>
    Private pPlaceAgentArrayV2 As New ArrayList
    Private pPlaceWealthArrayV2 As New ArrayList
    Private pPlaceAgentNameArrayV2 As New ArrayList
    ''' <summary>
    ''' In VB an array bound gives the highest index, so pPlaceLooks has 51 slots, indices 0 to 50,
    ''' and each slot is Nothing to begin with.
    ''' </summary>
    Private pPlaceLooks(50) As String
    ''' <summary>
    ''' By the same rule this holds three Booleans, indices 0 to 2, all False at first.
    ''' </summary>
    Private pPlaceCanGo(2) As Boolean

    ''' <summary>
    ''' By the time this body runs the field initializers above have completed. Any statement added
    ''' here that touches a control must come after InitializeComponent, because the control fields
    ''' are still Nothing before that call.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form is disposed even if disposing the container
        ' throws.
        Try
            ' disposing is False when the call comes from the finalizer, and in that case managed
            ' objects are left untouched. components is checked because it may be Nothing when no
            ' container-owned components were created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes every component registered in it.
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose lets the Form release its window handle and child controls, and it
            ' runs whether or not disposing is True.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
