<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpansionDraft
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExpansionDraft))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fraProtect = New System.Windows.Forms.Panel()
        Me.chkGivePick15 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick14 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick13 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick12 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick11 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick10 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick9 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick8 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick7 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick6 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick5 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick4 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick3 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick2 = New System.Windows.Forms.CheckBox()
        Me.chkGivePick1 = New System.Windows.Forms.CheckBox()
        Me.butFinalize = New System.Windows.Forms.Button()
        Me.chkPlayer15 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer14 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer13 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer12 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer11 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer10 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer9 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer8 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer7 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer6 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer5 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer4 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer3 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer2 = New System.Windows.Forms.CheckBox()
        Me.chkPlayer1 = New System.Windows.Forms.CheckBox()
        Me.labPlayer15 = New System.Windows.Forms.Label()
        Me.labPlayer14 = New System.Windows.Forms.Label()
        Me.labPlayer13 = New System.Windows.Forms.Label()
        Me.labPlayer12 = New System.Windows.Forms.Label()
        Me.labPlayer11 = New System.Windows.Forms.Label()
        Me.labPlayer10 = New System.Windows.Forms.Label()
        Me.labPlayer9 = New System.Windows.Forms.Label()
        Me.labPlayer8 = New System.Windows.Forms.Label()
        Me.labPlayer7 = New System.Windows.Forms.Label()
        Me.labPlayer6 = New System.Windows.Forms.Label()
        Me.labPlayer5 = New System.Windows.Forms.Label()
        Me.labPlayer4 = New System.Windows.Forms.Label()
        Me.labPlayer3 = New System.Windows.Forms.Label()
        Me.labPlayer2 = New System.Windows.Forms.Label()
        Me.labPlayer1 = New System.Windows.Forms.Label()
        Me.cmbProtectTeam = New System.Windows.Forms.ComboBox()
        Me.imgTeamLogo = New System.Windows.Forms.PictureBox()
        Me.DraftGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.butCPUFinish = New System.Windows.Forms.Button()
        Me.butCPUPick = New System.Windows.Forms.Button()
        Me.butDraftControl = New System.Windows.Forms.Button()
        Me.butSelectPlayer = New System.Windows.Forms.Button()
        Me.txtCPUFinish = New System.Windows.Forms.TextBox()
        Me.txtSelectedPlayer = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtIsDraftGoing = New System.Windows.Forms.TextBox()
        Me.txtLastColumn = New System.Windows.Forms.TextBox()
        Me.labPlayer1t15 = New System.Windows.Forms.Label()
        Me.labPlayer1t14 = New System.Windows.Forms.Label()
        Me.labPlayer1t13 = New System.Windows.Forms.Label()
        Me.labPlayer1t12 = New System.Windows.Forms.Label()
        Me.labPlayer1t11 = New System.Windows.Forms.Label()
        Me.labPlayer1t10 = New System.Windows.Forms.Label()
        Me.labPlayer1t9 = New System.Windows.Forms.Label()
        Me.labPlayer1t8 = New System.Windows.Forms.Label()
        Me.labPlayer1t7 = New System.Windows.Forms.Label()
        Me.labPlayer1t6 = New System.Windows.Forms.Label()
        Me.labPlayer1t5 = New System.Windows.Forms.Label()
        Me.labPlayer1t4 = New System.Windows.Forms.Label()
        Me.labPlayer1t3 = New System.Windows.Forms.Label()
        Me.labPlayer1t2 = New System.Windows.Forms.Label()
        Me.labPlayer1t1 = New System.Windows.Forms.Label()
        Me.imgTeamLogo1 = New System.Windows.Forms.PictureBox()
        Me.imgTeamLogo2 = New System.Windows.Forms.PictureBox()
        Me.labPlayer2t15 = New System.Windows.Forms.Label()
        Me.labPlayer2t14 = New System.Windows.Forms.Label()
        Me.labPlayer2t13 = New System.Windows.Forms.Label()
        Me.labPlayer2t12 = New System.Windows.Forms.Label()
        Me.labPlayer2t11 = New System.Windows.Forms.Label()
        Me.labPlayer2t10 = New System.Windows.Forms.Label()
        Me.labPlayer2t9 = New System.Windows.Forms.Label()
        Me.labPlayer2t8 = New System.Windows.Forms.Label()
        Me.labPlayer2t7 = New System.Windows.Forms.Label()
        Me.labPlayer2t6 = New System.Windows.Forms.Label()
        Me.labPlayer2t5 = New System.Windows.Forms.Label()
        Me.labPlayer2t4 = New System.Windows.Forms.Label()
        Me.labPlayer2t3 = New System.Windows.Forms.Label()
        Me.labPlayer2t2 = New System.Windows.Forms.Label()
        Me.labPlayer2t1 = New System.Windows.Forms.Label()
        Me.butCutPlayer = New System.Windows.Forms.Button()
        Me.imgOnTheClock = New System.Windows.Forms.PictureBox()
        Me.labRoundsToGo = New System.Windows.Forms.Label()
        Me.labLastPick = New System.Windows.Forms.Label()
        Me.DraftGrid = New System.Windows.Forms.DataGridView()
        Me.fraProtect.SuspendLayout()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTeamLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgOnTheClock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraProtect
        '
        Me.fraProtect.BackColor = System.Drawing.Color.Gray
        Me.fraProtect.BackgroundImage = CType(resources.GetObject("fraProtect.BackgroundImage"), System.Drawing.Image)
        Me.fraProtect.Controls.Add(Me.chkGivePick15)
        Me.fraProtect.Controls.Add(Me.chkGivePick14)
        Me.fraProtect.Controls.Add(Me.chkGivePick13)
        Me.fraProtect.Controls.Add(Me.chkGivePick12)
        Me.fraProtect.Controls.Add(Me.chkGivePick11)
        Me.fraProtect.Controls.Add(Me.chkGivePick10)
        Me.fraProtect.Controls.Add(Me.chkGivePick9)
        Me.fraProtect.Controls.Add(Me.chkGivePick8)
        Me.fraProtect.Controls.Add(Me.chkGivePick7)
        Me.fraProtect.Controls.Add(Me.chkGivePick6)
        Me.fraProtect.Controls.Add(Me.chkGivePick5)
        Me.fraProtect.Controls.Add(Me.chkGivePick4)
        Me.fraProtect.Controls.Add(Me.chkGivePick3)
        Me.fraProtect.Controls.Add(Me.chkGivePick2)
        Me.fraProtect.Controls.Add(Me.chkGivePick1)
        Me.fraProtect.Controls.Add(Me.butFinalize)
        Me.fraProtect.Controls.Add(Me.chkPlayer15)
        Me.fraProtect.Controls.Add(Me.chkPlayer14)
        Me.fraProtect.Controls.Add(Me.chkPlayer13)
        Me.fraProtect.Controls.Add(Me.chkPlayer12)
        Me.fraProtect.Controls.Add(Me.chkPlayer11)
        Me.fraProtect.Controls.Add(Me.chkPlayer10)
        Me.fraProtect.Controls.Add(Me.chkPlayer9)
        Me.fraProtect.Controls.Add(Me.chkPlayer8)
        Me.fraProtect.Controls.Add(Me.chkPlayer7)
        Me.fraProtect.Controls.Add(Me.chkPlayer6)
        Me.fraProtect.Controls.Add(Me.chkPlayer5)
        Me.fraProtect.Controls.Add(Me.chkPlayer4)
        Me.fraProtect.Controls.Add(Me.chkPlayer3)
        Me.fraProtect.Controls.Add(Me.chkPlayer2)
        Me.fraProtect.Controls.Add(Me.chkPlayer1)
        Me.fraProtect.Controls.Add(Me.labPlayer15)
        Me.fraProtect.Controls.Add(Me.labPlayer14)
        Me.fraProtect.Controls.Add(Me.labPlayer13)
        Me.fraProtect.Controls.Add(Me.labPlayer12)
        Me.fraProtect.Controls.Add(Me.labPlayer11)
        Me.fraProtect.Controls.Add(Me.labPlayer10)
        Me.fraProtect.Controls.Add(Me.labPlayer9)
        Me.fraProtect.Controls.Add(Me.labPlayer8)
        Me.fraProtect.Controls.Add(Me.labPlayer7)
        Me.fraProtect.Controls.Add(Me.labPlayer6)
        Me.fraProtect.Controls.Add(Me.labPlayer5)
        Me.fraProtect.Controls.Add(Me.labPlayer4)
        Me.fraProtect.Controls.Add(Me.labPlayer3)
        Me.fraProtect.Controls.Add(Me.labPlayer2)
        Me.fraProtect.Controls.Add(Me.labPlayer1)
        Me.fraProtect.Controls.Add(Me.cmbProtectTeam)
        Me.fraProtect.Controls.Add(Me.imgTeamLogo)
        Me.fraProtect.Location = New System.Drawing.Point(282, 15)
        Me.fraProtect.Name = "fraProtect"
        Me.fraProtect.Size = New System.Drawing.Size(450, 650)
        Me.fraProtect.TabIndex = 0
        '
        'chkGivePick15
        '
        Me.chkGivePick15.AutoSize = True
        Me.chkGivePick15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick15.Location = New System.Drawing.Point(29, 438)
        Me.chkGivePick15.Name = "chkGivePick15"
        Me.chkGivePick15.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick15.TabIndex = 269
        Me.chkGivePick15.UseVisualStyleBackColor = False
        '
        'chkGivePick14
        '
        Me.chkGivePick14.AutoSize = True
        Me.chkGivePick14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick14.Location = New System.Drawing.Point(29, 423)
        Me.chkGivePick14.Name = "chkGivePick14"
        Me.chkGivePick14.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick14.TabIndex = 268
        Me.chkGivePick14.UseVisualStyleBackColor = False
        '
        'chkGivePick13
        '
        Me.chkGivePick13.AutoSize = True
        Me.chkGivePick13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick13.Location = New System.Drawing.Point(29, 408)
        Me.chkGivePick13.Name = "chkGivePick13"
        Me.chkGivePick13.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick13.TabIndex = 267
        Me.chkGivePick13.UseVisualStyleBackColor = False
        '
        'chkGivePick12
        '
        Me.chkGivePick12.AutoSize = True
        Me.chkGivePick12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick12.Location = New System.Drawing.Point(29, 393)
        Me.chkGivePick12.Name = "chkGivePick12"
        Me.chkGivePick12.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick12.TabIndex = 266
        Me.chkGivePick12.UseVisualStyleBackColor = False
        '
        'chkGivePick11
        '
        Me.chkGivePick11.AutoSize = True
        Me.chkGivePick11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick11.Location = New System.Drawing.Point(29, 378)
        Me.chkGivePick11.Name = "chkGivePick11"
        Me.chkGivePick11.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick11.TabIndex = 265
        Me.chkGivePick11.UseVisualStyleBackColor = False
        '
        'chkGivePick10
        '
        Me.chkGivePick10.AutoSize = True
        Me.chkGivePick10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick10.Location = New System.Drawing.Point(29, 363)
        Me.chkGivePick10.Name = "chkGivePick10"
        Me.chkGivePick10.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick10.TabIndex = 264
        Me.chkGivePick10.UseVisualStyleBackColor = False
        '
        'chkGivePick9
        '
        Me.chkGivePick9.AutoSize = True
        Me.chkGivePick9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick9.Location = New System.Drawing.Point(29, 348)
        Me.chkGivePick9.Name = "chkGivePick9"
        Me.chkGivePick9.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick9.TabIndex = 263
        Me.chkGivePick9.UseVisualStyleBackColor = False
        '
        'chkGivePick8
        '
        Me.chkGivePick8.AutoSize = True
        Me.chkGivePick8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick8.Location = New System.Drawing.Point(29, 333)
        Me.chkGivePick8.Name = "chkGivePick8"
        Me.chkGivePick8.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick8.TabIndex = 262
        Me.chkGivePick8.UseVisualStyleBackColor = False
        '
        'chkGivePick7
        '
        Me.chkGivePick7.AutoSize = True
        Me.chkGivePick7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick7.Location = New System.Drawing.Point(29, 318)
        Me.chkGivePick7.Name = "chkGivePick7"
        Me.chkGivePick7.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick7.TabIndex = 261
        Me.chkGivePick7.UseVisualStyleBackColor = False
        '
        'chkGivePick6
        '
        Me.chkGivePick6.AutoSize = True
        Me.chkGivePick6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick6.Location = New System.Drawing.Point(29, 303)
        Me.chkGivePick6.Name = "chkGivePick6"
        Me.chkGivePick6.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick6.TabIndex = 260
        Me.chkGivePick6.UseVisualStyleBackColor = False
        '
        'chkGivePick5
        '
        Me.chkGivePick5.AutoSize = True
        Me.chkGivePick5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick5.Location = New System.Drawing.Point(29, 288)
        Me.chkGivePick5.Name = "chkGivePick5"
        Me.chkGivePick5.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick5.TabIndex = 259
        Me.chkGivePick5.UseVisualStyleBackColor = False
        '
        'chkGivePick4
        '
        Me.chkGivePick4.AutoSize = True
        Me.chkGivePick4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick4.Location = New System.Drawing.Point(29, 273)
        Me.chkGivePick4.Name = "chkGivePick4"
        Me.chkGivePick4.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick4.TabIndex = 258
        Me.chkGivePick4.UseVisualStyleBackColor = False
        '
        'chkGivePick3
        '
        Me.chkGivePick3.AutoSize = True
        Me.chkGivePick3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick3.Location = New System.Drawing.Point(29, 258)
        Me.chkGivePick3.Name = "chkGivePick3"
        Me.chkGivePick3.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick3.TabIndex = 257
        Me.chkGivePick3.UseVisualStyleBackColor = False
        '
        'chkGivePick2
        '
        Me.chkGivePick2.AutoSize = True
        Me.chkGivePick2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick2.Location = New System.Drawing.Point(29, 243)
        Me.chkGivePick2.Name = "chkGivePick2"
        Me.chkGivePick2.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick2.TabIndex = 256
        Me.chkGivePick2.UseVisualStyleBackColor = False
        '
        'chkGivePick1
        '
        Me.chkGivePick1.AutoSize = True
        Me.chkGivePick1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGivePick1.Location = New System.Drawing.Point(29, 228)
        Me.chkGivePick1.Name = "chkGivePick1"
        Me.chkGivePick1.Size = New System.Drawing.Size(15, 14)
        Me.chkGivePick1.TabIndex = 255
        Me.chkGivePick1.UseVisualStyleBackColor = False
        '
        'butFinalize
        '
        Me.butFinalize.FlatAppearance.BorderSize = 0
        Me.butFinalize.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butFinalize.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butFinalize.Location = New System.Drawing.Point(162, 468)
        Me.butFinalize.Name = "butFinalize"
        Me.butFinalize.Size = New System.Drawing.Size(101, 21)
        Me.butFinalize.TabIndex = 254
        Me.butFinalize.Text = "Finalize"
        Me.butFinalize.UseVisualStyleBackColor = True
        '
        'chkPlayer15
        '
        Me.chkPlayer15.AutoSize = True
        Me.chkPlayer15.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer15.Location = New System.Drawing.Point(78, 438)
        Me.chkPlayer15.Name = "chkPlayer15"
        Me.chkPlayer15.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer15.TabIndex = 253
        Me.chkPlayer15.UseVisualStyleBackColor = False
        '
        'chkPlayer14
        '
        Me.chkPlayer14.AutoSize = True
        Me.chkPlayer14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer14.Location = New System.Drawing.Point(78, 423)
        Me.chkPlayer14.Name = "chkPlayer14"
        Me.chkPlayer14.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer14.TabIndex = 252
        Me.chkPlayer14.UseVisualStyleBackColor = False
        '
        'chkPlayer13
        '
        Me.chkPlayer13.AutoSize = True
        Me.chkPlayer13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer13.Location = New System.Drawing.Point(78, 408)
        Me.chkPlayer13.Name = "chkPlayer13"
        Me.chkPlayer13.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer13.TabIndex = 251
        Me.chkPlayer13.UseVisualStyleBackColor = False
        '
        'chkPlayer12
        '
        Me.chkPlayer12.AutoSize = True
        Me.chkPlayer12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer12.Location = New System.Drawing.Point(78, 393)
        Me.chkPlayer12.Name = "chkPlayer12"
        Me.chkPlayer12.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer12.TabIndex = 250
        Me.chkPlayer12.UseVisualStyleBackColor = False
        '
        'chkPlayer11
        '
        Me.chkPlayer11.AutoSize = True
        Me.chkPlayer11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer11.Location = New System.Drawing.Point(78, 378)
        Me.chkPlayer11.Name = "chkPlayer11"
        Me.chkPlayer11.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer11.TabIndex = 249
        Me.chkPlayer11.UseVisualStyleBackColor = False
        '
        'chkPlayer10
        '
        Me.chkPlayer10.AutoSize = True
        Me.chkPlayer10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer10.Location = New System.Drawing.Point(78, 363)
        Me.chkPlayer10.Name = "chkPlayer10"
        Me.chkPlayer10.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer10.TabIndex = 248
        Me.chkPlayer10.UseVisualStyleBackColor = False
        '
        'chkPlayer9
        '
        Me.chkPlayer9.AutoSize = True
        Me.chkPlayer9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer9.Location = New System.Drawing.Point(78, 348)
        Me.chkPlayer9.Name = "chkPlayer9"
        Me.chkPlayer9.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer9.TabIndex = 247
        Me.chkPlayer9.UseVisualStyleBackColor = False
        '
        'chkPlayer8
        '
        Me.chkPlayer8.AutoSize = True
        Me.chkPlayer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer8.Location = New System.Drawing.Point(78, 333)
        Me.chkPlayer8.Name = "chkPlayer8"
        Me.chkPlayer8.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer8.TabIndex = 246
        Me.chkPlayer8.UseVisualStyleBackColor = False
        '
        'chkPlayer7
        '
        Me.chkPlayer7.AutoSize = True
        Me.chkPlayer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer7.Location = New System.Drawing.Point(78, 318)
        Me.chkPlayer7.Name = "chkPlayer7"
        Me.chkPlayer7.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer7.TabIndex = 245
        Me.chkPlayer7.UseVisualStyleBackColor = False
        '
        'chkPlayer6
        '
        Me.chkPlayer6.AutoSize = True
        Me.chkPlayer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer6.Location = New System.Drawing.Point(78, 303)
        Me.chkPlayer6.Name = "chkPlayer6"
        Me.chkPlayer6.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer6.TabIndex = 244
        Me.chkPlayer6.UseVisualStyleBackColor = False
        '
        'chkPlayer5
        '
        Me.chkPlayer5.AutoSize = True
        Me.chkPlayer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer5.Location = New System.Drawing.Point(78, 288)
        Me.chkPlayer5.Name = "chkPlayer5"
        Me.chkPlayer5.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer5.TabIndex = 243
        Me.chkPlayer5.UseVisualStyleBackColor = False
        '
        'chkPlayer4
        '
        Me.chkPlayer4.AutoSize = True
        Me.chkPlayer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer4.Location = New System.Drawing.Point(78, 273)
        Me.chkPlayer4.Name = "chkPlayer4"
        Me.chkPlayer4.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer4.TabIndex = 242
        Me.chkPlayer4.UseVisualStyleBackColor = False
        '
        'chkPlayer3
        '
        Me.chkPlayer3.AutoSize = True
        Me.chkPlayer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer3.Location = New System.Drawing.Point(78, 258)
        Me.chkPlayer3.Name = "chkPlayer3"
        Me.chkPlayer3.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer3.TabIndex = 241
        Me.chkPlayer3.UseVisualStyleBackColor = False
        '
        'chkPlayer2
        '
        Me.chkPlayer2.AutoSize = True
        Me.chkPlayer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer2.Location = New System.Drawing.Point(78, 243)
        Me.chkPlayer2.Name = "chkPlayer2"
        Me.chkPlayer2.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer2.TabIndex = 240
        Me.chkPlayer2.UseVisualStyleBackColor = False
        '
        'chkPlayer1
        '
        Me.chkPlayer1.AutoSize = True
        Me.chkPlayer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPlayer1.Location = New System.Drawing.Point(78, 228)
        Me.chkPlayer1.Name = "chkPlayer1"
        Me.chkPlayer1.Size = New System.Drawing.Size(15, 14)
        Me.chkPlayer1.TabIndex = 239
        Me.chkPlayer1.UseVisualStyleBackColor = False
        '
        'labPlayer15
        '
        Me.labPlayer15.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer15.ForeColor = System.Drawing.Color.White
        Me.labPlayer15.Location = New System.Drawing.Point(99, 438)
        Me.labPlayer15.Name = "labPlayer15"
        Me.labPlayer15.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer15.TabIndex = 238
        Me.labPlayer15.Text = "15."
        '
        'labPlayer14
        '
        Me.labPlayer14.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer14.ForeColor = System.Drawing.Color.White
        Me.labPlayer14.Location = New System.Drawing.Point(99, 423)
        Me.labPlayer14.Name = "labPlayer14"
        Me.labPlayer14.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer14.TabIndex = 237
        Me.labPlayer14.Text = "14."
        '
        'labPlayer13
        '
        Me.labPlayer13.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer13.ForeColor = System.Drawing.Color.White
        Me.labPlayer13.Location = New System.Drawing.Point(99, 408)
        Me.labPlayer13.Name = "labPlayer13"
        Me.labPlayer13.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer13.TabIndex = 236
        Me.labPlayer13.Text = "13."
        '
        'labPlayer12
        '
        Me.labPlayer12.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer12.ForeColor = System.Drawing.Color.White
        Me.labPlayer12.Location = New System.Drawing.Point(99, 393)
        Me.labPlayer12.Name = "labPlayer12"
        Me.labPlayer12.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer12.TabIndex = 235
        Me.labPlayer12.Text = "12."
        '
        'labPlayer11
        '
        Me.labPlayer11.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer11.ForeColor = System.Drawing.Color.White
        Me.labPlayer11.Location = New System.Drawing.Point(99, 378)
        Me.labPlayer11.Name = "labPlayer11"
        Me.labPlayer11.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer11.TabIndex = 234
        Me.labPlayer11.Text = "11."
        '
        'labPlayer10
        '
        Me.labPlayer10.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer10.ForeColor = System.Drawing.Color.White
        Me.labPlayer10.Location = New System.Drawing.Point(99, 363)
        Me.labPlayer10.Name = "labPlayer10"
        Me.labPlayer10.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer10.TabIndex = 233
        Me.labPlayer10.Text = "10."
        '
        'labPlayer9
        '
        Me.labPlayer9.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer9.ForeColor = System.Drawing.Color.White
        Me.labPlayer9.Location = New System.Drawing.Point(99, 348)
        Me.labPlayer9.Name = "labPlayer9"
        Me.labPlayer9.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer9.TabIndex = 232
        Me.labPlayer9.Text = "9."
        '
        'labPlayer8
        '
        Me.labPlayer8.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer8.ForeColor = System.Drawing.Color.White
        Me.labPlayer8.Location = New System.Drawing.Point(99, 333)
        Me.labPlayer8.Name = "labPlayer8"
        Me.labPlayer8.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer8.TabIndex = 231
        Me.labPlayer8.Text = "8."
        '
        'labPlayer7
        '
        Me.labPlayer7.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer7.ForeColor = System.Drawing.Color.White
        Me.labPlayer7.Location = New System.Drawing.Point(99, 318)
        Me.labPlayer7.Name = "labPlayer7"
        Me.labPlayer7.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer7.TabIndex = 230
        Me.labPlayer7.Text = "7."
        '
        'labPlayer6
        '
        Me.labPlayer6.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer6.ForeColor = System.Drawing.Color.White
        Me.labPlayer6.Location = New System.Drawing.Point(99, 303)
        Me.labPlayer6.Name = "labPlayer6"
        Me.labPlayer6.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer6.TabIndex = 229
        Me.labPlayer6.Text = "6."
        '
        'labPlayer5
        '
        Me.labPlayer5.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer5.ForeColor = System.Drawing.Color.White
        Me.labPlayer5.Location = New System.Drawing.Point(99, 288)
        Me.labPlayer5.Name = "labPlayer5"
        Me.labPlayer5.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer5.TabIndex = 228
        Me.labPlayer5.Text = "5."
        '
        'labPlayer4
        '
        Me.labPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer4.ForeColor = System.Drawing.Color.White
        Me.labPlayer4.Location = New System.Drawing.Point(99, 273)
        Me.labPlayer4.Name = "labPlayer4"
        Me.labPlayer4.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer4.TabIndex = 227
        Me.labPlayer4.Text = "4."
        '
        'labPlayer3
        '
        Me.labPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer3.ForeColor = System.Drawing.Color.White
        Me.labPlayer3.Location = New System.Drawing.Point(99, 258)
        Me.labPlayer3.Name = "labPlayer3"
        Me.labPlayer3.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer3.TabIndex = 226
        Me.labPlayer3.Text = "3."
        '
        'labPlayer2
        '
        Me.labPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2.ForeColor = System.Drawing.Color.White
        Me.labPlayer2.Location = New System.Drawing.Point(99, 243)
        Me.labPlayer2.Name = "labPlayer2"
        Me.labPlayer2.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer2.TabIndex = 225
        Me.labPlayer2.Text = "2."
        '
        'labPlayer1
        '
        Me.labPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1.ForeColor = System.Drawing.Color.White
        Me.labPlayer1.Location = New System.Drawing.Point(99, 228)
        Me.labPlayer1.Name = "labPlayer1"
        Me.labPlayer1.Size = New System.Drawing.Size(300, 13)
        Me.labPlayer1.TabIndex = 224
        Me.labPlayer1.Text = "1."
        '
        'cmbProtectTeam
        '
        Me.cmbProtectTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProtectTeam.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbProtectTeam.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtectTeam.FormattingEnabled = True
        Me.cmbProtectTeam.Location = New System.Drawing.Point(114, 185)
        Me.cmbProtectTeam.Name = "cmbProtectTeam"
        Me.cmbProtectTeam.Size = New System.Drawing.Size(220, 22)
        Me.cmbProtectTeam.TabIndex = 223
        '
        'imgTeamLogo
        '
        Me.imgTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo.Location = New System.Drawing.Point(162, 48)
        Me.imgTeamLogo.Name = "imgTeamLogo"
        Me.imgTeamLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgTeamLogo.TabIndex = 222
        Me.imgTeamLogo.TabStop = False
        '
        'DraftGridSource
        '
        '
        'butCPUFinish
        '
        Me.butCPUFinish.Enabled = False
        Me.butCPUFinish.FlatAppearance.BorderSize = 0
        Me.butCPUFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCPUFinish.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCPUFinish.Location = New System.Drawing.Point(549, 55)
        Me.butCPUFinish.Name = "butCPUFinish"
        Me.butCPUFinish.Size = New System.Drawing.Size(101, 21)
        Me.butCPUFinish.TabIndex = 230
        Me.butCPUFinish.Text = "AI Finish Draft"
        Me.butCPUFinish.UseVisualStyleBackColor = True
        '
        'butCPUPick
        '
        Me.butCPUPick.Enabled = False
        Me.butCPUPick.FlatAppearance.BorderSize = 0
        Me.butCPUPick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCPUPick.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCPUPick.Location = New System.Drawing.Point(549, 23)
        Me.butCPUPick.Name = "butCPUPick"
        Me.butCPUPick.Size = New System.Drawing.Size(101, 21)
        Me.butCPUPick.TabIndex = 229
        Me.butCPUPick.Text = "AI Pick"
        Me.butCPUPick.UseVisualStyleBackColor = True
        '
        'butDraftControl
        '
        Me.butDraftControl.FlatAppearance.BorderSize = 0
        Me.butDraftControl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDraftControl.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDraftControl.Location = New System.Drawing.Point(612, 88)
        Me.butDraftControl.Name = "butDraftControl"
        Me.butDraftControl.Size = New System.Drawing.Size(101, 21)
        Me.butDraftControl.TabIndex = 231
        Me.butDraftControl.Text = "Start Draft"
        Me.butDraftControl.UseVisualStyleBackColor = True
        '
        'butSelectPlayer
        '
        Me.butSelectPlayer.Enabled = False
        Me.butSelectPlayer.FlatAppearance.BorderSize = 0
        Me.butSelectPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSelectPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSelectPlayer.Location = New System.Drawing.Point(675, 23)
        Me.butSelectPlayer.Name = "butSelectPlayer"
        Me.butSelectPlayer.Size = New System.Drawing.Size(101, 21)
        Me.butSelectPlayer.TabIndex = 232
        Me.butSelectPlayer.Text = "Select Player - Keep"
        Me.butSelectPlayer.UseVisualStyleBackColor = True
        '
        'txtCPUFinish
        '
        Me.txtCPUFinish.Location = New System.Drawing.Point(12, 12)
        Me.txtCPUFinish.Name = "txtCPUFinish"
        Me.txtCPUFinish.Size = New System.Drawing.Size(19, 20)
        Me.txtCPUFinish.TabIndex = 234
        Me.txtCPUFinish.Text = "No"
        Me.txtCPUFinish.Visible = False
        '
        'txtSelectedPlayer
        '
        Me.txtSelectedPlayer.Location = New System.Drawing.Point(6, 38)
        Me.txtSelectedPlayer.Name = "txtSelectedPlayer"
        Me.txtSelectedPlayer.Size = New System.Drawing.Size(19, 20)
        Me.txtSelectedPlayer.TabIndex = 233
        Me.txtSelectedPlayer.Text = "0"
        Me.txtSelectedPlayer.Visible = False
        '
        'Timer1
        '
        '
        'txtIsDraftGoing
        '
        Me.txtIsDraftGoing.Location = New System.Drawing.Point(6, 64)
        Me.txtIsDraftGoing.Name = "txtIsDraftGoing"
        Me.txtIsDraftGoing.Size = New System.Drawing.Size(19, 20)
        Me.txtIsDraftGoing.TabIndex = 235
        Me.txtIsDraftGoing.Text = "No"
        Me.txtIsDraftGoing.Visible = False
        '
        'txtLastColumn
        '
        Me.txtLastColumn.Location = New System.Drawing.Point(6, 101)
        Me.txtLastColumn.Name = "txtLastColumn"
        Me.txtLastColumn.Size = New System.Drawing.Size(19, 20)
        Me.txtLastColumn.TabIndex = 236
        Me.txtLastColumn.Text = "0"
        Me.txtLastColumn.Visible = False
        '
        'labPlayer1t15
        '
        Me.labPlayer1t15.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t15.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t15.Location = New System.Drawing.Point(793, 318)
        Me.labPlayer1t15.Name = "labPlayer1t15"
        Me.labPlayer1t15.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t15.TabIndex = 253
        Me.labPlayer1t15.Text = "15."
        '
        'labPlayer1t14
        '
        Me.labPlayer1t14.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t14.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t14.Location = New System.Drawing.Point(793, 303)
        Me.labPlayer1t14.Name = "labPlayer1t14"
        Me.labPlayer1t14.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t14.TabIndex = 252
        Me.labPlayer1t14.Text = "14."
        '
        'labPlayer1t13
        '
        Me.labPlayer1t13.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t13.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t13.Location = New System.Drawing.Point(793, 288)
        Me.labPlayer1t13.Name = "labPlayer1t13"
        Me.labPlayer1t13.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t13.TabIndex = 251
        Me.labPlayer1t13.Text = "13."
        '
        'labPlayer1t12
        '
        Me.labPlayer1t12.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t12.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t12.Location = New System.Drawing.Point(793, 273)
        Me.labPlayer1t12.Name = "labPlayer1t12"
        Me.labPlayer1t12.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t12.TabIndex = 250
        Me.labPlayer1t12.Text = "12."
        '
        'labPlayer1t11
        '
        Me.labPlayer1t11.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t11.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t11.Location = New System.Drawing.Point(793, 258)
        Me.labPlayer1t11.Name = "labPlayer1t11"
        Me.labPlayer1t11.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t11.TabIndex = 249
        Me.labPlayer1t11.Text = "11."
        '
        'labPlayer1t10
        '
        Me.labPlayer1t10.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t10.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t10.Location = New System.Drawing.Point(793, 243)
        Me.labPlayer1t10.Name = "labPlayer1t10"
        Me.labPlayer1t10.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t10.TabIndex = 248
        Me.labPlayer1t10.Text = "10."
        '
        'labPlayer1t9
        '
        Me.labPlayer1t9.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t9.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t9.Location = New System.Drawing.Point(793, 228)
        Me.labPlayer1t9.Name = "labPlayer1t9"
        Me.labPlayer1t9.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t9.TabIndex = 247
        Me.labPlayer1t9.Text = "9."
        '
        'labPlayer1t8
        '
        Me.labPlayer1t8.AccessibleDescription = ""
        Me.labPlayer1t8.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t8.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t8.Location = New System.Drawing.Point(792, 213)
        Me.labPlayer1t8.Name = "labPlayer1t8"
        Me.labPlayer1t8.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t8.TabIndex = 246
        Me.labPlayer1t8.Text = "8."
        '
        'labPlayer1t7
        '
        Me.labPlayer1t7.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t7.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t7.Location = New System.Drawing.Point(793, 198)
        Me.labPlayer1t7.Name = "labPlayer1t7"
        Me.labPlayer1t7.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t7.TabIndex = 245
        Me.labPlayer1t7.Text = "7."
        '
        'labPlayer1t6
        '
        Me.labPlayer1t6.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t6.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t6.Location = New System.Drawing.Point(793, 183)
        Me.labPlayer1t6.Name = "labPlayer1t6"
        Me.labPlayer1t6.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t6.TabIndex = 244
        Me.labPlayer1t6.Text = "6."
        '
        'labPlayer1t5
        '
        Me.labPlayer1t5.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t5.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t5.Location = New System.Drawing.Point(793, 168)
        Me.labPlayer1t5.Name = "labPlayer1t5"
        Me.labPlayer1t5.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t5.TabIndex = 243
        Me.labPlayer1t5.Text = "5."
        '
        'labPlayer1t4
        '
        Me.labPlayer1t4.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t4.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t4.Location = New System.Drawing.Point(793, 153)
        Me.labPlayer1t4.Name = "labPlayer1t4"
        Me.labPlayer1t4.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t4.TabIndex = 242
        Me.labPlayer1t4.Text = "4."
        '
        'labPlayer1t3
        '
        Me.labPlayer1t3.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t3.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t3.Location = New System.Drawing.Point(793, 138)
        Me.labPlayer1t3.Name = "labPlayer1t3"
        Me.labPlayer1t3.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t3.TabIndex = 241
        Me.labPlayer1t3.Text = "3."
        '
        'labPlayer1t2
        '
        Me.labPlayer1t2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t2.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t2.Location = New System.Drawing.Point(793, 123)
        Me.labPlayer1t2.Name = "labPlayer1t2"
        Me.labPlayer1t2.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t2.TabIndex = 240
        Me.labPlayer1t2.Text = "2."
        '
        'labPlayer1t1
        '
        Me.labPlayer1t1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1t1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1t1.ForeColor = System.Drawing.Color.White
        Me.labPlayer1t1.Location = New System.Drawing.Point(793, 108)
        Me.labPlayer1t1.Name = "labPlayer1t1"
        Me.labPlayer1t1.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer1t1.TabIndex = 239
        Me.labPlayer1t1.Text = "1."
        '
        'imgTeamLogo1
        '
        Me.imgTeamLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo1.Location = New System.Drawing.Point(870, 12)
        Me.imgTeamLogo1.Name = "imgTeamLogo1"
        Me.imgTeamLogo1.Size = New System.Drawing.Size(85, 85)
        Me.imgTeamLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo1.TabIndex = 254
        Me.imgTeamLogo1.TabStop = False
        '
        'imgTeamLogo2
        '
        Me.imgTeamLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgTeamLogo2.Location = New System.Drawing.Point(870, 357)
        Me.imgTeamLogo2.Name = "imgTeamLogo2"
        Me.imgTeamLogo2.Size = New System.Drawing.Size(85, 85)
        Me.imgTeamLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTeamLogo2.TabIndex = 270
        Me.imgTeamLogo2.TabStop = False
        '
        'labPlayer2t15
        '
        Me.labPlayer2t15.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t15.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t15.Location = New System.Drawing.Point(793, 663)
        Me.labPlayer2t15.Name = "labPlayer2t15"
        Me.labPlayer2t15.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t15.TabIndex = 269
        Me.labPlayer2t15.Text = "15."
        '
        'labPlayer2t14
        '
        Me.labPlayer2t14.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t14.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t14.Location = New System.Drawing.Point(793, 648)
        Me.labPlayer2t14.Name = "labPlayer2t14"
        Me.labPlayer2t14.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t14.TabIndex = 268
        Me.labPlayer2t14.Text = "14."
        '
        'labPlayer2t13
        '
        Me.labPlayer2t13.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t13.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t13.Location = New System.Drawing.Point(793, 633)
        Me.labPlayer2t13.Name = "labPlayer2t13"
        Me.labPlayer2t13.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t13.TabIndex = 267
        Me.labPlayer2t13.Text = "13."
        '
        'labPlayer2t12
        '
        Me.labPlayer2t12.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t12.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t12.Location = New System.Drawing.Point(793, 618)
        Me.labPlayer2t12.Name = "labPlayer2t12"
        Me.labPlayer2t12.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t12.TabIndex = 266
        Me.labPlayer2t12.Text = "12."
        '
        'labPlayer2t11
        '
        Me.labPlayer2t11.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t11.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t11.Location = New System.Drawing.Point(793, 603)
        Me.labPlayer2t11.Name = "labPlayer2t11"
        Me.labPlayer2t11.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t11.TabIndex = 265
        Me.labPlayer2t11.Text = "11."
        '
        'labPlayer2t10
        '
        Me.labPlayer2t10.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t10.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t10.Location = New System.Drawing.Point(793, 588)
        Me.labPlayer2t10.Name = "labPlayer2t10"
        Me.labPlayer2t10.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t10.TabIndex = 264
        Me.labPlayer2t10.Text = "10."
        '
        'labPlayer2t9
        '
        Me.labPlayer2t9.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t9.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t9.Location = New System.Drawing.Point(793, 573)
        Me.labPlayer2t9.Name = "labPlayer2t9"
        Me.labPlayer2t9.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t9.TabIndex = 263
        Me.labPlayer2t9.Text = "9."
        '
        'labPlayer2t8
        '
        Me.labPlayer2t8.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t8.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t8.Location = New System.Drawing.Point(793, 558)
        Me.labPlayer2t8.Name = "labPlayer2t8"
        Me.labPlayer2t8.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t8.TabIndex = 262
        Me.labPlayer2t8.Text = "8."
        '
        'labPlayer2t7
        '
        Me.labPlayer2t7.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t7.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t7.Location = New System.Drawing.Point(793, 543)
        Me.labPlayer2t7.Name = "labPlayer2t7"
        Me.labPlayer2t7.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t7.TabIndex = 261
        Me.labPlayer2t7.Text = "7."
        '
        'labPlayer2t6
        '
        Me.labPlayer2t6.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t6.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t6.Location = New System.Drawing.Point(793, 528)
        Me.labPlayer2t6.Name = "labPlayer2t6"
        Me.labPlayer2t6.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t6.TabIndex = 260
        Me.labPlayer2t6.Text = "6."
        '
        'labPlayer2t5
        '
        Me.labPlayer2t5.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t5.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t5.Location = New System.Drawing.Point(793, 513)
        Me.labPlayer2t5.Name = "labPlayer2t5"
        Me.labPlayer2t5.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t5.TabIndex = 259
        Me.labPlayer2t5.Text = "5."
        '
        'labPlayer2t4
        '
        Me.labPlayer2t4.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t4.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t4.Location = New System.Drawing.Point(793, 498)
        Me.labPlayer2t4.Name = "labPlayer2t4"
        Me.labPlayer2t4.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t4.TabIndex = 258
        Me.labPlayer2t4.Text = "4."
        '
        'labPlayer2t3
        '
        Me.labPlayer2t3.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t3.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t3.Location = New System.Drawing.Point(793, 483)
        Me.labPlayer2t3.Name = "labPlayer2t3"
        Me.labPlayer2t3.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t3.TabIndex = 257
        Me.labPlayer2t3.Text = "3."
        '
        'labPlayer2t2
        '
        Me.labPlayer2t2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t2.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t2.Location = New System.Drawing.Point(793, 468)
        Me.labPlayer2t2.Name = "labPlayer2t2"
        Me.labPlayer2t2.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t2.TabIndex = 256
        Me.labPlayer2t2.Text = "2."
        '
        'labPlayer2t1
        '
        Me.labPlayer2t1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2t1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2t1.ForeColor = System.Drawing.Color.White
        Me.labPlayer2t1.Location = New System.Drawing.Point(793, 453)
        Me.labPlayer2t1.Name = "labPlayer2t1"
        Me.labPlayer2t1.Size = New System.Drawing.Size(200, 13)
        Me.labPlayer2t1.TabIndex = 255
        Me.labPlayer2t1.Text = "1."
        '
        'butCutPlayer
        '
        Me.butCutPlayer.Enabled = False
        Me.butCutPlayer.FlatAppearance.BorderSize = 0
        Me.butCutPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCutPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCutPlayer.Location = New System.Drawing.Point(675, 55)
        Me.butCutPlayer.Name = "butCutPlayer"
        Me.butCutPlayer.Size = New System.Drawing.Size(101, 21)
        Me.butCutPlayer.TabIndex = 271
        Me.butCutPlayer.Text = "Select Player - Cut"
        Me.butCutPlayer.UseVisualStyleBackColor = True
        '
        'imgOnTheClock
        '
        Me.imgOnTheClock.BackColor = System.Drawing.Color.Transparent
        Me.imgOnTheClock.Location = New System.Drawing.Point(31, 20)
        Me.imgOnTheClock.Name = "imgOnTheClock"
        Me.imgOnTheClock.Size = New System.Drawing.Size(85, 85)
        Me.imgOnTheClock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgOnTheClock.TabIndex = 272
        Me.imgOnTheClock.TabStop = False
        '
        'labRoundsToGo
        '
        Me.labRoundsToGo.AutoSize = True
        Me.labRoundsToGo.BackColor = System.Drawing.Color.Transparent
        Me.labRoundsToGo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRoundsToGo.ForeColor = System.Drawing.Color.White
        Me.labRoundsToGo.Location = New System.Drawing.Point(237, 87)
        Me.labRoundsToGo.Name = "labRoundsToGo"
        Me.labRoundsToGo.Size = New System.Drawing.Size(68, 15)
        Me.labRoundsToGo.TabIndex = 273
        Me.labRoundsToGo.Text = "rounds left"
        '
        'labLastPick
        '
        Me.labLastPick.AutoSize = True
        Me.labLastPick.BackColor = System.Drawing.Color.Transparent
        Me.labLastPick.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labLastPick.ForeColor = System.Drawing.Color.White
        Me.labLastPick.Location = New System.Drawing.Point(290, 63)
        Me.labLastPick.Name = "labLastPick"
        Me.labLastPick.Size = New System.Drawing.Size(55, 15)
        Me.labLastPick.TabIndex = 274
        Me.labLastPick.Text = "last pick"
        '
        'DraftGrid
        '
        Me.DraftGrid.AllowUserToAddRows = False
        Me.DraftGrid.AllowUserToDeleteRows = False
        Me.DraftGrid.AllowUserToResizeColumns = False
        Me.DraftGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.DraftGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DraftGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DraftGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DraftGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DraftGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DraftGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DraftGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.DraftGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DraftGrid.EnableHeadersVisualStyles = False
        Me.DraftGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DraftGrid.Location = New System.Drawing.Point(12, 160)
        Me.DraftGrid.MultiSelect = False
        Me.DraftGrid.Name = "DraftGrid"
        Me.DraftGrid.ReadOnly = True
        Me.DraftGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DraftGrid.RowHeadersVisible = False
        Me.DraftGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DraftGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DraftGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DraftGrid.Size = New System.Drawing.Size(774, 363)
        Me.DraftGrid.TabIndex = 275
        '
        'frmExpansionDraft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 698)
        Me.Controls.Add(Me.fraProtect)
        Me.Controls.Add(Me.DraftGrid)
        Me.Controls.Add(Me.labLastPick)
        Me.Controls.Add(Me.labRoundsToGo)
        Me.Controls.Add(Me.imgOnTheClock)
        Me.Controls.Add(Me.butCutPlayer)
        Me.Controls.Add(Me.imgTeamLogo2)
        Me.Controls.Add(Me.labPlayer2t15)
        Me.Controls.Add(Me.labPlayer2t14)
        Me.Controls.Add(Me.labPlayer2t13)
        Me.Controls.Add(Me.labPlayer2t12)
        Me.Controls.Add(Me.labPlayer2t11)
        Me.Controls.Add(Me.labPlayer2t10)
        Me.Controls.Add(Me.labPlayer2t9)
        Me.Controls.Add(Me.labPlayer2t8)
        Me.Controls.Add(Me.labPlayer2t7)
        Me.Controls.Add(Me.labPlayer2t6)
        Me.Controls.Add(Me.labPlayer2t5)
        Me.Controls.Add(Me.labPlayer2t4)
        Me.Controls.Add(Me.labPlayer2t3)
        Me.Controls.Add(Me.labPlayer2t2)
        Me.Controls.Add(Me.labPlayer2t1)
        Me.Controls.Add(Me.imgTeamLogo1)
        Me.Controls.Add(Me.labPlayer1t15)
        Me.Controls.Add(Me.labPlayer1t14)
        Me.Controls.Add(Me.labPlayer1t13)
        Me.Controls.Add(Me.labPlayer1t12)
        Me.Controls.Add(Me.labPlayer1t11)
        Me.Controls.Add(Me.labPlayer1t10)
        Me.Controls.Add(Me.labPlayer1t9)
        Me.Controls.Add(Me.labPlayer1t8)
        Me.Controls.Add(Me.labPlayer1t7)
        Me.Controls.Add(Me.labPlayer1t6)
        Me.Controls.Add(Me.labPlayer1t5)
        Me.Controls.Add(Me.labPlayer1t4)
        Me.Controls.Add(Me.labPlayer1t3)
        Me.Controls.Add(Me.labPlayer1t2)
        Me.Controls.Add(Me.labPlayer1t1)
        Me.Controls.Add(Me.txtLastColumn)
        Me.Controls.Add(Me.txtIsDraftGoing)
        Me.Controls.Add(Me.txtCPUFinish)
        Me.Controls.Add(Me.txtSelectedPlayer)
        Me.Controls.Add(Me.butSelectPlayer)
        Me.Controls.Add(Me.butDraftControl)
        Me.Controls.Add(Me.butCPUFinish)
        Me.Controls.Add(Me.butCPUPick)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExpansionDraft"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraProtect.ResumeLayout(False)
        Me.fraProtect.PerformLayout()
        CType(Me.imgTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTeamLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgOnTheClock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraProtect As System.Windows.Forms.Panel
    Friend WithEvents cmbProtectTeam As System.Windows.Forms.ComboBox
    Friend WithEvents imgTeamLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labPlayer15 As System.Windows.Forms.Label
    Friend WithEvents labPlayer14 As System.Windows.Forms.Label
    Friend WithEvents labPlayer13 As System.Windows.Forms.Label
    Friend WithEvents labPlayer12 As System.Windows.Forms.Label
    Friend WithEvents labPlayer11 As System.Windows.Forms.Label
    Friend WithEvents labPlayer10 As System.Windows.Forms.Label
    Friend WithEvents labPlayer9 As System.Windows.Forms.Label
    Friend WithEvents labPlayer8 As System.Windows.Forms.Label
    Friend WithEvents labPlayer7 As System.Windows.Forms.Label
    Friend WithEvents labPlayer6 As System.Windows.Forms.Label
    Friend WithEvents labPlayer5 As System.Windows.Forms.Label
    Friend WithEvents labPlayer4 As System.Windows.Forms.Label
    Friend WithEvents labPlayer3 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1 As System.Windows.Forms.Label
    Friend WithEvents chkPlayer1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPlayer2 As System.Windows.Forms.CheckBox
    Friend WithEvents butFinalize As System.Windows.Forms.Button
    Friend WithEvents DraftGridSource As System.Windows.Forms.BindingSource
    Friend WithEvents butCPUFinish As System.Windows.Forms.Button
    Friend WithEvents butCPUPick As System.Windows.Forms.Button
    Friend WithEvents butDraftControl As System.Windows.Forms.Button
    Friend WithEvents butSelectPlayer As System.Windows.Forms.Button
    Friend WithEvents txtCPUFinish As System.Windows.Forms.TextBox
    Friend WithEvents txtSelectedPlayer As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtIsDraftGoing As System.Windows.Forms.TextBox
    Friend WithEvents txtLastColumn As System.Windows.Forms.TextBox
    Friend WithEvents labPlayer1t15 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t14 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t13 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t12 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t11 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t10 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t9 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t8 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t7 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t6 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t5 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t4 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t3 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t2 As System.Windows.Forms.Label
    Friend WithEvents labPlayer1t1 As System.Windows.Forms.Label
    Friend WithEvents imgTeamLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTeamLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents labPlayer2t15 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t14 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t13 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t12 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t11 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t10 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t9 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t8 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t7 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t6 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t5 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t4 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t3 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t2 As System.Windows.Forms.Label
    Friend WithEvents labPlayer2t1 As System.Windows.Forms.Label
    Friend WithEvents butCutPlayer As System.Windows.Forms.Button
    Friend WithEvents imgOnTheClock As System.Windows.Forms.PictureBox
    Friend WithEvents labRoundsToGo As System.Windows.Forms.Label
    Friend WithEvents labLastPick As System.Windows.Forms.Label
    Friend WithEvents chkGivePick15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGivePick1 As System.Windows.Forms.CheckBox
    Friend WithEvents DraftGrid As System.Windows.Forms.DataGridView
End Class
