' Declares the controls of frmCommishOffice as Friend WithEvents fields, so handlers elsewhere in
' this partial class can attach to them through Handles clauses and other code in the same
' assembly can reach them. Nothing here creates, sizes or places a control, so each field stays
' Nothing until it is assigned. Assigning a new control to a WithEvents field detaches the
' handlers from the old control and attaches them to the new one.
Partial Public Class frmCommishOffice
    Inherits System.Windows.Forms.Form

    Friend WithEvents butExpansion As System.Windows.Forms.Button
    Friend WithEvents fraExpansionTeamAdd As System.Windows.Forms.Panel
    Friend WithEvents butNoExpand As System.Windows.Forms.Button
    Friend WithEvents butAddTeams As System.Windows.Forms.Button
    ''' <summary>
    ''' The fields ending in 1 are single, separately named controls rather than an array, so
    ''' supporting another set of the same inputs means declaring a new field for each control.
    ''' </summary>
    Friend WithEvents imgTeamLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents butSelectLogo1 As System.Windows.Forms.Button
    Friend WithEvents txtTeamName1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbAffiliate1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAbbrev1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSuites1 As System.Windows.Forms.TextBox
    Friend WithEvents txtYearBuilt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCapacity1 As System.Windows.Forms.TextBox
    Friend WithEvents txtArena1 As System.Windows.Forms.TextBox
    Friend WithEvents labSecondColor1 As System.Windows.Forms.Label
    Friend WithEvents labPrimeColor1 As System.Windows.Forms.Label
    Friend WithEvents butAltJersey1 As System.Windows.Forms.Button
    Friend WithEvents butAwayJersey1 As System.Windows.Forms.Button
    Friend WithEvents butHomeJersey1 As System.Windows.Forms.Button
    Friend WithEvents butCourt1 As System.Windows.Forms.Button
    Friend WithEvents imgAltJersey1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayJersey1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomeJersey1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgCourt1 As System.Windows.Forms.PictureBox
    Friend WithEvents fraCover As System.Windows.Forms.Panel
    Friend WithEvents txtSecondColor1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAltJersey1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAwayJersey1 As System.Windows.Forms.TextBox
    Friend WithEvents txtHomeJersey1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrimeColor1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCourt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLogo1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Every TextBox exposes its value only as a String through Text, so any numeric use of
    ''' population, capacity, suites or year needs parsing and a plan for empty or non-numeric
    ''' input.
    ''' </summary>
    Friend WithEvents txtCityPop1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCityName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCityID1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbTeam1GM As System.Windows.Forms.ComboBox
    Friend WithEvents butTeams As System.Windows.Forms.Button
    ''' <summary>
    ''' The two cap values also arrive as text and must be converted before any arithmetic.
    ''' </summary>
    Friend WithEvents txtLuxuryCap As System.Windows.Forms.TextBox
    Friend WithEvents txtSalCap As System.Windows.Forms.TextBox
    Friend WithEvents chkAllowFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoForeign As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowHS As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoTradeRestriction As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These two are CheckBox controls, not RadioButton controls, so both can be checked at once
    ''' unless handler code clears one when the other is set.
    ''' </summary>
    Friend WithEvents chkRatings10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRatings100 As System.Windows.Forms.CheckBox
    Friend WithEvents fraEmail As System.Windows.Forms.Panel
    ''' <summary>
    ''' The grid and EmailGridSource are separate fields, and the grid shows the source's rows only
    ''' after its DataSource is set to that BindingSource.
    ''' </summary>
    Friend WithEvents EmailGrid As System.Windows.Forms.DataGridView
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents butNext As System.Windows.Forms.Button
    Friend WithEvents butLast As System.Windows.Forms.Button
    Friend WithEvents butDelete As System.Windows.Forms.Button
    Friend WithEvents butAction3 As System.Windows.Forms.Button
    Friend WithEvents butAction2 As System.Windows.Forms.Button
    Friend WithEvents butAction1 As System.Windows.Forms.Button
    Friend WithEvents labDate As System.Windows.Forms.Label
    Friend WithEvents labSubject As System.Windows.Forms.Label
    Friend WithEvents labFrom As System.Windows.Forms.Label
    Friend WithEvents butCloseEmail As System.Windows.Forms.Button
    Friend WithEvents labNewEmail As System.Windows.Forms.Label
    Friend WithEvents butEmail As System.Windows.Forms.Button
    ''' <summary>
    ''' Being WithEvents, this BindingSource can raise events to handlers such as ones for a change
    ''' of current position.
    ''' </summary>
    Friend WithEvents EmailGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents butHTML As System.Windows.Forms.Button
    Friend WithEvents butExportDB As System.Windows.Forms.Button
    Friend WithEvents butImportDB As System.Windows.Forms.Button
    Friend WithEvents fraHTML As System.Windows.Forms.Panel
    Friend WithEvents butCloseHTML As System.Windows.Forms.Button
    Friend WithEvents butMakeHTML As System.Windows.Forms.Button
End Class
