' Declares the controls, row trackers, rule flags and per-team data tables of a two-team form that
' runs as an MDI child of frmBackground. Construction follows a fixed order: field initializers
' create the six DataTables and two item lists, InitializeComponent builds the layout, the MDI
' parent is assigned, and then a window handle is forced into existence for each of six grids.
' Dispose releases the designer's component container before handing off to the base form.
Imports DAO
Imports ESELLERATECONTROL365Lib
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTrades
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the container throws, so
        ' the form's own window and resources are released on every path.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects may already be gone, so the container is touched only on an explicit
            ' Dispose; a Nothing container means no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private gda As System.Windows.Forms.DataGridView
    Private gdb As System.Windows.Forms.DataGridView
    Private gdc As System.Windows.Forms.TextBox
    Private gdd As System.Windows.Forms.Button
    Private gde As System.Windows.Forms.Button
    Private gdf As System.Windows.Forms.ComboBox
    Private gdg As System.Windows.Forms.ComboBox
    Private gdh As System.Windows.Forms.PictureBox
    Private gdi As System.Windows.Forms.PictureBox
    Private gdj As System.Windows.Forms.PictureBox
    Private B3AAA As System.Windows.Forms.PictureBox
    Private C3AA1 As System.Windows.Forms.PictureBox
    Private gdk As System.Windows.Forms.PictureBox
    Private gdl As System.Windows.Forms.PictureBox
    Private gdm As System.Windows.Forms.PictureBox
    Private gdn As System.Windows.Forms.PictureBox
    Private gdo As System.Windows.Forms.Label
    Private gdp As System.Windows.Forms.Label
    Private gdq As System.Windows.Forms.Label
    Private gdr As System.Windows.Forms.Label
    Private gds As System.Windows.Forms.Label
    Private gdt As System.Windows.Forms.Label
    Private B4AAA As System.Windows.Forms.Label
    Private C4AA1 As System.Windows.Forms.Label
    Private gdu As System.Windows.Forms.Label
    Private gdv As System.Windows.Forms.Label
    Private gdw As System.Windows.Forms.Label
    Private gdx As System.Windows.Forms.Label
    Private gdy As System.Windows.Forms.Label
    Private gdz As System.Windows.Forms.Label
    Private gea As System.Windows.Forms.Label
    Private geb As System.Windows.Forms.Label
    Private gec As System.Windows.Forms.Label
    Private ged As System.Windows.Forms.Label
    Private B5AAA As System.Windows.Forms.Label
    Private C5AA1 As System.Windows.Forms.Label
    Private gee As System.Windows.Forms.Label
    Private gef As System.Windows.Forms.Label
    Private geg As System.Windows.Forms.Label
    Private geh As System.Windows.Forms.Label
    Private gei As System.Windows.Forms.Label
    Private gej As System.Windows.Forms.Label
    Private gek As System.Windows.Forms.Label
    Private gel As System.Windows.Forms.Label
    Private gem As System.Windows.Forms.Label
    Private gen As System.Windows.Forms.Label
    Private B6AAA As System.Windows.Forms.Label
    Private C6AA1 As System.Windows.Forms.Label
    Private geo As System.Windows.Forms.Label
    Private gep As System.Windows.Forms.Label
    Private geq As System.Windows.Forms.Label
    Private ger As System.Windows.Forms.Label
    Private ges As System.Windows.Forms.Label
    Private geu As System.Windows.Forms.Label
    Private gev As System.Windows.Forms.Label
    Private gew As System.Windows.Forms.Label
    Private gex As System.Windows.Forms.Label
    Private gey As System.Windows.Forms.Label
    Private B7AAA As System.Windows.Forms.Label
    Private C7AA1 As System.Windows.Forms.Label
    Private gez As System.Windows.Forms.Label
    Private gfa As System.Windows.Forms.Label
    Private gfb As System.Windows.Forms.Label
    Private gfc As System.Windows.Forms.Label
    Private gfd As System.Windows.Forms.Label
    Private gfe As System.Windows.Forms.Label
    Private gff As System.Windows.Forms.Label
    Private gfg As System.Windows.Forms.Label
    Private gfh As System.Windows.Forms.Label
    Private gfi As System.Windows.Forms.Label
    Private B8AAA As System.Windows.Forms.Label
    Private C8AA1 As System.Windows.Forms.Label
    Private gfj As System.Windows.Forms.Label
    Private gfk As System.Windows.Forms.DataGridView
    Private gfl As System.Windows.Forms.DataGridView
    Private gfm As System.Windows.Forms.DataGridView
    Private gfn As System.Windows.Forms.DataGridView
    Private gfo As System.Windows.Forms.TextBox
    Private gfp As System.Windows.Forms.TextBox
    Private gfq As System.Windows.Forms.TextBox
    Private gfr As System.Windows.Forms.TextBox
    Private gfs As System.Windows.Forms.TextBox
    Private B9AAA As System.Windows.Forms.TextBox
    Private C9AA1 As System.Windows.Forms.BindingSource
    Private gft As System.Windows.Forms.BindingSource
    Private gfu As System.Windows.Forms.BindingSource
    Private gfv As System.Windows.Forms.BindingSource
    Private gfw As System.Windows.Forms.BindingSource
    Private gfx As System.Windows.Forms.BindingSource
    Private gfy As System.Windows.Forms.Button
    Private gfz As System.Windows.Forms.Button
    Private gga As System.Windows.Forms.Button
    Private ggb As System.Windows.Forms.Button
    Private ggc As System.Windows.Forms.Button
    Private BBAAA As System.Windows.Forms.Button
    Private CBAA1 As System.Windows.Forms.Button
    Private ggd As System.Windows.Forms.Button

    ''' <summary>
    ''' A single As clause at the end of a Dim list gives every name in it the Short type, and Dim
    ''' at class level declares private fields, the same as the Private declarations around them.
    ''' </summary>
    Dim Team1SelRow, Team2SelRow As Short
    Dim Team1TradeSelRow, Team2TradeSelRow As Short
    Private bTeam1Human As Boolean
    Private bTeam2Human As Boolean
    ''' <summary>
    ''' These rule flags start as False, the Boolean default, and stay that way until other code
    ''' sets them.
    ''' </summary>
    Private bNinetyDayRule As Boolean
    Private bSixtyDayRule As Boolean
    Private bThirtyDayRule As Boolean
    Private bConsecutivePicksRule As Boolean
    Private CCAA1 As Short
    Private ggn As Short
    Private iTeamCount As Short
    ''' <summary>
    ''' In VB the number in parentheses is the upper index, not the length, so this array holds 33
    ''' elements, indices 0 through 32; the String array on the next line has the same size.
    ''' </summary>
    Private ggp(32) As Short
    Private ggq(32) As String
    Private iSelectedRow As Short
    Private ggs As Short
    Private ggt As String
    Private ggu As Boolean
    Private sDragFrom As String
    Private LastMouseX As Short
    Private LastMouseY As Short
    ''' <summary>
    ''' Both lists are created together with the form, so they are never Nothing by the time other
    ''' code adds items to them.
    ''' </summary>
    Private Team1Items As New ArrayList
    Dim Team2Items As New ArrayList

    ''' <summary>
    ''' These tables are created by field initializers. Those run before the constructor body, so
    ''' the tables already exist when InitializeComponent() is called.
    ''' </summary>
    Private dtTeam1 As New DataTable
    Private dtTeam1Block As New DataTable
    Private dtTeam1Trade As New DataTable
    Private dtTeam2 As New DataTable
    Private dtTeam2Block As New DataTable
    Private dtTeam2Trade As New DataTable

    ''' <summary>
    ''' The implicit MyBase.New and all field initializers run before InitializeComponent(). Code placed
    ''' before the call cannot rely on anything that InitializeComponent() sets up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Under Mono a bound grid remakes its columns when its window is made, and making the form
        ' an MDI child remakes the windows; both happen here, before FormatPage sets up the grids.
        MdiParent = frmBackground
        ' Reading Handle creates the grid's window if it doesn't exist yet, so any column rebuild
        ' triggered by window creation happens now, in the constructor, and cannot later discard
        ' column setup applied after construction. The array covers the main grid, the trade grid
        ' and the trade block grid of each team.
        For Each oGrid As DataGridView In New DataGridView() {Team1Grid, Team2Grid, Team1TradeGrid, Team2TradeGrid, Team1TradeBlock, Team2TradeBlock}
            ' hWnd is never used afterwards; the read is kept only for its side effect of creating
            ' the window handle.
            Dim hWnd As IntPtr = oGrid.Handle
        Next
    End Sub
End Class
