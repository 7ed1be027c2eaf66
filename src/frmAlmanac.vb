' Declares the controls, working state and data holders of a Windows form whose fields fall into
' groups sharing a name stem (Cust, Prods, Calendar, Trains, NS, PrdCtry, Term, BU), each with a
' panel, a DataGridView and a BindingSource, next to a row of Prpty buttons. Rows are kept in
' ArrayLists and DataTables, with a DAO Database and Recordset as the data source. The constructor
' builds the controls through InitializeComponent, and Dispose releases the component container
' before the base form. Option Strict Off allows late-bound calls and implicit narrowing
' conversions, which untyped ArrayList items and DAO COM objects rely on.
Option Strict Off
Option Explicit On
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAlmanac
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code 
    Private components As System.ComponentModel.IContainer
    Private btnPrptyCur As System.Windows.Forms.Button
    Private btnPrptyOpen As System.Windows.Forms.Button
    Private btnPrptySave As System.Windows.Forms.Button
    Private btnPrptySaveAs As System.Windows.Forms.Button
    Private btnPrptyClose As System.Windows.Forms.Button
    Private btnPrptyOK As System.Windows.Forms.Button
    Private btnPrptyCancel As System.Windows.Forms.Button
    Private btnPrptyNew As System.Windows.Forms.Button
    Private panCust As System.Windows.Forms.Panel
    Private cmbCustKey As System.Windows.Forms.ComboBox
    Private cmbCustName As System.Windows.Forms.ComboBox
    Private cmbCustID As System.Windows.Forms.ComboBox
    Private btnCust As System.Windows.Forms.PictureBox
    Private dgCust As System.Windows.Forms.DataGridView
    Private bsCust As System.Windows.Forms.BindingSource
    Private panProds As System.Windows.Forms.Panel
    Private dgProds As System.Windows.Forms.DataGridView
    Private btnProd As System.Windows.Forms.PictureBox
    Private cmbProdKey As System.Windows.Forms.ComboBox
    Private cmbProdName As System.Windows.Forms.ComboBox
    Private bsProds As System.Windows.Forms.BindingSource
    Private panCalendar As System.Windows.Forms.Panel
    Private lblCal As System.Windows.Forms.Label
    Private dgCalendar As System.Windows.Forms.DataGridView
    Private btnCal As System.Windows.Forms.PictureBox
    Private bsCalendar As System.Windows.Forms.BindingSource
    Private panTrains As System.Windows.Forms.Panel
    Private dgTrains As System.Windows.Forms.DataGridView
    Private dgTrainsItems As System.Windows.Forms.DataGridView
    Private btnTrains As System.Windows.Forms.PictureBox
    Private cmbTrainsKey As System.Windows.Forms.ComboBox
    Private cmbTrainsName As System.Windows.Forms.ComboBox
    Private bsTrainsItems As System.Windows.Forms.BindingSource
    Private bsTrains As System.Windows.Forms.BindingSource
    Private panNS As System.Windows.Forms.Panel
    Private dgNS As System.Windows.Forms.DataGridView
    Private btnNS As System.Windows.Forms.PictureBox
    Private cmbNSCtry As System.Windows.Forms.ComboBox
    Private bsNS As System.Windows.Forms.BindingSource
    Private btnExit As System.Windows.Forms.PictureBox
    Private lblTip As System.Windows.Forms.Label
    Private lblPrCtry As System.Windows.Forms.Label
    Private lblNSCtry As System.Windows.Forms.Label
    Private panPrdCtry As System.Windows.Forms.Panel
    Private lblPrdCtryKey As System.Windows.Forms.Label
    Private lblPrdCtryTitle As System.Windows.Forms.Label
    Private lblPrdCtryInfo As System.Windows.Forms.Label
    Private btnPrdCtry As System.Windows.Forms.PictureBox
    Private dgPrdCtry As System.Windows.Forms.DataGridView
    Private cmbPrdCtryKey As System.Windows.Forms.ComboBox
    Private btnPrdCq As System.Windows.Forms.PictureBox
    Private bsPrdCtry As System.Windows.Forms.BindingSource
    Private panTerm As System.Windows.Forms.Panel
    Private cmbTermCtry As System.Windows.Forms.ComboBox
    Private dgTerm As System.Windows.Forms.DataGridView
    Private btnTerm As System.Windows.Forms.PictureBox
    Private bsTerm As System.Windows.Forms.BindingSource
    Private panBU As System.Windows.Forms.Panel
    Private cmbBU As System.Windows.Forms.ComboBox
    Private dgBU As System.Windows.Forms.DataGridView
    Private txtBU As System.Windows.Forms.TextBox
    Private btnBU_Del As System.Windows.Forms.Button
    Private btnBU_Add As System.Windows.Forms.Button
    Private bsBU As System.Windows.Forms.BindingSource
    Private lblBU As System.Windows.Forms.Label
    Private cmbNSBU As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Form-wide state flags and positions; the indexes are Short, so they are limited to the range
    ''' -32768 to 32767.
    ''' </summary>
    Private bLoading As Boolean
    Private bChanged As Boolean
    Private nCurIndex As Short
    Private nPrevIndex As Short
    ''' <summary>
    ''' The ArrayLists store items as Object, so each read is late-bound under Option Strict Off and
    ''' fails only at run time if the type is wrong.
    ''' </summary>
    Private alCust As New System.Collections.ArrayList()
    Private alProds As New System.Collections.ArrayList()
    Private alCalendar As New System.Collections.ArrayList()
    Private alTrains As New System.Collections.ArrayList()
    Private alNS As New System.Collections.ArrayList()
    Private alBU As New System.Collections.ArrayList()
    ''' <summary>
    ''' The DAO Database and Recordset are COM objects reached through the DAO interop library.
    ''' </summary>
    Private dbMain As DAO.Database
    'Recordsets
    Private rsMain As DAO.Recordset
    'DataTables
    Private dtCust As New System.Data.DataTable()
    Private dtProds As New System.Data.DataTable()
    Private dtCalendar As New System.Data.DataTable()
    Private dtTrainsItems As New System.Data.DataTable()
    Private dtTrains As New System.Data.DataTable()
    Private dtNS As New System.Data.DataTable()
    Private dtPrdCtry As New System.Data.DataTable()
    Private dtTerm As New System.Data.DataTable()
    Private dtBU As New System.Data.DataTable()

    ''' <summary>
    ''' Controls exist only after InitializeComponent returns, so further setup has to come after
    ''' that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Cette instruction est requise par le Concepteur Windows Form.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The debugger steps over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects such
            ' as the components container are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
