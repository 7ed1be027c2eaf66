' Declares the roster form's text boxes, buttons, combo boxes, check box, panels and labels as
' Friend fields, so any code in the same assembly can reach these controls directly. These are
' only declarations, so every field holds Nothing until a control is assigned to it, and its
' Handles-clause handlers fire only from then on. Being Partial, the class merges these fields
' with any other declarations of frmRoster into one Form subclass. Option Strict Off lets implicit
' narrowing conversions compile, so a bad conversion fails only at run time.
Option Strict Off
Option Explicit On
Partial Public Class frmRoster
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' txtSubOut1 to txtSubOut13 are separate fields, not a control array, so code that loops over
	''' them has to name each one.
	''' </summary>
	Friend WithEvents txtSubOut13 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut12 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut11 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut10 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut9 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut8 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut7 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut6 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut5 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut4 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut3 As System.Windows.Forms.TextBox
	Friend WithEvents txtSubOut2 As System.Windows.Forms.TextBox
	''' <summary>
	''' The order of declaration, with the highest number first, carries no meaning: layout, tab
	''' order and z-order come from TabIndex and from the order controls are added to their parent's
	''' Controls collection.
	''' </summary>
	Friend WithEvents txtSubOut1 As System.Windows.Forms.TextBox
	''' <summary>
	''' These statistics tabs are declared as Button, whatever their prefix. The Tab1 and Tab2 sets
	''' each have their own season, post-season, type and numbered buttons.
	''' </summary>
	Friend WithEvents imgStatsSeasonTab2 As System.Windows.Forms.Button
	Friend WithEvents imgStatsPostSeasonTab2 As System.Windows.Forms.Button
	Friend WithEvents imgStatsPostSeasonTab1 As System.Windows.Forms.Button
	Friend WithEvents imgStatsSeasonTab1 As System.Windows.Forms.Button
	Friend WithEvents imgStats1Tab2 As System.Windows.Forms.Button
	Friend WithEvents imgStats2Tab2 As System.Windows.Forms.Button
	Friend WithEvents imgStats3Tab2 As System.Windows.Forms.Button
	Friend WithEvents imgStatsType3Tab2 As System.Windows.Forms.Button
	Friend WithEvents imgStatsType2Tab2 As System.Windows.Forms.Button
	Friend WithEvents imgStatsType1Tab2 As System.Windows.Forms.Button
	Friend WithEvents imgStatsType3Tab1 As System.Windows.Forms.Button
	Friend WithEvents imgStatsType2Tab1 As System.Windows.Forms.Button
	Friend WithEvents imgStatsType1Tab1 As System.Windows.Forms.Button
	Friend WithEvents imgStats3Tab1 As System.Windows.Forms.Button
	Friend WithEvents imgStats2Tab1 As System.Windows.Forms.Button
	Friend WithEvents imgStats1Tab1 As System.Windows.Forms.Button
	''' <summary>
	''' Since these fields are WithEvents, assigning another control to one moves its Handles-clause
	''' handlers to that control. Setting a field to Nothing detaches them.
	''' </summary>
	Friend WithEvents fraStrategies As System.Windows.Forms.Panel
	Friend WithEvents butDoInstruction As System.Windows.Forms.Button
	''' <summary>
	''' A ComboBox reports SelectedIndex -1 while nothing is selected, so code reading any of these
	''' four has to handle that case before using the index.
	''' </summary>
	Friend WithEvents cmbExpense As System.Windows.Forms.ComboBox
	Friend WithEvents cmbInstruction As System.Windows.Forms.ComboBox
	Friend WithEvents cmbLength As System.Windows.Forms.ComboBox
	Friend WithEvents cmbPlayer As System.Windows.Forms.ComboBox
	''' <summary>
	''' Checked is True when CheckState is either Checked or Indeterminate, so code reading Checked
	''' alone cannot tell those two states apart.
	''' </summary>
	Friend WithEvents chkUseCoach As System.Windows.Forms.CheckBox
	Friend WithEvents butStrategyDIS As System.Windows.Forms.Button
	Friend WithEvents butRatingsDIS As System.Windows.Forms.Button
	''' <summary>
	''' Setting a Panel's Visible to False hides every control placed inside it, whatever their own
	''' Visible values are.
	''' </summary>
	Friend WithEvents fraCutWarning As System.Windows.Forms.Panel
	Friend WithEvents butNoCut As System.Windows.Forms.Button
	Friend WithEvents butCut As System.Windows.Forms.Button
	Friend WithEvents labCut As System.Windows.Forms.Label
	Friend WithEvents fraExtension As System.Windows.Forms.Panel
	Friend WithEvents butNoExtension As System.Windows.Forms.Button
	Friend WithEvents butOfferExtension As System.Windows.Forms.Button
	Friend WithEvents labPlayerSign As System.Windows.Forms.Label
	''' <summary>
	''' With Option Strict Off, assigning a number to a label's Text compiles and converts it, so
	''' assigning 1500 shows "1500".
	''' </summary>
	Friend WithEvents labReply As System.Windows.Forms.Label
	Friend WithEvents labDemand As System.Windows.Forms.Label
	Friend WithEvents labMood As System.Windows.Forms.Label
	Friend WithEvents labRaise As System.Windows.Forms.Label
	Friend WithEvents labYears As System.Windows.Forms.Label
	Friend WithEvents butRaise As System.Windows.Forms.Button
	Friend WithEvents butYears As System.Windows.Forms.Button
	Friend WithEvents butContract As System.Windows.Forms.Button
	''' <summary>
	''' Text is a String and is empty when the box is cleared. Under Option Strict Off, assigning it
	''' straight to an Integer compiles, and "3" converts to 3, but "" or "5a" throws
	''' InvalidCastException at run time.
	''' </summary>
	Friend WithEvents txtRaise As System.Windows.Forms.TextBox
	Friend WithEvents txtYears As System.Windows.Forms.TextBox
	''' <summary>
	''' labCurrentInstruction numbering starts at 0, while the substitution and statistics controls
	''' start at 1.
	''' </summary>
	Friend WithEvents labCurrentInstruction3 As System.Windows.Forms.Label
	Friend WithEvents labCurrentInstruction2 As System.Windows.Forms.Label
	Friend WithEvents labCurrentInstruction1 As System.Windows.Forms.Label
	Friend WithEvents labCurrentInstruction0 As System.Windows.Forms.Label
	Friend WithEvents fraRenounce As System.Windows.Forms.Panel
	Friend WithEvents butNoRenounce As System.Windows.Forms.Button
	Friend WithEvents butRenounceOK As System.Windows.Forms.Button
	Friend WithEvents labRenounce As System.Windows.Forms.Label
	Friend WithEvents fraRookieOption As System.Windows.Forms.Panel
	Friend WithEvents butNoOption As System.Windows.Forms.Button
	Friend WithEvents butSignOption As System.Windows.Forms.Button
	Friend WithEvents labRookieOption As System.Windows.Forms.Label
End Class
