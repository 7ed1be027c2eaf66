<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFreeAgents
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFreeAgents))
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chkDLStat = New System.Windows.Forms.CheckBox()
        Me.butClearAll = New System.Windows.Forms.Button()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butSignPlayer = New System.Windows.Forms.Button()
        Me.chkItem32 = New System.Windows.Forms.CheckBox()
        Me.chkItem26 = New System.Windows.Forms.CheckBox()
        Me.chkItem20 = New System.Windows.Forms.CheckBox()
        Me.chkItem14 = New System.Windows.Forms.CheckBox()
        Me.chkItem8 = New System.Windows.Forms.CheckBox()
        Me.chkItem31 = New System.Windows.Forms.CheckBox()
        Me.chkItem25 = New System.Windows.Forms.CheckBox()
        Me.chkItem19 = New System.Windows.Forms.CheckBox()
        Me.chkItem13 = New System.Windows.Forms.CheckBox()
        Me.chkItem7 = New System.Windows.Forms.CheckBox()
        Me.chkItem30 = New System.Windows.Forms.CheckBox()
        Me.chkItem24 = New System.Windows.Forms.CheckBox()
        Me.chkItem18 = New System.Windows.Forms.CheckBox()
        Me.chkItem12 = New System.Windows.Forms.CheckBox()
        Me.chkItem6 = New System.Windows.Forms.CheckBox()
        Me.chkItem29 = New System.Windows.Forms.CheckBox()
        Me.chkItem23 = New System.Windows.Forms.CheckBox()
        Me.chkItem17 = New System.Windows.Forms.CheckBox()
        Me.chkItem11 = New System.Windows.Forms.CheckBox()
        Me.chkItem5 = New System.Windows.Forms.CheckBox()
        Me.chkItem28 = New System.Windows.Forms.CheckBox()
        Me.chkItem22 = New System.Windows.Forms.CheckBox()
        Me.chkItem16 = New System.Windows.Forms.CheckBox()
        Me.chkItem10 = New System.Windows.Forms.CheckBox()
        Me.chkItem4 = New System.Windows.Forms.CheckBox()
        Me.chkItem27 = New System.Windows.Forms.CheckBox()
        Me.chkItem21 = New System.Windows.Forms.CheckBox()
        Me.chkItem15 = New System.Windows.Forms.CheckBox()
        Me.chkItem9 = New System.Windows.Forms.CheckBox()
        Me.chkItem3 = New System.Windows.Forms.CheckBox()
        Me.chkPosition5 = New System.Windows.Forms.CheckBox()
        Me.chkPosition4 = New System.Windows.Forms.CheckBox()
        Me.chkPosition3 = New System.Windows.Forms.CheckBox()
        Me.chkPosition2 = New System.Windows.Forms.CheckBox()
        Me.chkPosition1 = New System.Windows.Forms.CheckBox()
        Me.labCap0 = New System.Windows.Forms.Label()
        Me.cmbLeagues = New System.Windows.Forms.ComboBox()
        Me.cmbTeams = New System.Windows.Forms.ComboBox()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.PlayersGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.fraSignFA = New System.Windows.Forms.Panel()
        Me.butNoSignFA = New System.Windows.Forms.Button()
        Me.butSignFA = New System.Windows.Forms.Button()
        Me.labSign = New System.Windows.Forms.Label()
        Me.PlayersGrid = New System.Windows.Forms.DataGridView()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayersGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSignFA.SuspendLayout()
        CType(Me.PlayersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkDLStat
        '
        Me.chkDLStat.AutoSize = True
        Me.chkDLStat.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkDLStat.Location = New System.Drawing.Point(46, 80)
        Me.chkDLStat.Name = "chkDLStat"
        Me.chkDLStat.Size = New System.Drawing.Size(15, 14)
        Me.chkDLStat.TabIndex = 76
        Me.chkDLStat.UseVisualStyleBackColor = False
        '
        'butClearAll
        '
        Me.butClearAll.FlatAppearance.BorderSize = 0
        Me.butClearAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClearAll.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClearAll.Location = New System.Drawing.Point(759, 76)
        Me.butClearAll.Name = "butClearAll"
        Me.butClearAll.Size = New System.Drawing.Size(104, 22)
        Me.butClearAll.TabIndex = 110
        Me.butClearAll.Text = "Clear All Filters"
        Me.butClearAll.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.FlatAppearance.BorderSize = 0
        Me.butSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSelectAll.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSelectAll.Location = New System.Drawing.Point(644, 76)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(104, 22)
        Me.butSelectAll.TabIndex = 109
        Me.butSelectAll.Text = "Select All Filters"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.FlatAppearance.BorderSize = 0
        Me.butCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCancel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCancel.Location = New System.Drawing.Point(873, 76)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(104, 22)
        Me.butCancel.TabIndex = 111
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butSignPlayer
        '
        Me.butSignPlayer.FlatAppearance.BorderSize = 0
        Me.butSignPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSignPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSignPlayer.Location = New System.Drawing.Point(321, 76)
        Me.butSignPlayer.Name = "butSignPlayer"
        Me.butSignPlayer.Size = New System.Drawing.Size(104, 22)
        Me.butSignPlayer.TabIndex = 309
        Me.butSignPlayer.Text = "Sign Player"
        Me.butSignPlayer.UseVisualStyleBackColor = True
        '
        'chkItem32
        '
        Me.chkItem32.AutoSize = True
        Me.chkItem32.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem32.Checked = True
        Me.chkItem32.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem32.Location = New System.Drawing.Point(936, 287)
        Me.chkItem32.Name = "chkItem32"
        Me.chkItem32.Size = New System.Drawing.Size(15, 14)
        Me.chkItem32.TabIndex = 419
        Me.chkItem32.UseVisualStyleBackColor = False
        '
        'chkItem26
        '
        Me.chkItem26.AutoSize = True
        Me.chkItem26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem26.Checked = True
        Me.chkItem26.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem26.Location = New System.Drawing.Point(894, 287)
        Me.chkItem26.Name = "chkItem26"
        Me.chkItem26.Size = New System.Drawing.Size(15, 14)
        Me.chkItem26.TabIndex = 418
        Me.chkItem26.UseVisualStyleBackColor = False
        '
        'chkItem20
        '
        Me.chkItem20.AutoSize = True
        Me.chkItem20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem20.Checked = True
        Me.chkItem20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem20.Location = New System.Drawing.Point(848, 287)
        Me.chkItem20.Name = "chkItem20"
        Me.chkItem20.Size = New System.Drawing.Size(15, 14)
        Me.chkItem20.TabIndex = 417
        Me.chkItem20.UseVisualStyleBackColor = False
        '
        'chkItem14
        '
        Me.chkItem14.AutoSize = True
        Me.chkItem14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem14.Checked = True
        Me.chkItem14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem14.Location = New System.Drawing.Point(805, 287)
        Me.chkItem14.Name = "chkItem14"
        Me.chkItem14.Size = New System.Drawing.Size(15, 14)
        Me.chkItem14.TabIndex = 416
        Me.chkItem14.UseVisualStyleBackColor = False
        '
        'chkItem8
        '
        Me.chkItem8.AutoSize = True
        Me.chkItem8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem8.Checked = True
        Me.chkItem8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem8.Location = New System.Drawing.Point(762, 287)
        Me.chkItem8.Name = "chkItem8"
        Me.chkItem8.Size = New System.Drawing.Size(15, 14)
        Me.chkItem8.TabIndex = 415
        Me.chkItem8.UseVisualStyleBackColor = False
        '
        'chkItem31
        '
        Me.chkItem31.AutoSize = True
        Me.chkItem31.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem31.Checked = True
        Me.chkItem31.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem31.Location = New System.Drawing.Point(936, 266)
        Me.chkItem31.Name = "chkItem31"
        Me.chkItem31.Size = New System.Drawing.Size(15, 14)
        Me.chkItem31.TabIndex = 414
        Me.chkItem31.UseVisualStyleBackColor = False
        '
        'chkItem25
        '
        Me.chkItem25.AutoSize = True
        Me.chkItem25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem25.Checked = True
        Me.chkItem25.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem25.Location = New System.Drawing.Point(894, 266)
        Me.chkItem25.Name = "chkItem25"
        Me.chkItem25.Size = New System.Drawing.Size(15, 14)
        Me.chkItem25.TabIndex = 413
        Me.chkItem25.UseVisualStyleBackColor = False
        '
        'chkItem19
        '
        Me.chkItem19.AutoSize = True
        Me.chkItem19.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem19.Checked = True
        Me.chkItem19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem19.Location = New System.Drawing.Point(848, 266)
        Me.chkItem19.Name = "chkItem19"
        Me.chkItem19.Size = New System.Drawing.Size(15, 14)
        Me.chkItem19.TabIndex = 412
        Me.chkItem19.UseVisualStyleBackColor = False
        '
        'chkItem13
        '
        Me.chkItem13.AutoSize = True
        Me.chkItem13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem13.Checked = True
        Me.chkItem13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem13.Location = New System.Drawing.Point(805, 266)
        Me.chkItem13.Name = "chkItem13"
        Me.chkItem13.Size = New System.Drawing.Size(15, 14)
        Me.chkItem13.TabIndex = 411
        Me.chkItem13.UseVisualStyleBackColor = False
        '
        'chkItem7
        '
        Me.chkItem7.AutoSize = True
        Me.chkItem7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem7.Checked = True
        Me.chkItem7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem7.Location = New System.Drawing.Point(762, 266)
        Me.chkItem7.Name = "chkItem7"
        Me.chkItem7.Size = New System.Drawing.Size(15, 14)
        Me.chkItem7.TabIndex = 410
        Me.chkItem7.UseVisualStyleBackColor = False
        '
        'chkItem30
        '
        Me.chkItem30.AutoSize = True
        Me.chkItem30.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem30.Checked = True
        Me.chkItem30.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem30.Location = New System.Drawing.Point(936, 245)
        Me.chkItem30.Name = "chkItem30"
        Me.chkItem30.Size = New System.Drawing.Size(15, 14)
        Me.chkItem30.TabIndex = 409
        Me.chkItem30.UseVisualStyleBackColor = False
        '
        'chkItem24
        '
        Me.chkItem24.AutoSize = True
        Me.chkItem24.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem24.Checked = True
        Me.chkItem24.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem24.Location = New System.Drawing.Point(894, 245)
        Me.chkItem24.Name = "chkItem24"
        Me.chkItem24.Size = New System.Drawing.Size(15, 14)
        Me.chkItem24.TabIndex = 408
        Me.chkItem24.UseVisualStyleBackColor = False
        '
        'chkItem18
        '
        Me.chkItem18.AutoSize = True
        Me.chkItem18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem18.Checked = True
        Me.chkItem18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem18.Location = New System.Drawing.Point(848, 245)
        Me.chkItem18.Name = "chkItem18"
        Me.chkItem18.Size = New System.Drawing.Size(15, 14)
        Me.chkItem18.TabIndex = 407
        Me.chkItem18.UseVisualStyleBackColor = False
        '
        'chkItem12
        '
        Me.chkItem12.AutoSize = True
        Me.chkItem12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem12.Checked = True
        Me.chkItem12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem12.Location = New System.Drawing.Point(805, 245)
        Me.chkItem12.Name = "chkItem12"
        Me.chkItem12.Size = New System.Drawing.Size(15, 14)
        Me.chkItem12.TabIndex = 406
        Me.chkItem12.UseVisualStyleBackColor = False
        '
        'chkItem6
        '
        Me.chkItem6.AutoSize = True
        Me.chkItem6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem6.Checked = True
        Me.chkItem6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem6.Location = New System.Drawing.Point(762, 245)
        Me.chkItem6.Name = "chkItem6"
        Me.chkItem6.Size = New System.Drawing.Size(15, 14)
        Me.chkItem6.TabIndex = 405
        Me.chkItem6.UseVisualStyleBackColor = False
        '
        'chkItem29
        '
        Me.chkItem29.AutoSize = True
        Me.chkItem29.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem29.Checked = True
        Me.chkItem29.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem29.Location = New System.Drawing.Point(936, 225)
        Me.chkItem29.Name = "chkItem29"
        Me.chkItem29.Size = New System.Drawing.Size(15, 14)
        Me.chkItem29.TabIndex = 404
        Me.chkItem29.UseVisualStyleBackColor = False
        '
        'chkItem23
        '
        Me.chkItem23.AutoSize = True
        Me.chkItem23.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem23.Checked = True
        Me.chkItem23.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem23.Location = New System.Drawing.Point(894, 225)
        Me.chkItem23.Name = "chkItem23"
        Me.chkItem23.Size = New System.Drawing.Size(15, 14)
        Me.chkItem23.TabIndex = 403
        Me.chkItem23.UseVisualStyleBackColor = False
        '
        'chkItem17
        '
        Me.chkItem17.AutoSize = True
        Me.chkItem17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem17.Checked = True
        Me.chkItem17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem17.Location = New System.Drawing.Point(848, 225)
        Me.chkItem17.Name = "chkItem17"
        Me.chkItem17.Size = New System.Drawing.Size(15, 14)
        Me.chkItem17.TabIndex = 402
        Me.chkItem17.UseVisualStyleBackColor = False
        '
        'chkItem11
        '
        Me.chkItem11.AutoSize = True
        Me.chkItem11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem11.Checked = True
        Me.chkItem11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem11.Location = New System.Drawing.Point(805, 225)
        Me.chkItem11.Name = "chkItem11"
        Me.chkItem11.Size = New System.Drawing.Size(15, 14)
        Me.chkItem11.TabIndex = 401
        Me.chkItem11.UseVisualStyleBackColor = False
        '
        'chkItem5
        '
        Me.chkItem5.AutoSize = True
        Me.chkItem5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem5.Checked = True
        Me.chkItem5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem5.Location = New System.Drawing.Point(762, 225)
        Me.chkItem5.Name = "chkItem5"
        Me.chkItem5.Size = New System.Drawing.Size(15, 14)
        Me.chkItem5.TabIndex = 400
        Me.chkItem5.UseVisualStyleBackColor = False
        '
        'chkItem28
        '
        Me.chkItem28.AutoSize = True
        Me.chkItem28.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem28.Checked = True
        Me.chkItem28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem28.Location = New System.Drawing.Point(936, 205)
        Me.chkItem28.Name = "chkItem28"
        Me.chkItem28.Size = New System.Drawing.Size(15, 14)
        Me.chkItem28.TabIndex = 399
        Me.chkItem28.UseVisualStyleBackColor = False
        '
        'chkItem22
        '
        Me.chkItem22.AutoSize = True
        Me.chkItem22.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem22.Checked = True
        Me.chkItem22.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem22.Location = New System.Drawing.Point(894, 205)
        Me.chkItem22.Name = "chkItem22"
        Me.chkItem22.Size = New System.Drawing.Size(15, 14)
        Me.chkItem22.TabIndex = 398
        Me.chkItem22.UseVisualStyleBackColor = False
        '
        'chkItem16
        '
        Me.chkItem16.AutoSize = True
        Me.chkItem16.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem16.Checked = True
        Me.chkItem16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem16.Location = New System.Drawing.Point(848, 205)
        Me.chkItem16.Name = "chkItem16"
        Me.chkItem16.Size = New System.Drawing.Size(15, 14)
        Me.chkItem16.TabIndex = 397
        Me.chkItem16.UseVisualStyleBackColor = False
        '
        'chkItem10
        '
        Me.chkItem10.AutoSize = True
        Me.chkItem10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem10.Checked = True
        Me.chkItem10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem10.Location = New System.Drawing.Point(805, 205)
        Me.chkItem10.Name = "chkItem10"
        Me.chkItem10.Size = New System.Drawing.Size(15, 14)
        Me.chkItem10.TabIndex = 396
        Me.chkItem10.UseVisualStyleBackColor = False
        '
        'chkItem4
        '
        Me.chkItem4.AutoSize = True
        Me.chkItem4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem4.Checked = True
        Me.chkItem4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem4.Location = New System.Drawing.Point(762, 205)
        Me.chkItem4.Name = "chkItem4"
        Me.chkItem4.Size = New System.Drawing.Size(15, 14)
        Me.chkItem4.TabIndex = 395
        Me.chkItem4.UseVisualStyleBackColor = False
        '
        'chkItem27
        '
        Me.chkItem27.AutoSize = True
        Me.chkItem27.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem27.Checked = True
        Me.chkItem27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem27.Location = New System.Drawing.Point(936, 185)
        Me.chkItem27.Name = "chkItem27"
        Me.chkItem27.Size = New System.Drawing.Size(15, 14)
        Me.chkItem27.TabIndex = 394
        Me.chkItem27.UseVisualStyleBackColor = False
        '
        'chkItem21
        '
        Me.chkItem21.AutoSize = True
        Me.chkItem21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem21.Checked = True
        Me.chkItem21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem21.Location = New System.Drawing.Point(894, 185)
        Me.chkItem21.Name = "chkItem21"
        Me.chkItem21.Size = New System.Drawing.Size(15, 14)
        Me.chkItem21.TabIndex = 393
        Me.chkItem21.UseVisualStyleBackColor = False
        '
        'chkItem15
        '
        Me.chkItem15.AutoSize = True
        Me.chkItem15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem15.Checked = True
        Me.chkItem15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem15.Location = New System.Drawing.Point(848, 185)
        Me.chkItem15.Name = "chkItem15"
        Me.chkItem15.Size = New System.Drawing.Size(15, 14)
        Me.chkItem15.TabIndex = 392
        Me.chkItem15.UseVisualStyleBackColor = False
        '
        'chkItem9
        '
        Me.chkItem9.AutoSize = True
        Me.chkItem9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem9.Checked = True
        Me.chkItem9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem9.Location = New System.Drawing.Point(805, 185)
        Me.chkItem9.Name = "chkItem9"
        Me.chkItem9.Size = New System.Drawing.Size(15, 14)
        Me.chkItem9.TabIndex = 391
        Me.chkItem9.UseVisualStyleBackColor = False
        '
        'chkItem3
        '
        Me.chkItem3.AutoSize = True
        Me.chkItem3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkItem3.Checked = True
        Me.chkItem3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItem3.Location = New System.Drawing.Point(762, 185)
        Me.chkItem3.Name = "chkItem3"
        Me.chkItem3.Size = New System.Drawing.Size(15, 14)
        Me.chkItem3.TabIndex = 390
        Me.chkItem3.UseVisualStyleBackColor = False
        '
        'chkPosition5
        '
        Me.chkPosition5.AutoSize = True
        Me.chkPosition5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Location = New System.Drawing.Point(936, 156)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition5.TabIndex = 389
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(894, 156)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 388
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(848, 156)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 387
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(805, 156)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 386
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(762, 156)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 385
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'labCap0
        '
        Me.labCap0.AutoSize = True
        Me.labCap0.BackColor = System.Drawing.Color.Transparent
        Me.labCap0.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCap0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labCap0.Location = New System.Drawing.Point(859, 486)
        Me.labCap0.Name = "labCap0"
        Me.labCap0.Size = New System.Drawing.Size(80, 18)
        Me.labCap0.TabIndex = 384
        Me.labCap0.Text = "$0,000,000"
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(860, 327)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(116, 22)
        Me.cmbLeagues.TabIndex = 383
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(860, 357)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(116, 22)
        Me.cmbTeams.TabIndex = 382
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(827, 390)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(90, 90)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 381
        Me.imgLogo.TabStop = False
        '
        'PlayersGridSource
        '
        '
        'fraSignFA
        '
        Me.fraSignFA.BackColor = System.Drawing.Color.Gray
        Me.fraSignFA.BackgroundImage = CType(resources.GetObject("fraSignFA.BackgroundImage"), System.Drawing.Image)
        Me.fraSignFA.Controls.Add(Me.butNoSignFA)
        Me.fraSignFA.Controls.Add(Me.butSignFA)
        Me.fraSignFA.Controls.Add(Me.labSign)
        Me.fraSignFA.Location = New System.Drawing.Point(848, 538)
        Me.fraSignFA.Name = "fraSignFA"
        Me.fraSignFA.Size = New System.Drawing.Size(553, 339)
        Me.fraSignFA.TabIndex = 421
        Me.fraSignFA.Visible = False
        '
        'butNoSignFA
        '
        Me.butNoSignFA.FlatAppearance.BorderSize = 0
        Me.butNoSignFA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNoSignFA.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNoSignFA.Location = New System.Drawing.Point(421, 291)
        Me.butNoSignFA.Name = "butNoSignFA"
        Me.butNoSignFA.Size = New System.Drawing.Size(101, 21)
        Me.butNoSignFA.TabIndex = 109
        Me.butNoSignFA.Text = "Cancel"
        Me.butNoSignFA.UseVisualStyleBackColor = True
        '
        'butSignFA
        '
        Me.butSignFA.FlatAppearance.BorderSize = 0
        Me.butSignFA.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSignFA.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSignFA.Location = New System.Drawing.Point(301, 291)
        Me.butSignFA.Name = "butSignFA"
        Me.butSignFA.Size = New System.Drawing.Size(101, 21)
        Me.butSignFA.TabIndex = 108
        Me.butSignFA.Text = "Sign Player"
        Me.butSignFA.UseVisualStyleBackColor = True
        '
        'labSign
        '
        Me.labSign.BackColor = System.Drawing.Color.Transparent
        Me.labSign.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSign.ForeColor = System.Drawing.Color.White
        Me.labSign.Location = New System.Drawing.Point(52, 94)
        Me.labSign.Name = "labSign"
        Me.labSign.Size = New System.Drawing.Size(454, 161)
        Me.labSign.TabIndex = 4
        Me.labSign.Text = "Comments"
        '
        'PlayersGrid
        '
        Me.PlayersGrid.AllowUserToAddRows = False
        Me.PlayersGrid.AllowUserToDeleteRows = False
        Me.PlayersGrid.AllowUserToResizeColumns = False
        Me.PlayersGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.PlayersGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle46
        Me.PlayersGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.PlayersGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PlayersGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.PlayersGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PlayersGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle47
        Me.PlayersGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PlayersGrid.DefaultCellStyle = DataGridViewCellStyle48
        Me.PlayersGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.PlayersGrid.EnableHeadersVisualStyles = False
        Me.PlayersGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.PlayersGrid.Location = New System.Drawing.Point(35, 147)
        Me.PlayersGrid.MultiSelect = False
        Me.PlayersGrid.Name = "PlayersGrid"
        Me.PlayersGrid.ReadOnly = True
        Me.PlayersGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle49.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PlayersGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.PlayersGrid.RowHeadersVisible = False
        Me.PlayersGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.PlayersGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PlayersGrid.Size = New System.Drawing.Size(714, 358)
        Me.PlayersGrid.TabIndex = 422
        '
        'frmFreeAgents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraSignFA)
        Me.Controls.Add(Me.PlayersGrid)
        Me.Controls.Add(Me.chkItem32)
        Me.Controls.Add(Me.chkItem26)
        Me.Controls.Add(Me.chkItem20)
        Me.Controls.Add(Me.chkItem14)
        Me.Controls.Add(Me.chkItem8)
        Me.Controls.Add(Me.chkItem31)
        Me.Controls.Add(Me.chkItem25)
        Me.Controls.Add(Me.chkItem19)
        Me.Controls.Add(Me.chkItem13)
        Me.Controls.Add(Me.chkItem7)
        Me.Controls.Add(Me.chkItem30)
        Me.Controls.Add(Me.chkItem24)
        Me.Controls.Add(Me.chkItem18)
        Me.Controls.Add(Me.chkItem12)
        Me.Controls.Add(Me.chkItem6)
        Me.Controls.Add(Me.chkItem29)
        Me.Controls.Add(Me.chkItem23)
        Me.Controls.Add(Me.chkItem17)
        Me.Controls.Add(Me.chkItem11)
        Me.Controls.Add(Me.chkItem5)
        Me.Controls.Add(Me.chkItem28)
        Me.Controls.Add(Me.chkItem22)
        Me.Controls.Add(Me.chkItem16)
        Me.Controls.Add(Me.chkItem10)
        Me.Controls.Add(Me.chkItem4)
        Me.Controls.Add(Me.chkItem27)
        Me.Controls.Add(Me.chkItem21)
        Me.Controls.Add(Me.chkItem15)
        Me.Controls.Add(Me.chkItem9)
        Me.Controls.Add(Me.chkItem3)
        Me.Controls.Add(Me.chkPosition5)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.labCap0)
        Me.Controls.Add(Me.cmbLeagues)
        Me.Controls.Add(Me.cmbTeams)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.butSignPlayer)
        Me.Controls.Add(Me.butClearAll)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.chkDLStat)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFreeAgents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayersGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSignFA.ResumeLayout(False)
        CType(Me.PlayersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load remakes the windows (a bound grid then remakes its
        ' columns) and raises Load a second time.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkDLStat As System.Windows.Forms.CheckBox
    Friend WithEvents butClearAll As System.Windows.Forms.Button
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butSignPlayer As System.Windows.Forms.Button
    Friend WithEvents chkItem32 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem31 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem29 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkItem3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPosition1 As System.Windows.Forms.CheckBox
    Friend WithEvents labCap0 As System.Windows.Forms.Label
    Friend WithEvents cmbLeagues As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTeams As System.Windows.Forms.ComboBox
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PlayersGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents fraSignFA As System.Windows.Forms.Panel
    Friend WithEvents butNoSignFA As System.Windows.Forms.Button
    Friend WithEvents butSignFA As System.Windows.Forms.Button
    Friend WithEvents labSign As System.Windows.Forms.Label
    Friend WithEvents PlayersGrid As System.Windows.Forms.DataGridView
End Class
