' Holds the program's shared state as public module fields, so any code in the project can read or
' change them. This includes sound, pop-up and progress flags, demo and simulation settings, and
' draft and pick arrays. It also holds list objects for players, teams, stats, records and
' schedules, the game and simulation engines, and a DAO engine. Most lists are created with New
' when the module initializes. FAList, PlayList, the dynamic arrays and the ScheduleList elements
' stay Nothing until something assigns them. Win32 declarations and the DoEvents wrapper let
' callers hide windows, pause and keep the UI responsive.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ESELLERATECONTROL365Lib
Partial Module modGlobal
    '===========================================================================================
    'Global variables
    Public g_iSound As Short
    Public g_iPopUpState As Short
    Public g_iProgress As Short
    Public g_iStartSim As Short

    Public IsDemo As Boolean
    Public DaysToSim As Short
    Public GamePlayedID As String
    Public GamePosition As Short

    ''' <summary>
    ''' These Declare statements bind to the Windows API, with handles and counts passed as 32-bit
    ''' Integer values; Sleep blocks the calling thread for the given milliseconds.
    ''' </summary>
    Public Declare Function GetWindow Lib "user32" (ByVal hWnd As Integer, ByVal wCmd As Integer) As Integer
    Public Declare Function ShowWindow Lib "user32" (ByVal hWnd As Integer, ByVal nCmdShow As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' GWL_STYLE is the window-style index and WS_MAXIMIZEBOX the maximize-button style bit;
    ''' SW_HIDE makes ShowWindow hide a window, and GW_OWNER makes GetWindow return the owner
    ''' window.
    ''' </summary>
    Public Const GWL_STYLE As Integer = (-16)
    Public Const WS_MAXIMIZEBOX As Integer = &H10000
    Public Const SW_HIDE As Integer = 0
    Public Const GW_OWNER As Integer = 4

    '================================================================================
    'Global Variables
    Public iProgress As Short   'Simulation Progress on Main screen
    Public iIncrements As Short 'Simulation Increments on Main screen
    Public iProgress2 As Short   'Simulation Progress on Other screen
    Public iIncrements2 As Short 'Simulation Increments on Other screen

    '================================================================================
    Public b_MessageChoice As Boolean
    '================================================================================
    ' User Loaded Game
    Public UserLoaded As Integer
    Public CallLoaded As Short
    Public SkipStage As Boolean
    Public EmailSoundPlay As Boolean
    '================================================================================
    ' Draft variables
    Public WhiteEnd As Short
    Public BlackEnd As Short
    Public AsianEnd As Short
    '================================================================================
    Public PickValue(64) As Short
    '================================================================================
    'Game playing global variables
    '================================================================================
    ' Game engine
    ' Change length to 1801 when 13 teams
    Public PlayerOrder(1800) As Short

    ''' <summary>
    ''' Upper bound 32 gives 33 slots, indexed 0 to 32.
    ''' </summary>
    Public iOrigTeamPicks(32) As Short
    ' User preference variables
    Public Config As New clsConfig
    ' Lists of every player, rookie and draft pick
    Public PlayerList As New clsPlayerList
    Public RookieList As New clsRookieList
    ''' <summary>
    ''' Declared without New, so FAList is Nothing until assigned, and using a member first raises
    ''' NullReferenceException.
    ''' </summary>
    Public FAList As clsFAList
    ' Information about the league and list of teams
    Public League As New clsLeague
    Public TeamList As New clsTeamList
    ''' <summary>
    ''' Each of these is a separate clsTeamList instance, so changes to one do not affect TeamList.
    ''' </summary>
    Public SummerTeamList As New clsTeamList
    Public DummyTeamList As New clsTeamList
    Public TeamStatsList As New clsTeamStatsList
    Public NonPlayerList As New clsNonPlayerList
    Public CityList As New clsCityList
    Public SuggestionList As New clsSuggestionList
    ''' <summary>
    ''' Like FAList, PlayList is Nothing until an instance is assigned.
    ''' </summary>
    Public PlayList As clsPlayList
    Public CurrentStatsList As New clsStatsList
    Public DLeagueStatsList As New clsStatsList

    Public PlayoffStatsList As New clsStatsList

    Public DummyStatsList As New clsStatsList
    Public InjuryList As New clsinjuryList
    Public CollegeList As New clsCollegeList
    Public CountryList As New clsCollegeList
    Public TransactionList As New clsTransactionList
    Public AwardList As New clsAwardList

    ''' <summary>
    ''' This array and iShowTeamIDs and intOrder below have no size, so they are Nothing until ReDim
    ''' gives them bounds.
    ''' </summary>
    Public sShowTeams() As String

    Public HomeTeamTemp As Short
    Public iShowTeamIDs() As Short

    Public HomeControlTemp As Short

    Public HomeJerseyTemp As Short

    Public AwayTeamTemp As Short

    Public AwayControlTemp As Short

    Public AwayJerseyTemp As Short

    Public intOrder() As Short

    'Global records lists
    Public TeamGameRecordList As New clsTeamRecordList
    Public TeamSeasonRecordList As New clsTeamRecordList
    Public TeamCareerRecordList As New clsTeamRecordList
    Public LeagueGameRecordList As New clsTeamRecordList
    Public LeagueSeasonRecordList As New clsTeamRecordList
    Public LeagueCareerRecordList As New clsTeamRecordList

    ''' <summary>
    ''' ScheduleList has 366 slots, indexed 0 to 365, and each element is Nothing until a
    ''' clsScheduleList is stored in it.
    ''' </summary>
    Public ScheduleList(365) As clsScheduleList
    Public TempTeamList As New clsTeamList

    ''' <summary>
    ''' A single game engine and a single simulation engine are created at module initialization and
    ''' shared by all callers.
    ''' </summary>
    Public PlayGame As New CGameEngine
    Public SimGame As New CSimEngine
    ''' <summary>
    ''' Friend limits this DBEngine to the current assembly, and one instance is created when the
    ''' module initializes.
    ''' </summary>
    Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngineClass

    ''' <summary>
    ''' Application.DoEvents handles queued window messages such as paints and clicks, so event
    ''' handlers may run before the caller continues.
    ''' </summary>
    Public Sub PSDoevents()
        'DoEvents handler so that we can mash OnIdle
        System.Windows.Forms.Application.DoEvents()
    End Sub
    '================================================================================
    'Global variables added to control movement of the market watcher.
    '================================================================================
    Public TickerIndex As Short
    Public TickerCount As Short

    '================================================================================
    Public TickerList1(386) As String
    ''' <summary>
    ''' TickerList1 through TickerList4 each have an upper bound of 386, holding 387 strings indexed
    ''' 0 to 386.
    ''' </summary>
    Public TickerList2(386) As String
    Public TickerList3(386) As String
    Public TickerList4(386) As String
End Module
