' A Windows Forms window class that declares its controls, lookup string arrays, nine untyped
' lists, a data object and DAO database and recordset handles as private fields. Constructing it
' fills the fields' initial values and then builds the controls through InitializeComponent.
' Disposing it first releases the component container and then lets the base form release the
' window itself.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCreate3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' None of these control fields is declared WithEvents, so a Handles clause cannot bind to them
    ''' and event handlers would have to be attached with AddHandler.
    ''' </summary>
    Private PictureBox12 As System.Windows.Forms.PictureBox
    Private cmdClose As System.Windows.Forms.Button
    Private txtMyName As System.Windows.Forms.TextBox
    Private txtAccount As System.Windows.Forms.TextBox
    Private txtHp As System.Windows.Forms.TextBox
    Private txtMp As System.Windows.Forms.TextBox
    Private cboRace As System.Windows.Forms.ComboBox
    Private cboClass As System.Windows.Forms.ComboBox
    Private cboSex As System.Windows.Forms.ComboBox
    Private cboLevel As System.Windows.Forms.ComboBox
    Private cboSprite As System.Windows.Forms.ComboBox
    Private chkSignOn As System.Windows.Forms.CheckBox
    Private PictureBox1 As System.Windows.Forms.PictureBox
    Private PictureBox2 As System.Windows.Forms.PictureBox
    Private PictureBox3 As System.Windows.Forms.PictureBox
    Private PictureBox4 As System.Windows.Forms.PictureBox
    Private PictureBox5 As System.Windows.Forms.PictureBox
    Private txtDescription2 As System.Windows.Forms.TextBox
    Private PictureBox6 As System.Windows.Forms.PictureBox
    Private PictureBox7 As System.Windows.Forms.PictureBox
    Private PictureBox8 As System.Windows.Forms.PictureBox
    Private picPaperdoll As System.Windows.Forms.PictureBox
    Private PictureBox9 As System.Windows.Forms.PictureBox
    Private txtExp As System.Windows.Forms.TextBox
    Private txtCash As System.Windows.Forms.TextBox
    Private txtPdam As System.Windows.Forms.TextBox
    Private txtMdam As System.Windows.Forms.TextBox
    Private txtAccuracy As System.Windows.Forms.TextBox
    Private txtEvade As System.Windows.Forms.TextBox
    Private txtAPs As System.Windows.Forms.TextBox
    Private txtPDef As System.Windows.Forms.TextBox
    Private txtMDef As System.Windows.Forms.TextBox
    Private cmdDeleteItemBackpack As System.Windows.Forms.Button
    Private cmdEquipItem As System.Windows.Forms.Button
    Private PictureBox10 As System.Windows.Forms.PictureBox
    Private PictureBox13 As System.Windows.Forms.PictureBox
    Private PictureBox14 As System.Windows.Forms.PictureBox
    Private picItemBackpack As System.Windows.Forms.PictureBox
    Private PictureBox18 As System.Windows.Forms.PictureBox
    Private PictureBox19 As System.Windows.Forms.PictureBox
    Private PictureBox20 As System.Windows.Forms.PictureBox
    Private PictureBox22 As System.Windows.Forms.PictureBox
    Private txtItemAmount As System.Windows.Forms.TextBox
    Private lblItemName As System.Windows.Forms.TextBox
    Private lblItemType As System.Windows.Forms.TextBox
    Private lblItemPic As System.Windows.Forms.TextBox
    Private txtItemDesc As System.Windows.Forms.TextBox
    Private txtItemDam As System.Windows.Forms.TextBox
    Private txtItemDef As System.Windows.Forms.TextBox
    Private txtItemAP As System.Windows.Forms.TextBox
    Private ItemBackpack As System.Windows.Forms.ComboBox
    Private cboSearchItem As System.Windows.Forms.ComboBox
    Private PictureBox11 As System.Windows.Forms.PictureBox
    Private pnlDescription As System.Windows.Forms.Panel
    Private chkBoxMerch As System.Windows.Forms.CheckBox
    Private chkShrinkItems As System.Windows.Forms.CheckBox
    Private ComboBox1 As System.Windows.Forms.ComboBox
    Private PictureBox15 As System.Windows.Forms.PictureBox
    Private ComboBox2 As System.Windows.Forms.ComboBox
    Private cmdPromptAdd As System.Windows.Forms.Button
    Private PictureBox16 As System.Windows.Forms.PictureBox
    Private PictureBox17 As System.Windows.Forms.PictureBox
    Private PictureBox21 As System.Windows.Forms.PictureBox
    Private PictureBox23 As System.Windows.Forms.PictureBox
    Private TreeImages As System.Windows.Forms.ImageList
    Private TreeImages2 As System.Windows.Forms.ImageList
    Private TreeImages3 As System.Windows.Forms.ImageList
    Private TreeImages4 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' VB array bounds are upper indexes, so New String(3) {} holds four elements, indexed 0 to 3,
    ''' each starting as Nothing.
    ''' </summary>
    Private TeamNames() As String = New String(3) {}
    Private LeagueName() As String = New String(3) {}
    Private LeagueFilename() As String = New String(3) {}
    ''' <summary>
    ''' Upper bound 11 gives twelve slots, indexed 0 to 11.
    ''' </summary>
    Private IGLeagueName() As String = New String(11) {}
    Private DivisionName() As String = New String(11) {}
    ''' <summary>
    ''' Upper bound 4 gives five slots, indexed 0 to 4.
    ''' </summary>
    Private ChampionshipName() As String = New String(4) {}
    ''' <summary>
    ''' ArrayList stores Object, so anything read back from these lists must be cast to its real
    ''' type, and a wrong cast fails only at run time.
    ''' </summary>
    Private colValues As New ArrayList
    Private colValues2 As New ArrayList
    Private colValues3 As New ArrayList
    Private colValues4 As New ArrayList
    Private colValues5 As New ArrayList
    Private colValues6 As New ArrayList
    Private colValues7 As New ArrayList
    Private colValues8 As New ArrayList
    Private colValues9 As New ArrayList

    ''' <summary>
    ''' Created as a field initializer, so the object exists before the constructor calls
    ''' InitializeComponent.
    ''' </summary>
    Private curData As New clsNonPlayer

    ''' <summary>
    ''' These DAO handles stay Nothing until something opens a database or recordset, so code that
    ''' uses them must check for that or assign them first.
    ''' </summary>
    Private dbCurrent As DAO.Database
    Private dbRosterImport As DAO.Database
    Private rdoDefault As DAO.Recordset
    Private rdsDefault As DAO.Database

    ''' <summary>
    ''' Starts as Nothing, not an empty string, until a path is assigned.
    ''' </summary>
    Private DefaultDbPath As String

    ''' <summary>
    ''' Declared with upper bound 50, so it holds 51 strings indexed 0 to 50.
    ''' </summary>
    Private MerchArray(50) As String

    Public Sub New()
        ' Field initializers run right after the base constructor returns and before the next
        ' line, so the arrays, lists and data object are ready once the controls are built.
        MyBase.New()
        InitializeComponent()
    End Sub

    'UserForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container can be Nothing when no components were added to it, and
            ' AndAlso skips the call in that case; when disposing is False, as on a finalizer
            ' call, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, this still releases the window handle and base resources even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
