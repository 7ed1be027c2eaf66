' Declares a Windows Forms form, its controls, its working state, two in-memory tables and arrays
' of control references, plus construction and disposal. The constructor builds the controls.
' Dispose releases the component container and then the base form. Option Strict Off permits late
' binding and implicit narrowing conversions throughout the class, so type mismatches surface at
' run time rather than at compile time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ESELLERATECONTROL365Lib
Imports DAO

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFreeAgentsOffseason
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' None of the control fields is declared WithEvents, so Handles clauses cannot attach to them;
	''' their events can only be connected with AddHandler.
	''' </summary>
	Private cmdReturn2 As System.Windows.Forms.CheckBox
	Private CommandButton2 As System.Windows.Forms.Button
	Private CommandButton1 As System.Windows.Forms.Button
	Private cmdPrint As System.Windows.Forms.Button
	Private CommandButton3 As System.Windows.Forms.Button
	Private ReadyReportToFolder As System.Windows.Forms.Label
	Private Data1 As System.Windows.Forms.CheckBox
	Private cmdCancel As System.Windows.Forms.Button
	Private cmdOK As System.Windows.Forms.Button
	Private Data2 As System.Windows.Forms.BindingSource
	Private Data3 As System.Windows.Forms.BindingSource
	Private PictureBox1 As System.Windows.Forms.PictureBox
	Private ComboBox2 As System.Windows.Forms.ComboBox
	Private ComboBox1 As System.Windows.Forms.ComboBox
	Private Label1 As System.Windows.Forms.Label
	Private txtYear As System.Windows.Forms.TextBox
	Private chkActive As System.Windows.Forms.CheckBox
	Private chkFullLetter As System.Windows.Forms.CheckBox
	Private cmdReturn3 As System.Windows.Forms.CheckBox
	Private cmdInactive As System.Windows.Forms.CheckBox
	Private chkOwners As System.Windows.Forms.CheckBox
	Private chkCoaches As System.Windows.Forms.CheckBox
	Private chkManagers As System.Windows.Forms.CheckBox
	Private cmdLastYear As System.Windows.Forms.CheckBox
	Private File2 As System.Windows.Forms.CheckBox
	Private cmdTrade As System.Windows.Forms.CheckBox
	Private cmdRTD As System.Windows.Forms.CheckBox
	Private cmdRTA As System.Windows.Forms.CheckBox
	Private cmdAudit As System.Windows.Forms.CheckBox
	Private cmdTables As System.Windows.Forms.CheckBox
	Private cmdFA As System.Windows.Forms.CheckBox
	Private cmdSZN As System.Windows.Forms.CheckBox
	Private cmdArchive As System.Windows.Forms.CheckBox
	Private cmdClose As System.Windows.Forms.CheckBox
	Private File1 As System.Windows.Forms.CheckBox
	Private CheckBox1 As System.Windows.Forms.CheckBox
	Private CheckBox2 As System.Windows.Forms.CheckBox
	Private CheckBox3 As System.Windows.Forms.CheckBox
	Private CheckBox4 As System.Windows.Forms.CheckBox
	Private CheckBox5 As System.Windows.Forms.CheckBox
	Private CheckBox6 As System.Windows.Forms.CheckBox
	Private CheckBox7 As System.Windows.Forms.CheckBox
	Private CheckBox8 As System.Windows.Forms.CheckBox
	Private CheckBox9 As System.Windows.Forms.CheckBox
	Private CheckBox10 As System.Windows.Forms.CheckBox
	Private CheckBox11 As System.Windows.Forms.CheckBox
	Private CheckBox12 As System.Windows.Forms.CheckBox
	Private CheckBox13 As System.Windows.Forms.CheckBox
	Private CheckBox14 As System.Windows.Forms.CheckBox
	Private CheckBox15 As System.Windows.Forms.CheckBox
	Private CheckBox16 As System.Windows.Forms.CheckBox
	Private Frame2 As System.Windows.Forms.Panel
	Private CommandButton16 As System.Windows.Forms.Label
	Private CommandButton18 As System.Windows.Forms.Label
	Private CommandButton14 As System.Windows.Forms.Label
	Private CommandButton10 As System.Windows.Forms.Label
	Private CommandButton8 As System.Windows.Forms.Label
	Private CommandButton2___1 As System.Windows.Forms.Label
	Private CommandButton4 As System.Windows.Forms.Label
	Private CommandButton6 As System.Windows.Forms.Label
	Private Label6 As System.Windows.Forms.Label
	Private Label7 As System.Windows.Forms.Label
	Private Label8 As System.Windows.Forms.Label
	Private Label9 As System.Windows.Forms.Label
	Private Command6 As System.Windows.Forms.Button
	Private Command5 As System.Windows.Forms.Button
	Private Command4 As System.Windows.Forms.Button
	Private Command3 As System.Windows.Forms.Button
	Private cmdSX As System.Windows.Forms.Button
	Private Command7 As System.Windows.Forms.Button
	Private Text23 As System.Windows.Forms.TextBox
	Private Text16 As System.Windows.Forms.TextBox
	Private Text15 As System.Windows.Forms.TextBox
	Private Text14 As System.Windows.Forms.TextBox
	Private Text7 As System.Windows.Forms.TextBox
	Private Text6 As System.Windows.Forms.TextBox
	Private Command8 As System.Windows.Forms.Button
	Private Text22 As System.Windows.Forms.TextBox
	Private Text2 As System.Windows.Forms.TextBox
	Private Text3 As System.Windows.Forms.TextBox
	Private imgOpen As System.Windows.Forms.PictureBox
	Private imgClose As System.Windows.Forms.PictureBox
	Private imgCancel As System.Windows.Forms.PictureBox
	Private imgPrint As System.Windows.Forms.PictureBox
	Private imgSave As System.Windows.Forms.PictureBox
	Private Label5 As System.Windows.Forms.Label
	Private Label4 As System.Windows.Forms.Label
	Private Label3 As System.Windows.Forms.Label
	Private Label1___3 As System.Windows.Forms.Label
	Private Label1___2 As System.Windows.Forms.Label
	Private imgPrintYR As System.Windows.Forms.PictureBox
	Private lblGen As System.Windows.Forms.Label
	Private lblGenNum As System.Windows.Forms.Label
	Private frmFA_PrintYrLst As System.Windows.Forms.Label
	Private cmdPlayers2 As System.Windows.Forms.Button
	Private cboYear As System.Windows.Forms.ComboBox
	Private dtgOffseason As System.Windows.Forms.DataGridView
	Private dtgFALetters As System.Windows.Forms.DataGridView
	Private Label1___1 As System.Windows.Forms.Label

	'Variables needed for this class
	Private _likePlayerDatabase As String
	Private _likePlayerPositionID As Double
	Private _likePlayerStatus As Short
	Private _currentPlayerProfile As Integer
	''' <summary>
	''' A Visual Basic array bound is the upper index, so (120) gives 121 elements, indices 0
	''' through 120, all starting at zero.
	''' </summary>
	Private _playersFound(120) As Integer
	Private _singleSelect As Boolean
	Private _listPosition As Short
	Private _displayList As Boolean
	Private _displayByLastName As Boolean
	Private _playersListSize As Short
	''' <summary>
	''' The bound (3000) gives 3001 elements, indices 0 through 3000. Being Short, each element
	''' holds values only up to 32767, and a larger assignment throws OverflowException.
	''' </summary>
	Private _playerProfilesSelected(3000) As Short
	Private _mainMenu As Boolean
	Private _currentDatabase As Integer
	''' <summary>
	''' The bound (6) gives seven elements, indices 0 through 6, the same size as _listSongs below.
	''' </summary>
	Private _yearOfPlayersList(6) As Integer
	Private _listSongs(6) As Integer
	Private _useSong As Boolean
	'END Variables needed for this class


	'Form Variables needed
	Private _offseasonTable As New DataTable()
	Private _freeAgentLettersTable As New DataTable()

	''' <summary>
	''' ArrayList stores items as Object. With Option Strict Off, reading one back into a typed
	''' variable converts implicitly and throws InvalidCastException at run time if the stored item
	''' has the wrong type.
	''' </summary>
	Private _selectedTeams As New System.Collections.ArrayList()
	Private _activeTeamList As New System.Collections.ArrayList()
	''' <summary>
	''' These arrays are declared without a size, so each is Nothing until an array is assigned;
	''' indexing one before then throws NullReferenceException.
	''' </summary>
	Private boxes() As System.Windows.Forms.CheckBox
	Private boxesC() As System.Windows.Forms.CheckBox
	Private txtboxes() As System.Windows.Forms.TextBox
	Private lbls() As System.Windows.Forms.Label
	Private lblsC() As System.Windows.Forms.Label

	''' <summary>
	''' InitializeComponent creates and configures the controls, so the control fields stay Nothing
	''' until it has run, and no code in the constructor may touch them before this call.
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Try/Finally makes the base class dispose even if disposing the component container
		' throws.
		Try
			' The disposing flag is False when cleanup comes from the finalizer, and other managed
			' objects must not be touched then. components is Nothing when nothing was added to
			' the container, and the test skips the call in that case.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' The base call releases the form's window handle and its child controls, and it runs
			' on both the disposing and the finalizer paths.
			MyBase.Dispose(disposing)
		End Try
	End Sub

End Class
