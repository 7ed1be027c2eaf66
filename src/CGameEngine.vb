' Holds part of the state of a game engine as fields: team and referee numbers, player control
' settings, shooting, timeout and pause status, game type and speed, and a playback option with a
' file name. It also keeps arrays of Windows Forms controls, six untyped lists and six data tables
' that the class's other parts can share.
Partial Public Class CGameEngine


    ''' <summary>
    ''' Fields declared with Dim at class level are private, and Short fields start at zero.
    ''' </summary>
    Dim m_nValue1 As Short
    Dim m_nValue2 As Short
    Dim m_nValue3 As Short
    ''' <summary>
    ''' VB bounds are upper limits, so this is a 2 by 6 array: indices 0 to 1 by 0 to 5, twelve
    ''' Short values in all.
    ''' </summary>
    Dim m_nLineup(1, 5) As Short
    Dim m_nValue4 As Short
    Dim m_strValue1 As String
    Dim gtu As Boolean
    Dim m_bFlag2 As Boolean
    Dim m_strValue2 As String
    Dim m_nValue5 As Short
    Dim m_nValue6 As Short
    Dim m_nValue7 As Short
    Dim m_nValue8 As Short
    Dim m_nValue9 As Short
    Dim m_nValue10 As Short
    Dim m_nValue11 As Short
    Dim m_nValue12 As Short
    Dim m_nValue13 As Short
    Dim m_nValue14 As Short
    Dim m_nValue15 As Short
    Dim m_nValue16 As Short
    Dim m_nValue17 As Short
    Dim m_nValue18 As Short
    Dim m_nValue19 As Short
    Dim m_nValue20 As Short
    Dim m_nValue21 As Short
    Dim m_nValue22 As Short
    Dim m_nValue23 As Short
    Dim m_nValue24 As Short
    Dim m_nValue25 As Short
    Dim m_nValue26 As Short
    Dim m_nValue27 As Short
    Dim m_nValue28 As Short
    Dim m_nValue29 As Short
    Dim m_nValue30 As Short
    Dim m_nValue31 As Short
    Dim m_nValue32 As Short
    Dim m_nValue33 As Short

    ''' <summary>
    ''' These public fields can be read and written by any code that holds the engine; no property
    ''' logic checks their values.
    ''' </summary>
    Public HomeID As Short
    Public VisitorID As Short
    Public HomeJersey As Short
    Public VisitorJersey As Short
    Public RefID As Short
    Public HomeControl As Short
    Public VisitorControl As Short
    Public TeamSelected As Short
    Public ShootingTeam As Short
    Public ShootingPlayer As Short
    Public TimeOutFlag As Boolean
    Public TimeOutTeam As Short
    ''' <summary>
    ''' Boolean fields start as False, and String fields such as PlaybackFile start as Nothing.
    ''' </summary>
    Public IsPaused As Boolean
    Public GameType As Short
    Public GameSpeed As Short
    Public Playback As Boolean
    Public PlaybackFile As String

    ''' <summary>
    ''' These control arrays have no bounds, so each is Nothing until an array is assigned, and
    ''' indexing one before that throws a NullReferenceException.
    ''' </summary>
    Dim m_lblGroup1() As Label
    Dim m_lblGroup2() As Label
    Dim m_picGroup1() As PictureBox
    Dim m_picGroup2() As PictureBox
    Dim m_lblGroup3() As Label
    Dim m_lblGroup4() As Label
    Dim m_picGroup3() As PictureBox
    Dim m_picGroup4() As PictureBox
    Dim m_lblGroup5() As Label
    Dim m_lblGroup6() As Label
    Dim m_lblGroup7() As Label
    Dim m_lblGroup8() As Label
    Dim m_lblGroup9() As Label
    Dim m_lblGroup10() As Label
    Dim m_lblGroup11() As Label
    Dim m_lblGroup12() As Label
    Dim m_lblGroup13() As Label
    Dim m_lblGroup14() As Label
    Dim m_lblGroup15() As Label
    Dim m_lblGroup16() As Label
    Dim m_lblGroup17() As Label
    Dim m_picGroup5() As PictureBox
    Dim m_lblGroup18() As Label
    Dim m_picGroup6() As PictureBox
    Dim m_chkGroup1() As CheckBox
    Dim m_chkGroup2() As CheckBox
    Dim m_chkGroup3() As CheckBox
    Dim m_chkGroup4() As CheckBox
    Dim m_txtGroup1() As TextBox
    Dim m_txtGroup2() As TextBox
    Dim m_txtGroup3() As TextBox
    Dim m_txtGroup4() As TextBox
    Dim m_txtGroup5() As TextBox
    Dim m_txtGroup6() As TextBox
    Dim m_lblGroup19() As Label
    Dim m_cboGroup1() As ComboBox
    Dim m_cboGroup2() As ComboBox
    Dim m_chkGroup5() As CheckBox
    Dim m_chkGroup6() As CheckBox
    Dim imgSubPlayer() As PictureBox
    Dim labSubPlayerName() As Label
    Dim labSubFouls() As Label
    Dim imgSubEnergy() As PictureBox

    ''' <summary>
    ''' Each list is created with the engine and stores items as Object, so reading an item back
    ''' needs a cast.
    ''' </summary>
    Dim m_List1 As New ArrayList
    Dim m_List2 As New ArrayList
    Dim m_List3 As New ArrayList
    Dim m_List4 As New ArrayList
    Dim m_List5 As New ArrayList
    Dim m_List6 As New ArrayList

    ''' <summary>
    ''' Each table starts with no columns or rows.
    ''' </summary>
    Dim m_Table1 As New DataTable
    Dim m_Table2 As New DataTable
    Dim m_Table3 As New DataTable
    Dim m_Table4 As New DataTable
    Dim m_Table5 As New DataTable
    Dim m_Table6 As New DataTable


End Class
