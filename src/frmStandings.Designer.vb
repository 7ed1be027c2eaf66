<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStandings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStandings))
        Me.cmbConference = New System.Windows.Forms.ComboBox
        Me.cmbLeagues = New System.Windows.Forms.ComboBox
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.labLeague = New System.Windows.Forms.Label
        Me.Conf2Grid = New System.Windows.Forms.DataGridView
        Me.Conf1Grid = New System.Windows.Forms.DataGridView
        Me.Conf1GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Conf2GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.butPlayoffs = New System.Windows.Forms.Button
        Me.butStandings = New System.Windows.Forms.Button
        Me.Playoff1Grid = New System.Windows.Forms.DataGridView
        Me.Playoff1GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Playoff2GridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Playoff2Grid = New System.Windows.Forms.DataGridView
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf2Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf1Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf1GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf2GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Playoff1Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Playoff1GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Playoff2GridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Playoff2Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbConference
        '
        Me.cmbConference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConference.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbConference.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConference.FormattingEnabled = True
        Me.cmbConference.Location = New System.Drawing.Point(768, 371)
        Me.cmbConference.Name = "cmbConference"
        Me.cmbConference.Size = New System.Drawing.Size(202, 22)
        Me.cmbConference.TabIndex = 275
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(768, 329)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(202, 22)
        Me.cmbLeagues.TabIndex = 274
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(801, 150)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgLogo.TabIndex = 273
        Me.imgLogo.TabStop = False
        '
        'labLeague
        '
        Me.labLeague.AutoSize = True
        Me.labLeague.BackColor = System.Drawing.Color.Transparent
        Me.labLeague.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLeague.ForeColor = System.Drawing.Color.White
        Me.labLeague.Location = New System.Drawing.Point(27, 17)
        Me.labLeague.Name = "labLeague"
        Me.labLeague.Size = New System.Drawing.Size(51, 16)
        Me.labLeague.TabIndex = 276
        Me.labLeague.Text = "Label1"
        '
        'Conf2Grid
        '
        Me.Conf2Grid.AllowUserToAddRows = False
        Me.Conf2Grid.AllowUserToDeleteRows = False
        Me.Conf2Grid.AllowUserToResizeColumns = False
        Me.Conf2Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Conf2Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Conf2Grid.BackgroundColor = System.Drawing.Color.Black
        Me.Conf2Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Conf2Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Conf2Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf2Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Conf2Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Conf2Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Conf2Grid.DefaultCellStyle = DataGridViewCellStyle3
        Me.Conf2Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Conf2Grid.Location = New System.Drawing.Point(30, 39)
        Me.Conf2Grid.MultiSelect = False
        Me.Conf2Grid.Name = "Conf2Grid"
        Me.Conf2Grid.ReadOnly = True
        Me.Conf2Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf2Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Conf2Grid.RowHeadersVisible = False
        Me.Conf2Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Conf2Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Conf2Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Conf2Grid.Size = New System.Drawing.Size(657, 440)
        Me.Conf2Grid.TabIndex = 277
        '
        'Conf1Grid
        '
        Me.Conf1Grid.AllowUserToAddRows = False
        Me.Conf1Grid.AllowUserToDeleteRows = False
        Me.Conf1Grid.AllowUserToResizeColumns = False
        Me.Conf1Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Conf1Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Conf1Grid.BackgroundColor = System.Drawing.Color.Black
        Me.Conf1Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Conf1Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Conf1Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf1Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Conf1Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Conf1Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Conf1Grid.DefaultCellStyle = DataGridViewCellStyle7
        Me.Conf1Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Conf1Grid.Location = New System.Drawing.Point(30, 39)
        Me.Conf1Grid.MultiSelect = False
        Me.Conf1Grid.Name = "Conf1Grid"
        Me.Conf1Grid.ReadOnly = True
        Me.Conf1Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Conf1Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Conf1Grid.RowHeadersVisible = False
        Me.Conf1Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Conf1Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Conf1Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Conf1Grid.Size = New System.Drawing.Size(657, 440)
        Me.Conf1Grid.TabIndex = 278
        '
        'butPlayoffs
        '
        Me.butPlayoffs.FlatAppearance.BorderSize = 0
        Me.butPlayoffs.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butPlayoffs.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPlayoffs.Location = New System.Drawing.Point(869, 103)
        Me.butPlayoffs.Name = "butPlayoffs"
        Me.butPlayoffs.Size = New System.Drawing.Size(101, 21)
        Me.butPlayoffs.TabIndex = 280
        Me.butPlayoffs.Text = "Conference"
        Me.butPlayoffs.UseVisualStyleBackColor = True
        '
        'butStandings
        '
        Me.butStandings.FlatAppearance.BorderSize = 0
        Me.butStandings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butStandings.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butStandings.Location = New System.Drawing.Point(762, 103)
        Me.butStandings.Name = "butStandings"
        Me.butStandings.Size = New System.Drawing.Size(101, 21)
        Me.butStandings.TabIndex = 279
        Me.butStandings.Text = "Division"
        Me.butStandings.UseVisualStyleBackColor = True
        '
        'Playoff1Grid
        '
        Me.Playoff1Grid.AllowUserToAddRows = False
        Me.Playoff1Grid.AllowUserToDeleteRows = False
        Me.Playoff1Grid.AllowUserToResizeColumns = False
        Me.Playoff1Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Playoff1Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.Playoff1Grid.BackgroundColor = System.Drawing.Color.Black
        Me.Playoff1Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Playoff1Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Playoff1Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Playoff1Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.Playoff1Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Playoff1Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Playoff1Grid.DefaultCellStyle = DataGridViewCellStyle11
        Me.Playoff1Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Playoff1Grid.Location = New System.Drawing.Point(30, 39)
        Me.Playoff1Grid.MultiSelect = False
        Me.Playoff1Grid.Name = "Playoff1Grid"
        Me.Playoff1Grid.ReadOnly = True
        Me.Playoff1Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Playoff1Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.Playoff1Grid.RowHeadersVisible = False
        Me.Playoff1Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Playoff1Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Playoff1Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Playoff1Grid.Size = New System.Drawing.Size(657, 440)
        Me.Playoff1Grid.TabIndex = 281
        '
        'Playoff2Grid
        '
        Me.Playoff2Grid.AllowUserToAddRows = False
        Me.Playoff2Grid.AllowUserToDeleteRows = False
        Me.Playoff2Grid.AllowUserToResizeColumns = False
        Me.Playoff2Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Playoff2Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.Playoff2Grid.BackgroundColor = System.Drawing.Color.Black
        Me.Playoff2Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Playoff2Grid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.Playoff2Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Playoff2Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.Playoff2Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Playoff2Grid.ColumnHeadersVisible = False
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Playoff2Grid.DefaultCellStyle = DataGridViewCellStyle15
        Me.Playoff2Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Playoff2Grid.Location = New System.Drawing.Point(30, 39)
        Me.Playoff2Grid.MultiSelect = False
        Me.Playoff2Grid.Name = "Playoff2Grid"
        Me.Playoff2Grid.ReadOnly = True
        Me.Playoff2Grid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Playoff2Grid.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.Playoff2Grid.RowHeadersVisible = False
        Me.Playoff2Grid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Playoff2Grid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Playoff2Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Playoff2Grid.Size = New System.Drawing.Size(657, 440)
        Me.Playoff2Grid.TabIndex = 282
        '
        'frmStandings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.Playoff2Grid)
        Me.Controls.Add(Me.Playoff1Grid)
        Me.Controls.Add(Me.butPlayoffs)
        Me.Controls.Add(Me.butStandings)
        Me.Controls.Add(Me.Conf1Grid)
        Me.Controls.Add(Me.Conf2Grid)
        Me.Controls.Add(Me.labLeague)
        Me.Controls.Add(Me.cmbConference)
        Me.Controls.Add(Me.cmbLeagues)
        Me.Controls.Add(Me.imgLogo)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStandings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf2Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf1Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf1GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Conf2GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Playoff1Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Playoff1GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Playoff2GridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Playoff2Grid, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbConference As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLeagues As System.Windows.Forms.ComboBox
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labLeague As System.Windows.Forms.Label
    Friend WithEvents Conf2Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Conf1Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Conf1GridSource As System.Windows.Forms.BindingSource
    Friend WithEvents Conf2GridSource As System.Windows.Forms.BindingSource
    Friend WithEvents butPlayoffs As System.Windows.Forms.Button
    Friend WithEvents butStandings As System.Windows.Forms.Button
    Friend WithEvents Playoff1Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Playoff1GridSource As System.Windows.Forms.BindingSource
    Friend WithEvents Playoff2GridSource As System.Windows.Forms.BindingSource
    Friend WithEvents Playoff2Grid As System.Windows.Forms.DataGridView
End Class
