Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchedule
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.labTeamName = New System.Windows.Forms.Label
        Me.cmbLeagues = New System.Windows.Forms.ComboBox
        Me.imgLast3 = New System.Windows.Forms.PictureBox
        Me.imgLast2 = New System.Windows.Forms.PictureBox
        Me.imgLast1 = New System.Windows.Forms.PictureBox
        Me.imgNextAway = New System.Windows.Forms.PictureBox
        Me.ScheduleGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ScheduleGrid = New System.Windows.Forms.DataGridView
        Me.cmbTeams = New System.Windows.Forms.ComboBox
        Me.labDate = New System.Windows.Forms.Label
        Me.imgNextHome = New System.Windows.Forms.PictureBox
        Me.labNextAway = New System.Windows.Forms.Label
        Me.labNextAwayRec = New System.Windows.Forms.Label
        Me.labNextHomeRec = New System.Windows.Forms.Label
        Me.labNextHome = New System.Windows.Forms.Label
        Me.labLastDate1 = New System.Windows.Forms.Label
        Me.labLastDate2 = New System.Windows.Forms.Label
        Me.labLastDate3 = New System.Windows.Forms.Label
        Me.labLastResult1 = New System.Windows.Forms.Label
        Me.labLastResult2 = New System.Windows.Forms.Label
        Me.labLastResult3 = New System.Windows.Forms.Label
        CType(Me.imgLast3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLast2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLast1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNextAway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScheduleGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScheduleGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNextHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labTeamName
        '
        Me.labTeamName.AutoSize = True
        Me.labTeamName.BackColor = System.Drawing.Color.Transparent
        Me.labTeamName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamName.ForeColor = System.Drawing.Color.White
        Me.labTeamName.Location = New System.Drawing.Point(38, 50)
        Me.labTeamName.Name = "labTeamName"
        Me.labTeamName.Size = New System.Drawing.Size(80, 16)
        Me.labTeamName.TabIndex = 270
        Me.labTeamName.Text = "Teamname"
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(517, 80)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(185, 22)
        Me.cmbLeagues.TabIndex = 269
        '
        'imgLast3
        '
        Me.imgLast3.BackColor = System.Drawing.Color.Transparent
        Me.imgLast3.Location = New System.Drawing.Point(932, 499)
        Me.imgLast3.Name = "imgLast3"
        Me.imgLast3.Size = New System.Drawing.Size(65, 65)
        Me.imgLast3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLast3.TabIndex = 268
        Me.imgLast3.TabStop = False
        '
        'imgLast2
        '
        Me.imgLast2.BackColor = System.Drawing.Color.Transparent
        Me.imgLast2.Location = New System.Drawing.Point(932, 427)
        Me.imgLast2.Name = "imgLast2"
        Me.imgLast2.Size = New System.Drawing.Size(65, 65)
        Me.imgLast2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLast2.TabIndex = 267
        Me.imgLast2.TabStop = False
        '
        'imgLast1
        '
        Me.imgLast1.BackColor = System.Drawing.Color.Transparent
        Me.imgLast1.Location = New System.Drawing.Point(932, 354)
        Me.imgLast1.Name = "imgLast1"
        Me.imgLast1.Size = New System.Drawing.Size(65, 65)
        Me.imgLast1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLast1.TabIndex = 266
        Me.imgLast1.TabStop = False
        '
        'imgNextAway
        '
        Me.imgNextAway.BackColor = System.Drawing.Color.Transparent
        Me.imgNextAway.Location = New System.Drawing.Point(521, 149)
        Me.imgNextAway.Name = "imgNextAway"
        Me.imgNextAway.Size = New System.Drawing.Size(125, 125)
        Me.imgNextAway.TabIndex = 265
        Me.imgNextAway.TabStop = False
        '
        'ScheduleGrid
        '
        Me.ScheduleGrid.AllowUserToAddRows = False
        Me.ScheduleGrid.AllowUserToDeleteRows = False
        Me.ScheduleGrid.AllowUserToResizeColumns = False
        Me.ScheduleGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.ScheduleGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.ScheduleGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.ScheduleGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ScheduleGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.ScheduleGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ScheduleGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ScheduleGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ScheduleGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ScheduleGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.ScheduleGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ScheduleGrid.Location = New System.Drawing.Point(26, 89)
        Me.ScheduleGrid.MultiSelect = False
        Me.ScheduleGrid.Name = "ScheduleGrid"
        Me.ScheduleGrid.ReadOnly = True
        Me.ScheduleGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ScheduleGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.ScheduleGrid.RowHeadersVisible = False
        Me.ScheduleGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ScheduleGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ScheduleGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ScheduleGrid.Size = New System.Drawing.Size(408, 480)
        Me.ScheduleGrid.TabIndex = 271
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(766, 80)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(202, 22)
        Me.cmbTeams.TabIndex = 272
        '
        'labDate
        '
        Me.labDate.AutoSize = True
        Me.labDate.BackColor = System.Drawing.Color.Transparent
        Me.labDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labDate.Location = New System.Drawing.Point(563, 124)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(37, 16)
        Me.labDate.TabIndex = 273
        Me.labDate.Text = "Date"
        '
        'imgNextHome
        '
        Me.imgNextHome.BackColor = System.Drawing.Color.Transparent
        Me.imgNextHome.Location = New System.Drawing.Point(830, 149)
        Me.imgNextHome.Name = "imgNextHome"
        Me.imgNextHome.Size = New System.Drawing.Size(125, 125)
        Me.imgNextHome.TabIndex = 274
        Me.imgNextHome.TabStop = False
        '
        'labNextAway
        '
        Me.labNextAway.BackColor = System.Drawing.Color.Transparent
        Me.labNextAway.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNextAway.ForeColor = System.Drawing.Color.White
        Me.labNextAway.Location = New System.Drawing.Point(496, 277)
        Me.labNextAway.Name = "labNextAway"
        Me.labNextAway.Size = New System.Drawing.Size(175, 14)
        Me.labNextAway.TabIndex = 275
        Me.labNextAway.Text = "Away Team"
        Me.labNextAway.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labNextAwayRec
        '
        Me.labNextAwayRec.BackColor = System.Drawing.Color.Transparent
        Me.labNextAwayRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNextAwayRec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labNextAwayRec.Location = New System.Drawing.Point(521, 293)
        Me.labNextAwayRec.Name = "labNextAwayRec"
        Me.labNextAwayRec.Size = New System.Drawing.Size(125, 14)
        Me.labNextAwayRec.TabIndex = 276
        Me.labNextAwayRec.Text = "(0-0)"
        Me.labNextAwayRec.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labNextHomeRec
        '
        Me.labNextHomeRec.BackColor = System.Drawing.Color.Transparent
        Me.labNextHomeRec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNextHomeRec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labNextHomeRec.Location = New System.Drawing.Point(830, 293)
        Me.labNextHomeRec.Name = "labNextHomeRec"
        Me.labNextHomeRec.Size = New System.Drawing.Size(125, 14)
        Me.labNextHomeRec.TabIndex = 278
        Me.labNextHomeRec.Text = "(0-0)"
        Me.labNextHomeRec.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labNextHome
        '
        Me.labNextHome.BackColor = System.Drawing.Color.Transparent
        Me.labNextHome.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNextHome.ForeColor = System.Drawing.Color.White
        Me.labNextHome.Location = New System.Drawing.Point(807, 277)
        Me.labNextHome.Name = "labNextHome"
        Me.labNextHome.Size = New System.Drawing.Size(175, 14)
        Me.labNextHome.TabIndex = 277
        Me.labNextHome.Text = "Home Team"
        Me.labNextHome.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labLastDate1
        '
        Me.labLastDate1.AutoSize = True
        Me.labLastDate1.BackColor = System.Drawing.Color.Transparent
        Me.labLastDate1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastDate1.ForeColor = System.Drawing.Color.White
        Me.labLastDate1.Location = New System.Drawing.Point(462, 374)
        Me.labLastDate1.Name = "labLastDate1"
        Me.labLastDate1.Size = New System.Drawing.Size(52, 22)
        Me.labLastDate1.TabIndex = 279
        Me.labLastDate1.Text = "Date"
        '
        'labLastDate2
        '
        Me.labLastDate2.AutoSize = True
        Me.labLastDate2.BackColor = System.Drawing.Color.Transparent
        Me.labLastDate2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastDate2.ForeColor = System.Drawing.Color.White
        Me.labLastDate2.Location = New System.Drawing.Point(462, 445)
        Me.labLastDate2.Name = "labLastDate2"
        Me.labLastDate2.Size = New System.Drawing.Size(52, 22)
        Me.labLastDate2.TabIndex = 280
        Me.labLastDate2.Text = "Date"
        '
        'labLastDate3
        '
        Me.labLastDate3.AutoSize = True
        Me.labLastDate3.BackColor = System.Drawing.Color.Transparent
        Me.labLastDate3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastDate3.ForeColor = System.Drawing.Color.White
        Me.labLastDate3.Location = New System.Drawing.Point(462, 520)
        Me.labLastDate3.Name = "labLastDate3"
        Me.labLastDate3.Size = New System.Drawing.Size(52, 22)
        Me.labLastDate3.TabIndex = 281
        Me.labLastDate3.Text = "Date"
        '
        'labLastResult1
        '
        Me.labLastResult1.AutoSize = True
        Me.labLastResult1.BackColor = System.Drawing.Color.Transparent
        Me.labLastResult1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastResult1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLastResult1.Location = New System.Drawing.Point(698, 374)
        Me.labLastResult1.Name = "labLastResult1"
        Me.labLastResult1.Size = New System.Drawing.Size(52, 22)
        Me.labLastResult1.TabIndex = 282
        Me.labLastResult1.Text = "Date"
        '
        'labLastResult2
        '
        Me.labLastResult2.AutoSize = True
        Me.labLastResult2.BackColor = System.Drawing.Color.Transparent
        Me.labLastResult2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastResult2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLastResult2.Location = New System.Drawing.Point(698, 445)
        Me.labLastResult2.Name = "labLastResult2"
        Me.labLastResult2.Size = New System.Drawing.Size(52, 22)
        Me.labLastResult2.TabIndex = 283
        Me.labLastResult2.Text = "Date"
        '
        'labLastResult3
        '
        Me.labLastResult3.AutoSize = True
        Me.labLastResult3.BackColor = System.Drawing.Color.Transparent
        Me.labLastResult3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastResult3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labLastResult3.Location = New System.Drawing.Point(698, 520)
        Me.labLastResult3.Name = "labLastResult3"
        Me.labLastResult3.Size = New System.Drawing.Size(52, 22)
        Me.labLastResult3.TabIndex = 284
        Me.labLastResult3.Text = "Date"
        '
        'frmSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.Controls.Add(Me.labLastResult3)
        Me.Controls.Add(Me.labLastResult2)
        Me.Controls.Add(Me.labLastResult1)
        Me.Controls.Add(Me.labLastDate3)
        Me.Controls.Add(Me.labLastDate2)
        Me.Controls.Add(Me.labLastDate1)
        Me.Controls.Add(Me.labNextHomeRec)
        Me.Controls.Add(Me.labNextHome)
        Me.Controls.Add(Me.labNextAwayRec)
        Me.Controls.Add(Me.labNextAway)
        Me.Controls.Add(Me.imgNextHome)
        Me.Controls.Add(Me.labDate)
        Me.Controls.Add(Me.cmbTeams)
        Me.Controls.Add(Me.ScheduleGrid)
        Me.Controls.Add(Me.labTeamName)
        Me.Controls.Add(Me.cmbLeagues)
        Me.Controls.Add(Me.imgLast3)
        Me.Controls.Add(Me.imgLast2)
        Me.Controls.Add(Me.imgLast1)
        Me.Controls.Add(Me.imgNextAway)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSchedule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLast3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLast2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLast1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNextAway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScheduleGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScheduleGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNextHome, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labTeamName As System.Windows.Forms.Label
    Friend WithEvents cmbLeagues As System.Windows.Forms.ComboBox
    Friend WithEvents imgLast3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLast2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgLast1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgNextAway As System.Windows.Forms.PictureBox
    Friend WithEvents ScheduleGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents ScheduleGrid As System.Windows.Forms.DataGridView
    Friend WithEvents cmbTeams As System.Windows.Forms.ComboBox
    Friend WithEvents labDate As System.Windows.Forms.Label
    Friend WithEvents imgNextHome As System.Windows.Forms.PictureBox
    Friend WithEvents labNextAway As System.Windows.Forms.Label
    Friend WithEvents labNextAwayRec As System.Windows.Forms.Label
    Friend WithEvents labNextHomeRec As System.Windows.Forms.Label
    Friend WithEvents labNextHome As System.Windows.Forms.Label
    Friend WithEvents labLastDate1 As System.Windows.Forms.Label
    Friend WithEvents labLastDate2 As System.Windows.Forms.Label
    Friend WithEvents labLastDate3 As System.Windows.Forms.Label
    Friend WithEvents labLastResult1 As System.Windows.Forms.Label
    Friend WithEvents labLastResult2 As System.Windows.Forms.Label
    Friend WithEvents labLastResult3 As System.Windows.Forms.Label
#End Region
End Class
