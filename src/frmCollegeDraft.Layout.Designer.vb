Partial Class frmCollegeDraft
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCollegeDraft))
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
        Me.DraftGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ShowTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CurrentPickTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CommentTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.txtLastColumn = New System.Windows.Forms.TextBox
        Me.butCPUFinish = New System.Windows.Forms.Button
        Me.butSkipPick = New System.Windows.Forms.Button
        Me.butCPUPick = New System.Windows.Forms.Button
        Me.butStage = New System.Windows.Forms.Button
        Me.butWarRoom = New System.Windows.Forms.Button
        Me.butDraftControl = New System.Windows.Forms.Button
        Me.labClock = New System.Windows.Forms.Label
        Me.imgCurrentLogo = New System.Windows.Forms.PictureBox
        Me.chkPause = New System.Windows.Forms.CheckBox
        Me.labCurrentTeam = New System.Windows.Forms.Label
        Me.labCurrentRound = New System.Windows.Forms.Label
        Me.labCurrentPick = New System.Windows.Forms.Label
        Me.labNext0 = New System.Windows.Forms.Label
        Me.labNext1 = New System.Windows.Forms.Label
        Me.labShowTeam2 = New System.Windows.Forms.Label
        Me.labShowTeam1 = New System.Windows.Forms.Label
        Me.labShowTeam0 = New System.Windows.Forms.Label
        Me.labPick0 = New System.Windows.Forms.Label
        Me.imgPickLogo0 = New System.Windows.Forms.PictureBox
        Me.labPick31 = New System.Windows.Forms.Label
        Me.imgPickLogo31 = New System.Windows.Forms.PictureBox
        Me.labPick30 = New System.Windows.Forms.Label
        Me.imgPickLogo30 = New System.Windows.Forms.PictureBox
        Me.labPick29 = New System.Windows.Forms.Label
        Me.imgPickLogo29 = New System.Windows.Forms.PictureBox
        Me.labPick28 = New System.Windows.Forms.Label
        Me.imgPickLogo28 = New System.Windows.Forms.PictureBox
        Me.labPick27 = New System.Windows.Forms.Label
        Me.imgPickLogo27 = New System.Windows.Forms.PictureBox
        Me.labPick26 = New System.Windows.Forms.Label
        Me.imgPickLogo26 = New System.Windows.Forms.PictureBox
        Me.labPick25 = New System.Windows.Forms.Label
        Me.imgPickLogo25 = New System.Windows.Forms.PictureBox
        Me.labPick24 = New System.Windows.Forms.Label
        Me.imgPickLogo24 = New System.Windows.Forms.PictureBox
        Me.labPick23 = New System.Windows.Forms.Label
        Me.imgPickLogo23 = New System.Windows.Forms.PictureBox
        Me.labPick22 = New System.Windows.Forms.Label
        Me.imgPickLogo22 = New System.Windows.Forms.PictureBox
        Me.labPick21 = New System.Windows.Forms.Label
        Me.imgPickLogo21 = New System.Windows.Forms.PictureBox
        Me.labPick20 = New System.Windows.Forms.Label
        Me.imgPickLogo20 = New System.Windows.Forms.PictureBox
        Me.labPick19 = New System.Windows.Forms.Label
        Me.imgPickLogo19 = New System.Windows.Forms.PictureBox
        Me.labPick18 = New System.Windows.Forms.Label
        Me.imgPickLogo18 = New System.Windows.Forms.PictureBox
        Me.labPick17 = New System.Windows.Forms.Label
        Me.imgPickLogo17 = New System.Windows.Forms.PictureBox
        Me.labPick16 = New System.Windows.Forms.Label
        Me.imgPickLogo16 = New System.Windows.Forms.PictureBox
        Me.labPick15 = New System.Windows.Forms.Label
        Me.imgPickLogo15 = New System.Windows.Forms.PictureBox
        Me.labPick14 = New System.Windows.Forms.Label
        Me.imgPickLogo14 = New System.Windows.Forms.PictureBox
        Me.labPick13 = New System.Windows.Forms.Label
        Me.imgPickLogo13 = New System.Windows.Forms.PictureBox
        Me.labPick12 = New System.Windows.Forms.Label
        Me.imgPickLogo12 = New System.Windows.Forms.PictureBox
        Me.labPick11 = New System.Windows.Forms.Label
        Me.imgPickLogo11 = New System.Windows.Forms.PictureBox
        Me.labPick10 = New System.Windows.Forms.Label
        Me.imgPickLogo10 = New System.Windows.Forms.PictureBox
        Me.labPick9 = New System.Windows.Forms.Label
        Me.imgPickLogo9 = New System.Windows.Forms.PictureBox
        Me.labPick8 = New System.Windows.Forms.Label
        Me.imgPickLogo8 = New System.Windows.Forms.PictureBox
        Me.labPick7 = New System.Windows.Forms.Label
        Me.imgPickLogo7 = New System.Windows.Forms.PictureBox
        Me.labPick6 = New System.Windows.Forms.Label
        Me.imgPickLogo6 = New System.Windows.Forms.PictureBox
        Me.labPick5 = New System.Windows.Forms.Label
        Me.imgPickLogo5 = New System.Windows.Forms.PictureBox
        Me.labPick4 = New System.Windows.Forms.Label
        Me.imgPickLogo4 = New System.Windows.Forms.PictureBox
        Me.labPick3 = New System.Windows.Forms.Label
        Me.imgPickLogo3 = New System.Windows.Forms.PictureBox
        Me.labPick2 = New System.Windows.Forms.Label
        Me.imgPickLogo2 = New System.Windows.Forms.PictureBox
        Me.labPick1 = New System.Windows.Forms.Label
        Me.imgPickLogo1 = New System.Windows.Forms.PictureBox
        Me.imgCommishCover = New System.Windows.Forms.PictureBox
        Me.labHostComment = New System.Windows.Forms.Label
        Me.imgShowTeamLogo = New System.Windows.Forms.PictureBox
        Me.picCurrentCover = New System.Windows.Forms.PictureBox
        Me.labShowRound = New System.Windows.Forms.Label
        Me.labShowPick = New System.Windows.Forms.Label
        Me.labShowPlayer = New System.Windows.Forms.Label
        Me.labShowComment = New System.Windows.Forms.Label
        Me.fraCard = New System.Windows.Forms.Panel
        Me.butClosePlayerBox = New System.Windows.Forms.Button
        Me.labWeaknesses = New System.Windows.Forms.Label
        Me.labStrengths = New System.Windows.Forms.Label
        Me.labRookieStat = New System.Windows.Forms.Label
        Me.labRookieCollege = New System.Windows.Forms.Label
        Me.labRookieInfo = New System.Windows.Forms.Label
        Me.labRookiePosition = New System.Windows.Forms.Label
        Me.labRookieName = New System.Windows.Forms.Label
        Me.imgRookiePic = New System.Windows.Forms.PictureBox
        Me.imgRookieTeam = New System.Windows.Forms.PictureBox
        Me.fraWarRoom = New System.Windows.Forms.Panel
        Me.fraSuggest = New System.Windows.Forms.Panel
        Me.butCloseSuggest = New System.Windows.Forms.Button
        Me.labSuggested5 = New System.Windows.Forms.Label
        Me.labSuggested4 = New System.Windows.Forms.Label
        Me.labSuggested3 = New System.Windows.Forms.Label
        Me.labSuggested2 = New System.Windows.Forms.Label
        Me.labSuggested1 = New System.Windows.Forms.Label
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.labPhone = New System.Windows.Forms.Label
        Me.fraRoster = New System.Windows.Forms.Panel
        Me.butClose = New System.Windows.Forms.Button
        Me.imgMGLogo0 = New System.Windows.Forms.PictureBox
        Me.labMGTeam = New System.Windows.Forms.Label
        Me.labMGCity = New System.Windows.Forms.Label
        Me.imgMGLogo1 = New System.Windows.Forms.PictureBox
        Me.labMediaGuide = New System.Windows.Forms.Label
        Me.labRookieGuide = New System.Windows.Forms.Label
        Me.imgWarRoomLogo3 = New System.Windows.Forms.PictureBox
        Me.imgWarRoomLogo2 = New System.Windows.Forms.PictureBox
        Me.imgWarRoomLogo0 = New System.Windows.Forms.PictureBox
        Me.imgWarRoomLogo1 = New System.Windows.Forms.PictureBox
        Me.butSuggest = New System.Windows.Forms.Button
        Me.butOfferTrade = New System.Windows.Forms.Button
        Me.butSelectPlayer = New System.Windows.Forms.Button
        Me.chkPosition1 = New System.Windows.Forms.CheckBox
        Me.chkPosition5 = New System.Windows.Forms.CheckBox
        Me.chkPosition4 = New System.Windows.Forms.CheckBox
        Me.chkPosition3 = New System.Windows.Forms.CheckBox
        Me.chkPosition2 = New System.Windows.Forms.CheckBox
        Me.GeneralGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.labExpertComment = New System.Windows.Forms.Label
        Me.labExPlayerComment = New System.Windows.Forms.Label
        Me.imgLeagueLogo = New System.Windows.Forms.PictureBox
        Me.fraTrade = New System.Windows.Forms.Panel
        Me.butCloseTradeBox = New System.Windows.Forms.Button
        Me.imgTrade2 = New System.Windows.Forms.PictureBox
        Me.labTrade2 = New System.Windows.Forms.Label
        Me.labTrade1 = New System.Windows.Forms.Label
        Me.imgTrade1 = New System.Windows.Forms.PictureBox
        Me.TradeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.fraTradeOffer = New System.Windows.Forms.Panel
        Me.butCloseTradeOffer = New System.Windows.Forms.Button
        Me.butViewOffer = New System.Windows.Forms.Button
        Me.TradeOfferGrid = New System.Windows.Forms.DataGridView
        Me.TradeOfferGridSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.imgHostComment = New System.Windows.Forms.Panel
        Me.imgExPlayerComment = New System.Windows.Forms.Panel
        Me.imgExpertComment = New System.Windows.Forms.Panel
        Me.DraftGrid = New System.Windows.Forms.DataGridView
        Me.GeneralGrid = New System.Windows.Forms.DataGridView
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCurrentLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCommishCover, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgShowTeamLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCurrentCover, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCard.SuspendLayout()
        CType(Me.imgRookiePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRookieTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraWarRoom.SuspendLayout()
        Me.fraSuggest.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRoster.SuspendLayout()
        CType(Me.imgMGLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgMGLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgWarRoomLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgWarRoomLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgWarRoomLogo0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgWarRoomLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTrade.SuspendLayout()
        CType(Me.imgTrade2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTrade1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTradeOffer.SuspendLayout()
        CType(Me.TradeOfferGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TradeOfferGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.imgHostComment.SuspendLayout()
        Me.imgExPlayerComment.SuspendLayout()
        Me.imgExpertComment.SuspendLayout()
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DraftGridSource
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 1200
        '
        'ShowTimer
        '
        Me.ShowTimer.Interval = 2500
        '
        'CurrentPickTimer
        '
        Me.CurrentPickTimer.Interval = 800
        '
        'CommentTimer
        '
        Me.CommentTimer.Interval = 900
        '
        'CardTimer
        '
        Me.CardTimer.Interval = 1800
        '
        'txtLastColumn
        '
        Me.txtLastColumn.Location = New System.Drawing.Point(12, 3)
        Me.txtLastColumn.Name = "txtLastColumn"
        Me.txtLastColumn.Size = New System.Drawing.Size(19, 20)
        Me.txtLastColumn.TabIndex = 1
        Me.txtLastColumn.Text = "0"
        Me.txtLastColumn.Visible = False
        '
        'butCPUFinish
        '
        Me.butCPUFinish.Enabled = False
        Me.butCPUFinish.FlatAppearance.BorderSize = 0
        Me.butCPUFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCPUFinish.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCPUFinish.Location = New System.Drawing.Point(790, 71)
        Me.butCPUFinish.Name = "butCPUFinish"
        Me.butCPUFinish.Size = New System.Drawing.Size(101, 21)
        Me.butCPUFinish.TabIndex = 111
        Me.butCPUFinish.Text = "AI Finish Draft"
        Me.butCPUFinish.UseVisualStyleBackColor = True
        '
        'butSkipPick
        '
        Me.butSkipPick.Enabled = False
        Me.butSkipPick.FlatAppearance.BorderSize = 0
        Me.butSkipPick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSkipPick.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSkipPick.Location = New System.Drawing.Point(897, 71)
        Me.butSkipPick.Name = "butSkipPick"
        Me.butSkipPick.Size = New System.Drawing.Size(101, 21)
        Me.butSkipPick.TabIndex = 110
        Me.butSkipPick.Text = "Skip To Human"
        Me.butSkipPick.UseVisualStyleBackColor = True
        '
        'butCPUPick
        '
        Me.butCPUPick.Enabled = False
        Me.butCPUPick.FlatAppearance.BorderSize = 0
        Me.butCPUPick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCPUPick.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCPUPick.Location = New System.Drawing.Point(897, 44)
        Me.butCPUPick.Name = "butCPUPick"
        Me.butCPUPick.Size = New System.Drawing.Size(101, 21)
        Me.butCPUPick.TabIndex = 109
        Me.butCPUPick.Text = "AI Pick"
        Me.butCPUPick.UseVisualStyleBackColor = True
        '
        'butStage
        '
        Me.butStage.FlatAppearance.BorderSize = 0
        Me.butStage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butStage.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butStage.Location = New System.Drawing.Point(914, 3)
        Me.butStage.Name = "butStage"
        Me.butStage.Size = New System.Drawing.Size(101, 21)
        Me.butStage.TabIndex = 114
        Me.butStage.Text = "View Stage"
        Me.butStage.UseVisualStyleBackColor = True
        '
        'butWarRoom
        '
        Me.butWarRoom.FlatAppearance.BorderSize = 0
        Me.butWarRoom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butWarRoom.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butWarRoom.Location = New System.Drawing.Point(813, 3)
        Me.butWarRoom.Name = "butWarRoom"
        Me.butWarRoom.Size = New System.Drawing.Size(101, 21)
        Me.butWarRoom.TabIndex = 113
        Me.butWarRoom.Text = "War Room"
        Me.butWarRoom.UseVisualStyleBackColor = True
        '
        'butDraftControl
        '
        Me.butDraftControl.FlatAppearance.BorderSize = 0
        Me.butDraftControl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDraftControl.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDraftControl.Location = New System.Drawing.Point(790, 44)
        Me.butDraftControl.Name = "butDraftControl"
        Me.butDraftControl.Size = New System.Drawing.Size(101, 21)
        Me.butDraftControl.TabIndex = 112
        Me.butDraftControl.Text = "Start Draft"
        Me.butDraftControl.UseVisualStyleBackColor = True
        '
        'labClock
        '
        Me.labClock.AutoSize = True
        Me.labClock.BackColor = System.Drawing.Color.Transparent
        Me.labClock.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labClock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labClock.Location = New System.Drawing.Point(24, 74)
        Me.labClock.Name = "labClock"
        Me.labClock.Size = New System.Drawing.Size(73, 34)
        Me.labClock.TabIndex = 154
        Me.labClock.Text = "5:00"
        '
        'imgCurrentLogo
        '
        Me.imgCurrentLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentLogo.Location = New System.Drawing.Point(29, 111)
        Me.imgCurrentLogo.Name = "imgCurrentLogo"
        Me.imgCurrentLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgCurrentLogo.TabIndex = 155
        Me.imgCurrentLogo.TabStop = False
        '
        'chkPause
        '
        Me.chkPause.AutoSize = True
        Me.chkPause.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPause.Location = New System.Drawing.Point(99, 84)
        Me.chkPause.Name = "chkPause"
        Me.chkPause.Size = New System.Drawing.Size(15, 14)
        Me.chkPause.TabIndex = 156
        Me.chkPause.UseVisualStyleBackColor = False
        '
        'labCurrentTeam
        '
        Me.labCurrentTeam.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentTeam.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentTeam.ForeColor = System.Drawing.Color.White
        Me.labCurrentTeam.Location = New System.Drawing.Point(30, 243)
        Me.labCurrentTeam.Name = "labCurrentTeam"
        Me.labCurrentTeam.Size = New System.Drawing.Size(123, 22)
        Me.labCurrentTeam.TabIndex = 157
        Me.labCurrentTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labCurrentRound
        '
        Me.labCurrentRound.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentRound.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentRound.ForeColor = System.Drawing.Color.White
        Me.labCurrentRound.Location = New System.Drawing.Point(33, 281)
        Me.labCurrentRound.Name = "labCurrentRound"
        Me.labCurrentRound.Size = New System.Drawing.Size(123, 22)
        Me.labCurrentRound.TabIndex = 158
        Me.labCurrentRound.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labCurrentPick
        '
        Me.labCurrentPick.BackColor = System.Drawing.Color.Transparent
        Me.labCurrentPick.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrentPick.ForeColor = System.Drawing.Color.White
        Me.labCurrentPick.Location = New System.Drawing.Point(30, 311)
        Me.labCurrentPick.Name = "labCurrentPick"
        Me.labCurrentPick.Size = New System.Drawing.Size(123, 22)
        Me.labCurrentPick.TabIndex = 159
        Me.labCurrentPick.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labNext0
        '
        Me.labNext0.AutoSize = True
        Me.labNext0.BackColor = System.Drawing.Color.Transparent
        Me.labNext0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNext0.ForeColor = System.Drawing.Color.White
        Me.labNext0.Location = New System.Drawing.Point(25, 400)
        Me.labNext0.Name = "labNext0"
        Me.labNext0.Size = New System.Drawing.Size(53, 19)
        Me.labNext0.TabIndex = 160
        Me.labNext0.Text = "NEXT"
        '
        'labNext1
        '
        Me.labNext1.AutoSize = True
        Me.labNext1.BackColor = System.Drawing.Color.Transparent
        Me.labNext1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNext1.ForeColor = System.Drawing.Color.Gray
        Me.labNext1.Location = New System.Drawing.Point(25, 430)
        Me.labNext1.Name = "labNext1"
        Me.labNext1.Size = New System.Drawing.Size(53, 19)
        Me.labNext1.TabIndex = 161
        Me.labNext1.Text = "NEXT"
        '
        'labShowTeam2
        '
        Me.labShowTeam2.AutoSize = True
        Me.labShowTeam2.BackColor = System.Drawing.Color.Transparent
        Me.labShowTeam2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowTeam2.ForeColor = System.Drawing.Color.Gray
        Me.labShowTeam2.Location = New System.Drawing.Point(25, 612)
        Me.labShowTeam2.Name = "labShowTeam2"
        Me.labShowTeam2.Size = New System.Drawing.Size(53, 19)
        Me.labShowTeam2.TabIndex = 162
        Me.labShowTeam2.Text = "NEXT"
        '
        'labShowTeam1
        '
        Me.labShowTeam1.AutoSize = True
        Me.labShowTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labShowTeam1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowTeam1.ForeColor = System.Drawing.Color.Gray
        Me.labShowTeam1.Location = New System.Drawing.Point(25, 640)
        Me.labShowTeam1.Name = "labShowTeam1"
        Me.labShowTeam1.Size = New System.Drawing.Size(53, 19)
        Me.labShowTeam1.TabIndex = 163
        Me.labShowTeam1.Text = "NEXT"
        '
        'labShowTeam0
        '
        Me.labShowTeam0.AutoSize = True
        Me.labShowTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labShowTeam0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowTeam0.ForeColor = System.Drawing.Color.White
        Me.labShowTeam0.Location = New System.Drawing.Point(25, 667)
        Me.labShowTeam0.Name = "labShowTeam0"
        Me.labShowTeam0.Size = New System.Drawing.Size(53, 19)
        Me.labShowTeam0.TabIndex = 164
        Me.labShowTeam0.Text = "NEXT"
        '
        'labPick0
        '
        Me.labPick0.BackColor = System.Drawing.Color.Transparent
        Me.labPick0.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick0.ForeColor = System.Drawing.Color.White
        Me.labPick0.Location = New System.Drawing.Point(324, 83)
        Me.labPick0.Name = "labPick0"
        Me.labPick0.Size = New System.Drawing.Size(79, 13)
        Me.labPick0.TabIndex = 321
        Me.labPick0.Text = "Player Name"
        '
        'imgPickLogo0
        '
        Me.imgPickLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo0.Location = New System.Drawing.Point(311, 83)
        Me.imgPickLogo0.Name = "imgPickLogo0"
        Me.imgPickLogo0.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo0.TabIndex = 320
        Me.imgPickLogo0.TabStop = False
        '
        'labPick31
        '
        Me.labPick31.BackColor = System.Drawing.Color.Transparent
        Me.labPick31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick31.ForeColor = System.Drawing.Color.White
        Me.labPick31.Location = New System.Drawing.Point(619, 212)
        Me.labPick31.Name = "labPick31"
        Me.labPick31.Size = New System.Drawing.Size(79, 13)
        Me.labPick31.TabIndex = 318
        Me.labPick31.Text = "Player Name"
        '
        'imgPickLogo31
        '
        Me.imgPickLogo31.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo31.Location = New System.Drawing.Point(606, 212)
        Me.imgPickLogo31.Name = "imgPickLogo31"
        Me.imgPickLogo31.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo31.TabIndex = 317
        Me.imgPickLogo31.TabStop = False
        '
        'labPick30
        '
        Me.labPick30.BackColor = System.Drawing.Color.Transparent
        Me.labPick30.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick30.ForeColor = System.Drawing.Color.White
        Me.labPick30.Location = New System.Drawing.Point(619, 194)
        Me.labPick30.Name = "labPick30"
        Me.labPick30.Size = New System.Drawing.Size(79, 13)
        Me.labPick30.TabIndex = 315
        Me.labPick30.Text = "Player Name"
        '
        'imgPickLogo30
        '
        Me.imgPickLogo30.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo30.Location = New System.Drawing.Point(606, 194)
        Me.imgPickLogo30.Name = "imgPickLogo30"
        Me.imgPickLogo30.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo30.TabIndex = 314
        Me.imgPickLogo30.TabStop = False
        '
        'labPick29
        '
        Me.labPick29.BackColor = System.Drawing.Color.Transparent
        Me.labPick29.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick29.ForeColor = System.Drawing.Color.White
        Me.labPick29.Location = New System.Drawing.Point(619, 175)
        Me.labPick29.Name = "labPick29"
        Me.labPick29.Size = New System.Drawing.Size(79, 13)
        Me.labPick29.TabIndex = 312
        Me.labPick29.Text = "Player Name"
        '
        'imgPickLogo29
        '
        Me.imgPickLogo29.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo29.Location = New System.Drawing.Point(606, 175)
        Me.imgPickLogo29.Name = "imgPickLogo29"
        Me.imgPickLogo29.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo29.TabIndex = 311
        Me.imgPickLogo29.TabStop = False
        '
        'labPick28
        '
        Me.labPick28.BackColor = System.Drawing.Color.Transparent
        Me.labPick28.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick28.ForeColor = System.Drawing.Color.White
        Me.labPick28.Location = New System.Drawing.Point(619, 157)
        Me.labPick28.Name = "labPick28"
        Me.labPick28.Size = New System.Drawing.Size(79, 13)
        Me.labPick28.TabIndex = 309
        Me.labPick28.Text = "Player Name"
        '
        'imgPickLogo28
        '
        Me.imgPickLogo28.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo28.Location = New System.Drawing.Point(606, 157)
        Me.imgPickLogo28.Name = "imgPickLogo28"
        Me.imgPickLogo28.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo28.TabIndex = 308
        Me.imgPickLogo28.TabStop = False
        '
        'labPick27
        '
        Me.labPick27.BackColor = System.Drawing.Color.Transparent
        Me.labPick27.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick27.ForeColor = System.Drawing.Color.White
        Me.labPick27.Location = New System.Drawing.Point(619, 138)
        Me.labPick27.Name = "labPick27"
        Me.labPick27.Size = New System.Drawing.Size(79, 13)
        Me.labPick27.TabIndex = 306
        Me.labPick27.Text = "Player Name"
        '
        'imgPickLogo27
        '
        Me.imgPickLogo27.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo27.Location = New System.Drawing.Point(606, 138)
        Me.imgPickLogo27.Name = "imgPickLogo27"
        Me.imgPickLogo27.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo27.TabIndex = 305
        Me.imgPickLogo27.TabStop = False
        '
        'labPick26
        '
        Me.labPick26.BackColor = System.Drawing.Color.Transparent
        Me.labPick26.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick26.ForeColor = System.Drawing.Color.White
        Me.labPick26.Location = New System.Drawing.Point(619, 120)
        Me.labPick26.Name = "labPick26"
        Me.labPick26.Size = New System.Drawing.Size(79, 13)
        Me.labPick26.TabIndex = 303
        Me.labPick26.Text = "Player Name"
        '
        'imgPickLogo26
        '
        Me.imgPickLogo26.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo26.Location = New System.Drawing.Point(606, 120)
        Me.imgPickLogo26.Name = "imgPickLogo26"
        Me.imgPickLogo26.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo26.TabIndex = 302
        Me.imgPickLogo26.TabStop = False
        '
        'labPick25
        '
        Me.labPick25.BackColor = System.Drawing.Color.Transparent
        Me.labPick25.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick25.ForeColor = System.Drawing.Color.White
        Me.labPick25.Location = New System.Drawing.Point(619, 101)
        Me.labPick25.Name = "labPick25"
        Me.labPick25.Size = New System.Drawing.Size(79, 13)
        Me.labPick25.TabIndex = 300
        Me.labPick25.Text = "Player Name"
        '
        'imgPickLogo25
        '
        Me.imgPickLogo25.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo25.Location = New System.Drawing.Point(606, 101)
        Me.imgPickLogo25.Name = "imgPickLogo25"
        Me.imgPickLogo25.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo25.TabIndex = 299
        Me.imgPickLogo25.TabStop = False
        '
        'labPick24
        '
        Me.labPick24.BackColor = System.Drawing.Color.Transparent
        Me.labPick24.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick24.ForeColor = System.Drawing.Color.White
        Me.labPick24.Location = New System.Drawing.Point(619, 83)
        Me.labPick24.Name = "labPick24"
        Me.labPick24.Size = New System.Drawing.Size(79, 13)
        Me.labPick24.TabIndex = 297
        Me.labPick24.Text = "Player Name"
        '
        'imgPickLogo24
        '
        Me.imgPickLogo24.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo24.Location = New System.Drawing.Point(606, 83)
        Me.imgPickLogo24.Name = "imgPickLogo24"
        Me.imgPickLogo24.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo24.TabIndex = 296
        Me.imgPickLogo24.TabStop = False
        '
        'labPick23
        '
        Me.labPick23.BackColor = System.Drawing.Color.Transparent
        Me.labPick23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick23.ForeColor = System.Drawing.Color.White
        Me.labPick23.Location = New System.Drawing.Point(520, 212)
        Me.labPick23.Name = "labPick23"
        Me.labPick23.Size = New System.Drawing.Size(79, 13)
        Me.labPick23.TabIndex = 294
        Me.labPick23.Text = "Player Name"
        '
        'imgPickLogo23
        '
        Me.imgPickLogo23.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo23.Location = New System.Drawing.Point(508, 212)
        Me.imgPickLogo23.Name = "imgPickLogo23"
        Me.imgPickLogo23.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo23.TabIndex = 293
        Me.imgPickLogo23.TabStop = False
        '
        'labPick22
        '
        Me.labPick22.BackColor = System.Drawing.Color.Transparent
        Me.labPick22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick22.ForeColor = System.Drawing.Color.White
        Me.labPick22.Location = New System.Drawing.Point(520, 194)
        Me.labPick22.Name = "labPick22"
        Me.labPick22.Size = New System.Drawing.Size(79, 13)
        Me.labPick22.TabIndex = 291
        Me.labPick22.Text = "Player Name"
        '
        'imgPickLogo22
        '
        Me.imgPickLogo22.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo22.Location = New System.Drawing.Point(508, 194)
        Me.imgPickLogo22.Name = "imgPickLogo22"
        Me.imgPickLogo22.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo22.TabIndex = 290
        Me.imgPickLogo22.TabStop = False
        '
        'labPick21
        '
        Me.labPick21.BackColor = System.Drawing.Color.Transparent
        Me.labPick21.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick21.ForeColor = System.Drawing.Color.White
        Me.labPick21.Location = New System.Drawing.Point(520, 175)
        Me.labPick21.Name = "labPick21"
        Me.labPick21.Size = New System.Drawing.Size(79, 13)
        Me.labPick21.TabIndex = 288
        Me.labPick21.Text = "Player Name"
        '
        'imgPickLogo21
        '
        Me.imgPickLogo21.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo21.Location = New System.Drawing.Point(508, 175)
        Me.imgPickLogo21.Name = "imgPickLogo21"
        Me.imgPickLogo21.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo21.TabIndex = 287
        Me.imgPickLogo21.TabStop = False
        '
        'labPick20
        '
        Me.labPick20.BackColor = System.Drawing.Color.Transparent
        Me.labPick20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick20.ForeColor = System.Drawing.Color.White
        Me.labPick20.Location = New System.Drawing.Point(520, 157)
        Me.labPick20.Name = "labPick20"
        Me.labPick20.Size = New System.Drawing.Size(79, 13)
        Me.labPick20.TabIndex = 285
        Me.labPick20.Text = "Player Name"
        '
        'imgPickLogo20
        '
        Me.imgPickLogo20.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo20.Location = New System.Drawing.Point(508, 157)
        Me.imgPickLogo20.Name = "imgPickLogo20"
        Me.imgPickLogo20.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo20.TabIndex = 284
        Me.imgPickLogo20.TabStop = False
        '
        'labPick19
        '
        Me.labPick19.BackColor = System.Drawing.Color.Transparent
        Me.labPick19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick19.ForeColor = System.Drawing.Color.White
        Me.labPick19.Location = New System.Drawing.Point(520, 138)
        Me.labPick19.Name = "labPick19"
        Me.labPick19.Size = New System.Drawing.Size(79, 13)
        Me.labPick19.TabIndex = 282
        Me.labPick19.Text = "Player Name"
        '
        'imgPickLogo19
        '
        Me.imgPickLogo19.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo19.Location = New System.Drawing.Point(508, 138)
        Me.imgPickLogo19.Name = "imgPickLogo19"
        Me.imgPickLogo19.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo19.TabIndex = 281
        Me.imgPickLogo19.TabStop = False
        '
        'labPick18
        '
        Me.labPick18.BackColor = System.Drawing.Color.Transparent
        Me.labPick18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick18.ForeColor = System.Drawing.Color.White
        Me.labPick18.Location = New System.Drawing.Point(520, 120)
        Me.labPick18.Name = "labPick18"
        Me.labPick18.Size = New System.Drawing.Size(79, 13)
        Me.labPick18.TabIndex = 279
        Me.labPick18.Text = "Player Name"
        '
        'imgPickLogo18
        '
        Me.imgPickLogo18.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo18.Location = New System.Drawing.Point(508, 120)
        Me.imgPickLogo18.Name = "imgPickLogo18"
        Me.imgPickLogo18.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo18.TabIndex = 278
        Me.imgPickLogo18.TabStop = False
        '
        'labPick17
        '
        Me.labPick17.BackColor = System.Drawing.Color.Transparent
        Me.labPick17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick17.ForeColor = System.Drawing.Color.White
        Me.labPick17.Location = New System.Drawing.Point(520, 101)
        Me.labPick17.Name = "labPick17"
        Me.labPick17.Size = New System.Drawing.Size(79, 13)
        Me.labPick17.TabIndex = 276
        Me.labPick17.Text = "Player Name"
        '
        'imgPickLogo17
        '
        Me.imgPickLogo17.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo17.Location = New System.Drawing.Point(508, 101)
        Me.imgPickLogo17.Name = "imgPickLogo17"
        Me.imgPickLogo17.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo17.TabIndex = 275
        Me.imgPickLogo17.TabStop = False
        '
        'labPick16
        '
        Me.labPick16.BackColor = System.Drawing.Color.Transparent
        Me.labPick16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick16.ForeColor = System.Drawing.Color.White
        Me.labPick16.Location = New System.Drawing.Point(520, 83)
        Me.labPick16.Name = "labPick16"
        Me.labPick16.Size = New System.Drawing.Size(79, 13)
        Me.labPick16.TabIndex = 273
        Me.labPick16.Text = "Player Name"
        '
        'imgPickLogo16
        '
        Me.imgPickLogo16.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo16.Location = New System.Drawing.Point(507, 83)
        Me.imgPickLogo16.Name = "imgPickLogo16"
        Me.imgPickLogo16.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo16.TabIndex = 272
        Me.imgPickLogo16.TabStop = False
        '
        'labPick15
        '
        Me.labPick15.BackColor = System.Drawing.Color.Transparent
        Me.labPick15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick15.ForeColor = System.Drawing.Color.White
        Me.labPick15.Location = New System.Drawing.Point(421, 212)
        Me.labPick15.Name = "labPick15"
        Me.labPick15.Size = New System.Drawing.Size(79, 13)
        Me.labPick15.TabIndex = 270
        Me.labPick15.Text = "Player Name"
        '
        'imgPickLogo15
        '
        Me.imgPickLogo15.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo15.Location = New System.Drawing.Point(409, 212)
        Me.imgPickLogo15.Name = "imgPickLogo15"
        Me.imgPickLogo15.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo15.TabIndex = 269
        Me.imgPickLogo15.TabStop = False
        '
        'labPick14
        '
        Me.labPick14.BackColor = System.Drawing.Color.Transparent
        Me.labPick14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick14.ForeColor = System.Drawing.Color.White
        Me.labPick14.Location = New System.Drawing.Point(421, 194)
        Me.labPick14.Name = "labPick14"
        Me.labPick14.Size = New System.Drawing.Size(79, 13)
        Me.labPick14.TabIndex = 267
        Me.labPick14.Text = "Player Name"
        '
        'imgPickLogo14
        '
        Me.imgPickLogo14.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo14.Location = New System.Drawing.Point(409, 194)
        Me.imgPickLogo14.Name = "imgPickLogo14"
        Me.imgPickLogo14.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo14.TabIndex = 266
        Me.imgPickLogo14.TabStop = False
        '
        'labPick13
        '
        Me.labPick13.BackColor = System.Drawing.Color.Transparent
        Me.labPick13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick13.ForeColor = System.Drawing.Color.White
        Me.labPick13.Location = New System.Drawing.Point(421, 175)
        Me.labPick13.Name = "labPick13"
        Me.labPick13.Size = New System.Drawing.Size(79, 13)
        Me.labPick13.TabIndex = 264
        Me.labPick13.Text = "Player Name"
        '
        'imgPickLogo13
        '
        Me.imgPickLogo13.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo13.Location = New System.Drawing.Point(409, 175)
        Me.imgPickLogo13.Name = "imgPickLogo13"
        Me.imgPickLogo13.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo13.TabIndex = 263
        Me.imgPickLogo13.TabStop = False
        '
        'labPick12
        '
        Me.labPick12.BackColor = System.Drawing.Color.Transparent
        Me.labPick12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick12.ForeColor = System.Drawing.Color.White
        Me.labPick12.Location = New System.Drawing.Point(421, 157)
        Me.labPick12.Name = "labPick12"
        Me.labPick12.Size = New System.Drawing.Size(79, 13)
        Me.labPick12.TabIndex = 261
        Me.labPick12.Text = "Player Name"
        '
        'imgPickLogo12
        '
        Me.imgPickLogo12.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo12.Location = New System.Drawing.Point(409, 157)
        Me.imgPickLogo12.Name = "imgPickLogo12"
        Me.imgPickLogo12.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo12.TabIndex = 260
        Me.imgPickLogo12.TabStop = False
        '
        'labPick11
        '
        Me.labPick11.BackColor = System.Drawing.Color.Transparent
        Me.labPick11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick11.ForeColor = System.Drawing.Color.White
        Me.labPick11.Location = New System.Drawing.Point(421, 138)
        Me.labPick11.Name = "labPick11"
        Me.labPick11.Size = New System.Drawing.Size(79, 13)
        Me.labPick11.TabIndex = 258
        Me.labPick11.Text = "Player Name"
        '
        'imgPickLogo11
        '
        Me.imgPickLogo11.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo11.Location = New System.Drawing.Point(409, 138)
        Me.imgPickLogo11.Name = "imgPickLogo11"
        Me.imgPickLogo11.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo11.TabIndex = 257
        Me.imgPickLogo11.TabStop = False
        '
        'labPick10
        '
        Me.labPick10.BackColor = System.Drawing.Color.Transparent
        Me.labPick10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick10.ForeColor = System.Drawing.Color.White
        Me.labPick10.Location = New System.Drawing.Point(421, 120)
        Me.labPick10.Name = "labPick10"
        Me.labPick10.Size = New System.Drawing.Size(79, 13)
        Me.labPick10.TabIndex = 255
        Me.labPick10.Text = "Player Name"
        '
        'imgPickLogo10
        '
        Me.imgPickLogo10.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo10.Location = New System.Drawing.Point(409, 120)
        Me.imgPickLogo10.Name = "imgPickLogo10"
        Me.imgPickLogo10.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo10.TabIndex = 254
        Me.imgPickLogo10.TabStop = False
        '
        'labPick9
        '
        Me.labPick9.BackColor = System.Drawing.Color.Transparent
        Me.labPick9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick9.ForeColor = System.Drawing.Color.White
        Me.labPick9.Location = New System.Drawing.Point(421, 101)
        Me.labPick9.Name = "labPick9"
        Me.labPick9.Size = New System.Drawing.Size(79, 13)
        Me.labPick9.TabIndex = 252
        Me.labPick9.Text = "Player Name"
        '
        'imgPickLogo9
        '
        Me.imgPickLogo9.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo9.Location = New System.Drawing.Point(409, 101)
        Me.imgPickLogo9.Name = "imgPickLogo9"
        Me.imgPickLogo9.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo9.TabIndex = 251
        Me.imgPickLogo9.TabStop = False
        '
        'labPick8
        '
        Me.labPick8.BackColor = System.Drawing.Color.Transparent
        Me.labPick8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick8.ForeColor = System.Drawing.Color.White
        Me.labPick8.Location = New System.Drawing.Point(422, 83)
        Me.labPick8.Name = "labPick8"
        Me.labPick8.Size = New System.Drawing.Size(79, 13)
        Me.labPick8.TabIndex = 249
        Me.labPick8.Text = "Player Name"
        '
        'imgPickLogo8
        '
        Me.imgPickLogo8.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo8.Location = New System.Drawing.Point(409, 83)
        Me.imgPickLogo8.Name = "imgPickLogo8"
        Me.imgPickLogo8.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo8.TabIndex = 248
        Me.imgPickLogo8.TabStop = False
        '
        'labPick7
        '
        Me.labPick7.BackColor = System.Drawing.Color.Transparent
        Me.labPick7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick7.ForeColor = System.Drawing.Color.White
        Me.labPick7.Location = New System.Drawing.Point(323, 212)
        Me.labPick7.Name = "labPick7"
        Me.labPick7.Size = New System.Drawing.Size(79, 13)
        Me.labPick7.TabIndex = 246
        Me.labPick7.Text = "Player Name"
        '
        'imgPickLogo7
        '
        Me.imgPickLogo7.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo7.Location = New System.Drawing.Point(311, 212)
        Me.imgPickLogo7.Name = "imgPickLogo7"
        Me.imgPickLogo7.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo7.TabIndex = 245
        Me.imgPickLogo7.TabStop = False
        '
        'labPick6
        '
        Me.labPick6.BackColor = System.Drawing.Color.Transparent
        Me.labPick6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick6.ForeColor = System.Drawing.Color.White
        Me.labPick6.Location = New System.Drawing.Point(323, 194)
        Me.labPick6.Name = "labPick6"
        Me.labPick6.Size = New System.Drawing.Size(79, 13)
        Me.labPick6.TabIndex = 243
        Me.labPick6.Text = "Player Name"
        '
        'imgPickLogo6
        '
        Me.imgPickLogo6.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo6.Location = New System.Drawing.Point(311, 194)
        Me.imgPickLogo6.Name = "imgPickLogo6"
        Me.imgPickLogo6.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo6.TabIndex = 242
        Me.imgPickLogo6.TabStop = False
        '
        'labPick5
        '
        Me.labPick5.BackColor = System.Drawing.Color.Transparent
        Me.labPick5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick5.ForeColor = System.Drawing.Color.White
        Me.labPick5.Location = New System.Drawing.Point(323, 175)
        Me.labPick5.Name = "labPick5"
        Me.labPick5.Size = New System.Drawing.Size(79, 13)
        Me.labPick5.TabIndex = 240
        Me.labPick5.Text = "Player Name"
        '
        'imgPickLogo5
        '
        Me.imgPickLogo5.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo5.Location = New System.Drawing.Point(311, 175)
        Me.imgPickLogo5.Name = "imgPickLogo5"
        Me.imgPickLogo5.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo5.TabIndex = 239
        Me.imgPickLogo5.TabStop = False
        '
        'labPick4
        '
        Me.labPick4.BackColor = System.Drawing.Color.Transparent
        Me.labPick4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick4.ForeColor = System.Drawing.Color.White
        Me.labPick4.Location = New System.Drawing.Point(323, 157)
        Me.labPick4.Name = "labPick4"
        Me.labPick4.Size = New System.Drawing.Size(79, 13)
        Me.labPick4.TabIndex = 237
        Me.labPick4.Text = "Player Name"
        '
        'imgPickLogo4
        '
        Me.imgPickLogo4.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo4.Location = New System.Drawing.Point(311, 157)
        Me.imgPickLogo4.Name = "imgPickLogo4"
        Me.imgPickLogo4.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo4.TabIndex = 236
        Me.imgPickLogo4.TabStop = False
        '
        'labPick3
        '
        Me.labPick3.BackColor = System.Drawing.Color.Transparent
        Me.labPick3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick3.ForeColor = System.Drawing.Color.White
        Me.labPick3.Location = New System.Drawing.Point(323, 138)
        Me.labPick3.Name = "labPick3"
        Me.labPick3.Size = New System.Drawing.Size(79, 13)
        Me.labPick3.TabIndex = 234
        Me.labPick3.Text = "Player Name"
        '
        'imgPickLogo3
        '
        Me.imgPickLogo3.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo3.Location = New System.Drawing.Point(311, 138)
        Me.imgPickLogo3.Name = "imgPickLogo3"
        Me.imgPickLogo3.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo3.TabIndex = 233
        Me.imgPickLogo3.TabStop = False
        '
        'labPick2
        '
        Me.labPick2.BackColor = System.Drawing.Color.Transparent
        Me.labPick2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick2.ForeColor = System.Drawing.Color.White
        Me.labPick2.Location = New System.Drawing.Point(323, 120)
        Me.labPick2.Name = "labPick2"
        Me.labPick2.Size = New System.Drawing.Size(79, 13)
        Me.labPick2.TabIndex = 231
        Me.labPick2.Text = "Player Name"
        '
        'imgPickLogo2
        '
        Me.imgPickLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo2.Location = New System.Drawing.Point(311, 120)
        Me.imgPickLogo2.Name = "imgPickLogo2"
        Me.imgPickLogo2.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo2.TabIndex = 230
        Me.imgPickLogo2.TabStop = False
        '
        'labPick1
        '
        Me.labPick1.BackColor = System.Drawing.Color.Transparent
        Me.labPick1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick1.ForeColor = System.Drawing.Color.White
        Me.labPick1.Location = New System.Drawing.Point(323, 101)
        Me.labPick1.Name = "labPick1"
        Me.labPick1.Size = New System.Drawing.Size(79, 13)
        Me.labPick1.TabIndex = 228
        Me.labPick1.Text = "Player Name"
        '
        'imgPickLogo1
        '
        Me.imgPickLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo1.Location = New System.Drawing.Point(311, 101)
        Me.imgPickLogo1.Name = "imgPickLogo1"
        Me.imgPickLogo1.Size = New System.Drawing.Size(12, 12)
        Me.imgPickLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo1.TabIndex = 227
        Me.imgPickLogo1.TabStop = False
        '
        'imgCommishCover
        '
        Me.imgCommishCover.BackColor = System.Drawing.Color.Transparent
        Me.imgCommishCover.BackgroundImage = CType(resources.GetObject("imgCommishCover.BackgroundImage"), System.Drawing.Image)
        Me.imgCommishCover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgCommishCover.Location = New System.Drawing.Point(460, 239)
        Me.imgCommishCover.Name = "imgCommishCover"
        Me.imgCommishCover.Size = New System.Drawing.Size(81, 68)
        Me.imgCommishCover.TabIndex = 322
        Me.imgCommishCover.TabStop = False
        '
        'labHostComment
        '
        Me.labHostComment.BackColor = System.Drawing.Color.Transparent
        Me.labHostComment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHostComment.ForeColor = System.Drawing.Color.White
        Me.labHostComment.Location = New System.Drawing.Point(160, 20)
        Me.labHostComment.Name = "labHostComment"
        Me.labHostComment.Size = New System.Drawing.Size(199, 104)
        Me.labHostComment.TabIndex = 324
        Me.labHostComment.Text = "Label1"
        '
        'imgShowTeamLogo
        '
        Me.imgShowTeamLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgShowTeamLogo.Location = New System.Drawing.Point(399, 654)
        Me.imgShowTeamLogo.Name = "imgShowTeamLogo"
        Me.imgShowTeamLogo.Size = New System.Drawing.Size(44, 44)
        Me.imgShowTeamLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgShowTeamLogo.TabIndex = 325
        Me.imgShowTeamLogo.TabStop = False
        '
        'picCurrentCover
        '
        Me.picCurrentCover.BackColor = System.Drawing.Color.Black
        Me.picCurrentCover.BackgroundImage = CType(resources.GetObject("picCurrentCover.BackgroundImage"), System.Drawing.Image)
        Me.picCurrentCover.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picCurrentCover.Location = New System.Drawing.Point(448, 648)
        Me.picCurrentCover.Name = "picCurrentCover"
        Me.picCurrentCover.Size = New System.Drawing.Size(568, 51)
        Me.picCurrentCover.TabIndex = 326
        Me.picCurrentCover.TabStop = False
        Me.picCurrentCover.Visible = False
        '
        'labShowRound
        '
        Me.labShowRound.AutoSize = True
        Me.labShowRound.BackColor = System.Drawing.Color.Transparent
        Me.labShowRound.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowRound.ForeColor = System.Drawing.Color.White
        Me.labShowRound.Location = New System.Drawing.Point(456, 658)
        Me.labShowRound.Name = "labShowRound"
        Me.labShowRound.Size = New System.Drawing.Size(33, 19)
        Me.labShowRound.TabIndex = 327
        Me.labShowRound.Text = "RD"
        Me.labShowRound.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShowPick
        '
        Me.labShowPick.AutoSize = True
        Me.labShowPick.BackColor = System.Drawing.Color.Transparent
        Me.labShowPick.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowPick.ForeColor = System.Drawing.Color.Yellow
        Me.labShowPick.Location = New System.Drawing.Point(506, 658)
        Me.labShowPick.Name = "labShowPick"
        Me.labShowPick.Size = New System.Drawing.Size(48, 19)
        Me.labShowPick.TabIndex = 328
        Me.labShowPick.Text = "PICK"
        Me.labShowPick.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labShowPlayer
        '
        Me.labShowPlayer.AutoSize = True
        Me.labShowPlayer.BackColor = System.Drawing.Color.Transparent
        Me.labShowPlayer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowPlayer.ForeColor = System.Drawing.Color.White
        Me.labShowPlayer.Location = New System.Drawing.Point(590, 658)
        Me.labShowPlayer.Name = "labShowPlayer"
        Me.labShowPlayer.Size = New System.Drawing.Size(74, 19)
        Me.labShowPlayer.TabIndex = 329
        Me.labShowPlayer.Text = "PLAYER"
        '
        'labShowComment
        '
        Me.labShowComment.AutoSize = True
        Me.labShowComment.BackColor = System.Drawing.Color.Transparent
        Me.labShowComment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labShowComment.ForeColor = System.Drawing.Color.Gray
        Me.labShowComment.Location = New System.Drawing.Point(467, 680)
        Me.labShowComment.Name = "labShowComment"
        Me.labShowComment.Size = New System.Drawing.Size(42, 16)
        Me.labShowComment.TabIndex = 330
        Me.labShowComment.Text = "NEXT"
        '
        'fraCard
        '
        Me.fraCard.BackColor = System.Drawing.Color.DimGray
        Me.fraCard.BackgroundImage = CType(resources.GetObject("fraCard.BackgroundImage"), System.Drawing.Image)
        Me.fraCard.Controls.Add(Me.butClosePlayerBox)
        Me.fraCard.Controls.Add(Me.labWeaknesses)
        Me.fraCard.Controls.Add(Me.labStrengths)
        Me.fraCard.Controls.Add(Me.labRookieStat)
        Me.fraCard.Controls.Add(Me.labRookieCollege)
        Me.fraCard.Controls.Add(Me.labRookieInfo)
        Me.fraCard.Controls.Add(Me.labRookiePosition)
        Me.fraCard.Controls.Add(Me.labRookieName)
        Me.fraCard.Controls.Add(Me.imgRookiePic)
        Me.fraCard.Controls.Add(Me.imgRookieTeam)
        Me.fraCard.Location = New System.Drawing.Point(978, 336)
        Me.fraCard.Name = "fraCard"
        Me.fraCard.Size = New System.Drawing.Size(713, 517)
        Me.fraCard.TabIndex = 331
        Me.fraCard.Visible = False
        '
        'butClosePlayerBox
        '
        Me.butClosePlayerBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClosePlayerBox.BackgroundImage = CType(resources.GetObject("butClosePlayerBox.BackgroundImage"), System.Drawing.Image)
        Me.butClosePlayerBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butClosePlayerBox.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClosePlayerBox.FlatAppearance.BorderSize = 0
        Me.butClosePlayerBox.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClosePlayerBox.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClosePlayerBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClosePlayerBox.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClosePlayerBox.ForeColor = System.Drawing.Color.White
        Me.butClosePlayerBox.Location = New System.Drawing.Point(668, 18)
        Me.butClosePlayerBox.Name = "butClosePlayerBox"
        Me.butClosePlayerBox.Size = New System.Drawing.Size(27, 27)
        Me.butClosePlayerBox.TabIndex = 400
        Me.butClosePlayerBox.UseVisualStyleBackColor = False
        '
        'labWeaknesses
        '
        Me.labWeaknesses.BackColor = System.Drawing.Color.Transparent
        Me.labWeaknesses.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWeaknesses.ForeColor = System.Drawing.Color.White
        Me.labWeaknesses.Location = New System.Drawing.Point(44, 432)
        Me.labWeaknesses.Name = "labWeaknesses"
        Me.labWeaknesses.Size = New System.Drawing.Size(591, 63)
        Me.labWeaknesses.TabIndex = 167
        Me.labWeaknesses.Text = "Weaknesses"
        '
        'labStrengths
        '
        Me.labStrengths.BackColor = System.Drawing.Color.Transparent
        Me.labStrengths.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStrengths.ForeColor = System.Drawing.Color.White
        Me.labStrengths.Location = New System.Drawing.Point(44, 315)
        Me.labStrengths.Name = "labStrengths"
        Me.labStrengths.Size = New System.Drawing.Size(591, 84)
        Me.labStrengths.TabIndex = 166
        Me.labStrengths.Text = "Strengths"
        '
        'labRookieStat
        '
        Me.labRookieStat.AutoSize = True
        Me.labRookieStat.BackColor = System.Drawing.Color.Transparent
        Me.labRookieStat.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRookieStat.ForeColor = System.Drawing.Color.Gray
        Me.labRookieStat.Location = New System.Drawing.Point(43, 231)
        Me.labRookieStat.Name = "labRookieStat"
        Me.labRookieStat.Size = New System.Drawing.Size(62, 24)
        Me.labRookieStat.TabIndex = 165
        Me.labRookieStat.Text = "Stats"
        '
        'labRookieCollege
        '
        Me.labRookieCollege.AutoSize = True
        Me.labRookieCollege.BackColor = System.Drawing.Color.Transparent
        Me.labRookieCollege.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRookieCollege.ForeColor = System.Drawing.Color.Gray
        Me.labRookieCollege.Location = New System.Drawing.Point(110, 135)
        Me.labRookieCollege.Name = "labRookieCollege"
        Me.labRookieCollege.Size = New System.Drawing.Size(85, 24)
        Me.labRookieCollege.TabIndex = 164
        Me.labRookieCollege.Text = "College"
        '
        'labRookieInfo
        '
        Me.labRookieInfo.AutoSize = True
        Me.labRookieInfo.BackColor = System.Drawing.Color.Transparent
        Me.labRookieInfo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRookieInfo.ForeColor = System.Drawing.Color.Gray
        Me.labRookieInfo.Location = New System.Drawing.Point(110, 103)
        Me.labRookieInfo.Name = "labRookieInfo"
        Me.labRookieInfo.Size = New System.Drawing.Size(48, 24)
        Me.labRookieInfo.TabIndex = 163
        Me.labRookieInfo.Text = "Info"
        '
        'labRookiePosition
        '
        Me.labRookiePosition.AutoSize = True
        Me.labRookiePosition.BackColor = System.Drawing.Color.Transparent
        Me.labRookiePosition.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRookiePosition.ForeColor = System.Drawing.Color.Gray
        Me.labRookiePosition.Location = New System.Drawing.Point(110, 71)
        Me.labRookiePosition.Name = "labRookiePosition"
        Me.labRookiePosition.Size = New System.Drawing.Size(92, 24)
        Me.labRookiePosition.TabIndex = 162
        Me.labRookiePosition.Text = "Position"
        '
        'labRookieName
        '
        Me.labRookieName.AutoSize = True
        Me.labRookieName.BackColor = System.Drawing.Color.Transparent
        Me.labRookieName.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRookieName.ForeColor = System.Drawing.Color.White
        Me.labRookieName.Location = New System.Drawing.Point(42, 31)
        Me.labRookieName.Name = "labRookieName"
        Me.labRookieName.Size = New System.Drawing.Size(164, 29)
        Me.labRookieName.TabIndex = 161
        Me.labRookieName.Text = "Rookie Name"
        '
        'imgRookiePic
        '
        Me.imgRookiePic.BackColor = System.Drawing.Color.Transparent
        Me.imgRookiePic.Location = New System.Drawing.Point(39, 69)
        Me.imgRookiePic.Name = "imgRookiePic"
        Me.imgRookiePic.Size = New System.Drawing.Size(65, 90)
        Me.imgRookiePic.TabIndex = 157
        Me.imgRookiePic.TabStop = False
        '
        'imgRookieTeam
        '
        Me.imgRookieTeam.BackColor = System.Drawing.Color.Transparent
        Me.imgRookieTeam.Location = New System.Drawing.Point(481, 34)
        Me.imgRookieTeam.Name = "imgRookieTeam"
        Me.imgRookieTeam.Size = New System.Drawing.Size(125, 125)
        Me.imgRookieTeam.TabIndex = 156
        Me.imgRookieTeam.TabStop = False
        '
        'fraWarRoom
        '
        Me.fraWarRoom.BackColor = System.Drawing.Color.DarkGray
        Me.fraWarRoom.Controls.Add(Me.fraRoster)
        Me.fraWarRoom.Controls.Add(Me.fraSuggest)
        Me.fraWarRoom.Controls.Add(Me.imgIcon)
        Me.fraWarRoom.Controls.Add(Me.labPhone)
        Me.fraWarRoom.Controls.Add(Me.labMediaGuide)
        Me.fraWarRoom.Controls.Add(Me.labRookieGuide)
        Me.fraWarRoom.Controls.Add(Me.imgWarRoomLogo3)
        Me.fraWarRoom.Controls.Add(Me.imgWarRoomLogo2)
        Me.fraWarRoom.Controls.Add(Me.imgWarRoomLogo0)
        Me.fraWarRoom.Controls.Add(Me.imgWarRoomLogo1)
        Me.fraWarRoom.Controls.Add(Me.butSuggest)
        Me.fraWarRoom.Controls.Add(Me.butOfferTrade)
        Me.fraWarRoom.Controls.Add(Me.butSelectPlayer)
        Me.fraWarRoom.Controls.Add(Me.chkPosition1)
        Me.fraWarRoom.Controls.Add(Me.chkPosition5)
        Me.fraWarRoom.Controls.Add(Me.chkPosition4)
        Me.fraWarRoom.Controls.Add(Me.chkPosition3)
        Me.fraWarRoom.Controls.Add(Me.chkPosition2)
        Me.fraWarRoom.Controls.Add(Me.DraftGrid)
        Me.fraWarRoom.Location = New System.Drawing.Point(129, 20)
        Me.fraWarRoom.Name = "fraWarRoom"
        Me.fraWarRoom.Size = New System.Drawing.Size(843, 626)
        Me.fraWarRoom.TabIndex = 332
        Me.fraWarRoom.Visible = False
        '
        'fraSuggest
        '
        Me.fraSuggest.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraSuggest.BackgroundImage = CType(resources.GetObject("fraSuggest.BackgroundImage"), System.Drawing.Image)
        Me.fraSuggest.Controls.Add(Me.butCloseSuggest)
        Me.fraSuggest.Controls.Add(Me.labSuggested5)
        Me.fraSuggest.Controls.Add(Me.labSuggested4)
        Me.fraSuggest.Controls.Add(Me.labSuggested3)
        Me.fraSuggest.Controls.Add(Me.labSuggested2)
        Me.fraSuggest.Controls.Add(Me.labSuggested1)
        Me.fraSuggest.Location = New System.Drawing.Point(684, 37)
        Me.fraSuggest.Name = "fraSuggest"
        Me.fraSuggest.Size = New System.Drawing.Size(553, 339)
        Me.fraSuggest.TabIndex = 334
        Me.fraSuggest.Visible = False
        '
        'butCloseSuggest
        '
        Me.butCloseSuggest.FlatAppearance.BorderSize = 0
        Me.butCloseSuggest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCloseSuggest.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCloseSuggest.Location = New System.Drawing.Point(413, 293)
        Me.butCloseSuggest.Name = "butCloseSuggest"
        Me.butCloseSuggest.Size = New System.Drawing.Size(101, 21)
        Me.butCloseSuggest.TabIndex = 108
        Me.butCloseSuggest.Text = "Close"
        Me.butCloseSuggest.UseVisualStyleBackColor = True
        '
        'labSuggested5
        '
        Me.labSuggested5.AutoSize = True
        Me.labSuggested5.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labSuggested5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuggested5.ForeColor = System.Drawing.Color.White
        Me.labSuggested5.Location = New System.Drawing.Point(35, 209)
        Me.labSuggested5.Name = "labSuggested5"
        Me.labSuggested5.Size = New System.Drawing.Size(212, 16)
        Me.labSuggested5.TabIndex = 4
        Me.labSuggested5.Text = "PG - Suggested Player (College)"
        '
        'labSuggested4
        '
        Me.labSuggested4.AutoSize = True
        Me.labSuggested4.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labSuggested4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuggested4.ForeColor = System.Drawing.Color.White
        Me.labSuggested4.Location = New System.Drawing.Point(35, 183)
        Me.labSuggested4.Name = "labSuggested4"
        Me.labSuggested4.Size = New System.Drawing.Size(212, 16)
        Me.labSuggested4.TabIndex = 3
        Me.labSuggested4.Text = "PG - Suggested Player (College)"
        '
        'labSuggested3
        '
        Me.labSuggested3.AutoSize = True
        Me.labSuggested3.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labSuggested3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuggested3.ForeColor = System.Drawing.Color.White
        Me.labSuggested3.Location = New System.Drawing.Point(35, 157)
        Me.labSuggested3.Name = "labSuggested3"
        Me.labSuggested3.Size = New System.Drawing.Size(212, 16)
        Me.labSuggested3.TabIndex = 2
        Me.labSuggested3.Text = "PG - Suggested Player (College)"
        '
        'labSuggested2
        '
        Me.labSuggested2.AutoSize = True
        Me.labSuggested2.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labSuggested2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuggested2.ForeColor = System.Drawing.Color.White
        Me.labSuggested2.Location = New System.Drawing.Point(35, 131)
        Me.labSuggested2.Name = "labSuggested2"
        Me.labSuggested2.Size = New System.Drawing.Size(212, 16)
        Me.labSuggested2.TabIndex = 1
        Me.labSuggested2.Text = "PG - Suggested Player (College)"
        '
        'labSuggested1
        '
        Me.labSuggested1.AutoSize = True
        Me.labSuggested1.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labSuggested1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuggested1.ForeColor = System.Drawing.Color.White
        Me.labSuggested1.Location = New System.Drawing.Point(35, 103)
        Me.labSuggested1.Name = "labSuggested1"
        Me.labSuggested1.Size = New System.Drawing.Size(212, 16)
        Me.labSuggested1.TabIndex = 0
        Me.labSuggested1.Text = "PG - Suggested Player (College)"
        '
        'imgIcon
        '
        Me.imgIcon.BackColor = System.Drawing.Color.Transparent
        Me.imgIcon.BackgroundImage = CType(resources.GetObject("imgIcon.BackgroundImage"), System.Drawing.Image)
        Me.imgIcon.Location = New System.Drawing.Point(262, 533)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(30, 25)
        Me.imgIcon.TabIndex = 244
        Me.imgIcon.TabStop = False
        Me.imgIcon.Visible = False
        '
        'labPhone
        '
        Me.labPhone.BackColor = System.Drawing.Color.Transparent
        Me.labPhone.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPhone.ForeColor = System.Drawing.Color.White
        Me.labPhone.Location = New System.Drawing.Point(240, 543)
        Me.labPhone.Name = "labPhone"
        Me.labPhone.Size = New System.Drawing.Size(78, 51)
        Me.labPhone.TabIndex = 243
        Me.labPhone.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fraRoster
        '
        Me.fraRoster.BackColor = System.Drawing.Color.DimGray
        Me.fraRoster.BackgroundImage = CType(resources.GetObject("fraRoster.BackgroundImage"), System.Drawing.Image)
        Me.fraRoster.Controls.Add(Me.GeneralGrid)
        Me.fraRoster.Controls.Add(Me.butClose)
        Me.fraRoster.Controls.Add(Me.imgMGLogo0)
        Me.fraRoster.Controls.Add(Me.labMGTeam)
        Me.fraRoster.Controls.Add(Me.labMGCity)
        Me.fraRoster.Controls.Add(Me.imgMGLogo1)
        Me.fraRoster.Location = New System.Drawing.Point(30, 192)
        Me.fraRoster.Name = "fraRoster"
        Me.fraRoster.Size = New System.Drawing.Size(713, 517)
        Me.fraRoster.TabIndex = 333
        Me.fraRoster.Visible = False
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.White
        Me.butClose.Location = New System.Drawing.Point(667, 18)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(27, 27)
        Me.butClose.TabIndex = 399
        Me.butClose.UseVisualStyleBackColor = False
        '
        'imgMGLogo0
        '
        Me.imgMGLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgMGLogo0.Location = New System.Drawing.Point(37, 78)
        Me.imgMGLogo0.Name = "imgMGLogo0"
        Me.imgMGLogo0.Size = New System.Drawing.Size(85, 85)
        Me.imgMGLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMGLogo0.TabIndex = 163
        Me.imgMGLogo0.TabStop = False
        '
        'labMGTeam
        '
        Me.labMGTeam.AutoSize = True
        Me.labMGTeam.BackColor = System.Drawing.Color.Transparent
        Me.labMGTeam.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMGTeam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labMGTeam.Location = New System.Drawing.Point(291, 121)
        Me.labMGTeam.Name = "labMGTeam"
        Me.labMGTeam.Size = New System.Drawing.Size(167, 34)
        Me.labMGTeam.TabIndex = 162
        Me.labMGTeam.Text = "Teamname"
        '
        'labMGCity
        '
        Me.labMGCity.AutoSize = True
        Me.labMGCity.BackColor = System.Drawing.Color.Transparent
        Me.labMGCity.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMGCity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labMGCity.Location = New System.Drawing.Point(188, 81)
        Me.labMGCity.Name = "labMGCity"
        Me.labMGCity.Size = New System.Drawing.Size(146, 34)
        Me.labMGCity.TabIndex = 161
        Me.labMGCity.Text = "Cityname"
        '
        'imgMGLogo1
        '
        Me.imgMGLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgMGLogo1.Location = New System.Drawing.Point(594, 78)
        Me.imgMGLogo1.Name = "imgMGLogo1"
        Me.imgMGLogo1.Size = New System.Drawing.Size(85, 85)
        Me.imgMGLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMGLogo1.TabIndex = 156
        Me.imgMGLogo1.TabStop = False
        '
        'labMediaGuide
        '
        Me.labMediaGuide.BackColor = System.Drawing.Color.Transparent
        Me.labMediaGuide.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMediaGuide.ForeColor = System.Drawing.Color.White
        Me.labMediaGuide.Location = New System.Drawing.Point(371, 565)
        Me.labMediaGuide.Name = "labMediaGuide"
        Me.labMediaGuide.Size = New System.Drawing.Size(78, 51)
        Me.labMediaGuide.TabIndex = 242
        Me.labMediaGuide.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labRookieGuide
        '
        Me.labRookieGuide.BackColor = System.Drawing.Color.Transparent
        Me.labRookieGuide.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRookieGuide.ForeColor = System.Drawing.Color.White
        Me.labRookieGuide.Location = New System.Drawing.Point(446, 565)
        Me.labRookieGuide.Name = "labRookieGuide"
        Me.labRookieGuide.Size = New System.Drawing.Size(78, 51)
        Me.labRookieGuide.TabIndex = 241
        Me.labRookieGuide.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgWarRoomLogo3
        '
        Me.imgWarRoomLogo3.BackColor = System.Drawing.Color.Transparent
        Me.imgWarRoomLogo3.Location = New System.Drawing.Point(662, 483)
        Me.imgWarRoomLogo3.Name = "imgWarRoomLogo3"
        Me.imgWarRoomLogo3.Size = New System.Drawing.Size(20, 20)
        Me.imgWarRoomLogo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgWarRoomLogo3.TabIndex = 240
        Me.imgWarRoomLogo3.TabStop = False
        '
        'imgWarRoomLogo2
        '
        Me.imgWarRoomLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgWarRoomLogo2.Location = New System.Drawing.Point(104, 509)
        Me.imgWarRoomLogo2.Name = "imgWarRoomLogo2"
        Me.imgWarRoomLogo2.Size = New System.Drawing.Size(20, 20)
        Me.imgWarRoomLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgWarRoomLogo2.TabIndex = 239
        Me.imgWarRoomLogo2.TabStop = False
        '
        'imgWarRoomLogo0
        '
        Me.imgWarRoomLogo0.BackColor = System.Drawing.Color.Transparent
        Me.imgWarRoomLogo0.Location = New System.Drawing.Point(31, 74)
        Me.imgWarRoomLogo0.Name = "imgWarRoomLogo0"
        Me.imgWarRoomLogo0.Size = New System.Drawing.Size(35, 35)
        Me.imgWarRoomLogo0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgWarRoomLogo0.TabIndex = 238
        Me.imgWarRoomLogo0.TabStop = False
        '
        'imgWarRoomLogo1
        '
        Me.imgWarRoomLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgWarRoomLogo1.Location = New System.Drawing.Point(792, 74)
        Me.imgWarRoomLogo1.Name = "imgWarRoomLogo1"
        Me.imgWarRoomLogo1.Size = New System.Drawing.Size(35, 35)
        Me.imgWarRoomLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgWarRoomLogo1.TabIndex = 237
        Me.imgWarRoomLogo1.TabStop = False
        '
        'butSuggest
        '
        Me.butSuggest.Enabled = False
        Me.butSuggest.FlatAppearance.BorderSize = 0
        Me.butSuggest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSuggest.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSuggest.Location = New System.Drawing.Point(492, 389)
        Me.butSuggest.Name = "butSuggest"
        Me.butSuggest.Size = New System.Drawing.Size(101, 21)
        Me.butSuggest.TabIndex = 236
        Me.butSuggest.Text = "Scout Suggest"
        Me.butSuggest.UseVisualStyleBackColor = True
        '
        'butOfferTrade
        '
        Me.butOfferTrade.Enabled = False
        Me.butOfferTrade.FlatAppearance.BorderSize = 0
        Me.butOfferTrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butOfferTrade.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butOfferTrade.Location = New System.Drawing.Point(385, 389)
        Me.butOfferTrade.Name = "butOfferTrade"
        Me.butOfferTrade.Size = New System.Drawing.Size(101, 21)
        Me.butOfferTrade.TabIndex = 235
        Me.butOfferTrade.Text = "Offer Trade"
        Me.butOfferTrade.UseVisualStyleBackColor = True
        '
        'butSelectPlayer
        '
        Me.butSelectPlayer.Enabled = False
        Me.butSelectPlayer.FlatAppearance.BorderSize = 0
        Me.butSelectPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSelectPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSelectPlayer.Location = New System.Drawing.Point(278, 389)
        Me.butSelectPlayer.Name = "butSelectPlayer"
        Me.butSelectPlayer.Size = New System.Drawing.Size(101, 21)
        Me.butSelectPlayer.TabIndex = 234
        Me.butSelectPlayer.Text = "Select Player"
        Me.butSelectPlayer.UseVisualStyleBackColor = True
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(282, 52)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 228
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'chkPosition5
        '
        Me.chkPosition5.AutoSize = True
        Me.chkPosition5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Location = New System.Drawing.Point(425, 52)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition5.TabIndex = 232
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(393, 52)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 231
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(358, 52)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 230
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(321, 52)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 229
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'labExpertComment
        '
        Me.labExpertComment.BackColor = System.Drawing.Color.Transparent
        Me.labExpertComment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExpertComment.ForeColor = System.Drawing.Color.White
        Me.labExpertComment.Location = New System.Drawing.Point(160, 20)
        Me.labExpertComment.Name = "labExpertComment"
        Me.labExpertComment.Size = New System.Drawing.Size(199, 104)
        Me.labExpertComment.TabIndex = 336
        Me.labExpertComment.Text = "Label1"
        '
        'labExPlayerComment
        '
        Me.labExPlayerComment.BackColor = System.Drawing.Color.Transparent
        Me.labExPlayerComment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labExPlayerComment.ForeColor = System.Drawing.Color.White
        Me.labExPlayerComment.Location = New System.Drawing.Point(160, 20)
        Me.labExPlayerComment.Name = "labExPlayerComment"
        Me.labExPlayerComment.Size = New System.Drawing.Size(199, 104)
        Me.labExPlayerComment.TabIndex = 338
        Me.labExPlayerComment.Text = "Label1"
        '
        'imgLeagueLogo
        '
        Me.imgLeagueLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLeagueLogo.Location = New System.Drawing.Point(482, 309)
        Me.imgLeagueLogo.Name = "imgLeagueLogo"
        Me.imgLeagueLogo.Size = New System.Drawing.Size(38, 38)
        Me.imgLeagueLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLeagueLogo.TabIndex = 339
        Me.imgLeagueLogo.TabStop = False
        '
        'fraTrade
        '
        Me.fraTrade.BackColor = System.Drawing.Color.Gainsboro
        Me.fraTrade.BackgroundImage = CType(resources.GetObject("fraTrade.BackgroundImage"), System.Drawing.Image)
        Me.fraTrade.Controls.Add(Me.butCloseTradeBox)
        Me.fraTrade.Controls.Add(Me.imgTrade2)
        Me.fraTrade.Controls.Add(Me.labTrade2)
        Me.fraTrade.Controls.Add(Me.labTrade1)
        Me.fraTrade.Controls.Add(Me.imgTrade1)
        Me.fraTrade.Location = New System.Drawing.Point(859, 416)
        Me.fraTrade.Name = "fraTrade"
        Me.fraTrade.Size = New System.Drawing.Size(713, 517)
        Me.fraTrade.TabIndex = 340
        Me.fraTrade.Visible = False
        '
        'butCloseTradeBox
        '
        Me.butCloseTradeBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseTradeBox.BackgroundImage = CType(resources.GetObject("butCloseTradeBox.BackgroundImage"), System.Drawing.Image)
        Me.butCloseTradeBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butCloseTradeBox.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseTradeBox.FlatAppearance.BorderSize = 0
        Me.butCloseTradeBox.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCloseTradeBox.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCloseTradeBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCloseTradeBox.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseTradeBox.ForeColor = System.Drawing.Color.White
        Me.butCloseTradeBox.Location = New System.Drawing.Point(668, 18)
        Me.butCloseTradeBox.Name = "butCloseTradeBox"
        Me.butCloseTradeBox.Size = New System.Drawing.Size(27, 27)
        Me.butCloseTradeBox.TabIndex = 399
        Me.butCloseTradeBox.UseVisualStyleBackColor = False
        '
        'imgTrade2
        '
        Me.imgTrade2.BackColor = System.Drawing.Color.Transparent
        Me.imgTrade2.Location = New System.Drawing.Point(50, 344)
        Me.imgTrade2.Name = "imgTrade2"
        Me.imgTrade2.Size = New System.Drawing.Size(125, 125)
        Me.imgTrade2.TabIndex = 169
        Me.imgTrade2.TabStop = False
        '
        'labTrade2
        '
        Me.labTrade2.BackColor = System.Drawing.Color.Transparent
        Me.labTrade2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTrade2.ForeColor = System.Drawing.Color.Gray
        Me.labTrade2.Location = New System.Drawing.Point(211, 346)
        Me.labTrade2.Name = "labTrade2"
        Me.labTrade2.Size = New System.Drawing.Size(492, 122)
        Me.labTrade2.TabIndex = 164
        Me.labTrade2.Text = "College"
        '
        'labTrade1
        '
        Me.labTrade1.BackColor = System.Drawing.Color.Transparent
        Me.labTrade1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTrade1.ForeColor = System.Drawing.Color.Gray
        Me.labTrade1.Location = New System.Drawing.Point(203, 116)
        Me.labTrade1.Name = "labTrade1"
        Me.labTrade1.Size = New System.Drawing.Size(492, 122)
        Me.labTrade1.TabIndex = 163
        Me.labTrade1.Text = "Info"
        '
        'imgTrade1
        '
        Me.imgTrade1.BackColor = System.Drawing.Color.Transparent
        Me.imgTrade1.Location = New System.Drawing.Point(50, 110)
        Me.imgTrade1.Name = "imgTrade1"
        Me.imgTrade1.Size = New System.Drawing.Size(125, 125)
        Me.imgTrade1.TabIndex = 156
        Me.imgTrade1.TabStop = False
        '
        'TradeTimer
        '
        Me.TradeTimer.Interval = 1800
        '
        'fraTradeOffer
        '
        Me.fraTradeOffer.BackColor = System.Drawing.Color.Silver
        Me.fraTradeOffer.BackgroundImage = CType(resources.GetObject("fraTradeOffer.BackgroundImage"), System.Drawing.Image)
        Me.fraTradeOffer.Controls.Add(Me.butCloseTradeOffer)
        Me.fraTradeOffer.Controls.Add(Me.butViewOffer)
        Me.fraTradeOffer.Controls.Add(Me.TradeOfferGrid)
        Me.fraTradeOffer.Location = New System.Drawing.Point(813, 449)
        Me.fraTradeOffer.Name = "fraTradeOffer"
        Me.fraTradeOffer.Size = New System.Drawing.Size(713, 517)
        Me.fraTradeOffer.TabIndex = 341
        Me.fraTradeOffer.Visible = False
        '
        'butCloseTradeOffer
        '
        Me.butCloseTradeOffer.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseTradeOffer.BackgroundImage = CType(resources.GetObject("butCloseTradeOffer.BackgroundImage"), System.Drawing.Image)
        Me.butCloseTradeOffer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butCloseTradeOffer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butCloseTradeOffer.FlatAppearance.BorderSize = 0
        Me.butCloseTradeOffer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butCloseTradeOffer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butCloseTradeOffer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butCloseTradeOffer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseTradeOffer.ForeColor = System.Drawing.Color.White
        Me.butCloseTradeOffer.Location = New System.Drawing.Point(667, 19)
        Me.butCloseTradeOffer.Name = "butCloseTradeOffer"
        Me.butCloseTradeOffer.Size = New System.Drawing.Size(27, 27)
        Me.butCloseTradeOffer.TabIndex = 398
        Me.butCloseTradeOffer.UseVisualStyleBackColor = False
        '
        'butViewOffer
        '
        Me.butViewOffer.FlatAppearance.BorderSize = 0
        Me.butViewOffer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butViewOffer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butViewOffer.Location = New System.Drawing.Point(301, 374)
        Me.butViewOffer.Name = "butViewOffer"
        Me.butViewOffer.Size = New System.Drawing.Size(101, 21)
        Me.butViewOffer.TabIndex = 235
        Me.butViewOffer.Text = "View Offer"
        Me.butViewOffer.UseVisualStyleBackColor = True
        '
        'TradeOfferGrid
        '
        Me.TradeOfferGrid.AllowUserToAddRows = False
        Me.TradeOfferGrid.AllowUserToDeleteRows = False
        Me.TradeOfferGrid.AllowUserToResizeColumns = False
        Me.TradeOfferGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.TradeOfferGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TradeOfferGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TradeOfferGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.TradeOfferGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TradeOfferGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.TradeOfferGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TradeOfferGrid.ColumnHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TradeOfferGrid.DefaultCellStyle = DataGridViewCellStyle3
        Me.TradeOfferGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TradeOfferGrid.Location = New System.Drawing.Point(42, 121)
        Me.TradeOfferGrid.MultiSelect = False
        Me.TradeOfferGrid.Name = "TradeOfferGrid"
        Me.TradeOfferGrid.ReadOnly = True
        Me.TradeOfferGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TradeOfferGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.TradeOfferGrid.RowHeadersVisible = False
        Me.TradeOfferGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TradeOfferGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TradeOfferGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TradeOfferGrid.Size = New System.Drawing.Size(628, 191)
        Me.TradeOfferGrid.TabIndex = 234
        '
        'imgHostComment
        '
        Me.imgHostComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.imgHostComment.BackgroundImage = CType(resources.GetObject("imgHostComment.BackgroundImage"), System.Drawing.Image)
        Me.imgHostComment.Controls.Add(Me.labHostComment)
        Me.imgHostComment.Location = New System.Drawing.Point(304, 316)
        Me.imgHostComment.Name = "imgHostComment"
        Me.imgHostComment.Size = New System.Drawing.Size(390, 142)
        Me.imgHostComment.TabIndex = 342
        Me.imgHostComment.Visible = False
        '
        'imgExPlayerComment
        '
        Me.imgExPlayerComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.imgExPlayerComment.BackgroundImage = CType(resources.GetObject("imgExPlayerComment.BackgroundImage"), System.Drawing.Image)
        Me.imgExPlayerComment.Controls.Add(Me.labExPlayerComment)
        Me.imgExPlayerComment.Location = New System.Drawing.Point(304, 316)
        Me.imgExPlayerComment.Name = "imgExPlayerComment"
        Me.imgExPlayerComment.Size = New System.Drawing.Size(390, 142)
        Me.imgExPlayerComment.TabIndex = 343
        Me.imgExPlayerComment.Visible = False
        '
        'imgExpertComment
        '
        Me.imgExpertComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.imgExpertComment.BackgroundImage = CType(resources.GetObject("imgExpertComment.BackgroundImage"), System.Drawing.Image)
        Me.imgExpertComment.Controls.Add(Me.labExpertComment)
        Me.imgExpertComment.Location = New System.Drawing.Point(304, 316)
        Me.imgExpertComment.Name = "imgExpertComment"
        Me.imgExpertComment.Size = New System.Drawing.Size(390, 142)
        Me.imgExpertComment.TabIndex = 344
        Me.imgExpertComment.Visible = False
        '
        'DraftGrid
        '
        Me.DraftGrid.AllowUserToAddRows = False
        Me.DraftGrid.AllowUserToDeleteRows = False
        Me.DraftGrid.AllowUserToResizeColumns = False
        Me.DraftGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.DraftGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DraftGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.DraftGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DraftGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DraftGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DraftGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DraftGrid.DefaultCellStyle = DataGridViewCellStyle7
        Me.DraftGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DraftGrid.EnableHeadersVisualStyles = False
        Me.DraftGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DraftGrid.Location = New System.Drawing.Point(119, 81)
        Me.DraftGrid.MultiSelect = False
        Me.DraftGrid.Name = "DraftGrid"
        Me.DraftGrid.ReadOnly = True
        Me.DraftGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DraftGrid.RowHeadersVisible = False
        Me.DraftGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DraftGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DraftGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DraftGrid.Size = New System.Drawing.Size(628, 274)
        Me.DraftGrid.TabIndex = 335
        '
        'GeneralGrid
        '
        Me.GeneralGrid.AllowUserToAddRows = False
        Me.GeneralGrid.AllowUserToDeleteRows = False
        Me.GeneralGrid.AllowUserToResizeColumns = False
        Me.GeneralGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.GeneralGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.GeneralGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(27, Byte), Integer))
        Me.GeneralGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GeneralGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.GeneralGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GeneralGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GeneralGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GeneralGrid.DefaultCellStyle = DataGridViewCellStyle11
        Me.GeneralGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GeneralGrid.EnableHeadersVisualStyles = False
        Me.GeneralGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.GeneralGrid.Location = New System.Drawing.Point(37, 190)
        Me.GeneralGrid.MultiSelect = False
        Me.GeneralGrid.Name = "GeneralGrid"
        Me.GeneralGrid.ReadOnly = True
        Me.GeneralGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GeneralGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GeneralGrid.RowHeadersVisible = False
        Me.GeneralGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GeneralGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GeneralGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GeneralGrid.Size = New System.Drawing.Size(628, 274)
        Me.GeneralGrid.TabIndex = 400
        '
        'frmCollegeDraft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1014, 698)
        Me.Controls.Add(Me.picCurrentCover)
        Me.Controls.Add(Me.fraTradeOffer)
        Me.Controls.Add(Me.fraTrade)
        Me.Controls.Add(Me.fraWarRoom)
        Me.Controls.Add(Me.fraCard)
        Me.Controls.Add(Me.labShowComment)
        Me.Controls.Add(Me.labShowPlayer)
        Me.Controls.Add(Me.labShowPick)
        Me.Controls.Add(Me.labShowRound)
        Me.Controls.Add(Me.imgShowTeamLogo)
        Me.Controls.Add(Me.labPick0)
        Me.Controls.Add(Me.imgPickLogo0)
        Me.Controls.Add(Me.labPick31)
        Me.Controls.Add(Me.imgPickLogo31)
        Me.Controls.Add(Me.labPick30)
        Me.Controls.Add(Me.imgPickLogo30)
        Me.Controls.Add(Me.labPick29)
        Me.Controls.Add(Me.imgPickLogo29)
        Me.Controls.Add(Me.labPick28)
        Me.Controls.Add(Me.imgPickLogo28)
        Me.Controls.Add(Me.labPick27)
        Me.Controls.Add(Me.imgPickLogo27)
        Me.Controls.Add(Me.labPick26)
        Me.Controls.Add(Me.imgPickLogo26)
        Me.Controls.Add(Me.labPick25)
        Me.Controls.Add(Me.imgPickLogo25)
        Me.Controls.Add(Me.labPick24)
        Me.Controls.Add(Me.imgPickLogo24)
        Me.Controls.Add(Me.labPick23)
        Me.Controls.Add(Me.imgPickLogo23)
        Me.Controls.Add(Me.labPick22)
        Me.Controls.Add(Me.imgPickLogo22)
        Me.Controls.Add(Me.labPick21)
        Me.Controls.Add(Me.imgPickLogo21)
        Me.Controls.Add(Me.labPick20)
        Me.Controls.Add(Me.imgPickLogo20)
        Me.Controls.Add(Me.labPick19)
        Me.Controls.Add(Me.imgPickLogo19)
        Me.Controls.Add(Me.labPick18)
        Me.Controls.Add(Me.imgPickLogo18)
        Me.Controls.Add(Me.labPick17)
        Me.Controls.Add(Me.imgPickLogo17)
        Me.Controls.Add(Me.labPick16)
        Me.Controls.Add(Me.imgPickLogo16)
        Me.Controls.Add(Me.labPick15)
        Me.Controls.Add(Me.imgPickLogo15)
        Me.Controls.Add(Me.labPick14)
        Me.Controls.Add(Me.imgPickLogo14)
        Me.Controls.Add(Me.labPick13)
        Me.Controls.Add(Me.imgPickLogo13)
        Me.Controls.Add(Me.labPick12)
        Me.Controls.Add(Me.imgPickLogo12)
        Me.Controls.Add(Me.labPick11)
        Me.Controls.Add(Me.imgPickLogo11)
        Me.Controls.Add(Me.labPick10)
        Me.Controls.Add(Me.imgPickLogo10)
        Me.Controls.Add(Me.labPick9)
        Me.Controls.Add(Me.imgPickLogo9)
        Me.Controls.Add(Me.labPick8)
        Me.Controls.Add(Me.imgPickLogo8)
        Me.Controls.Add(Me.labPick7)
        Me.Controls.Add(Me.imgPickLogo7)
        Me.Controls.Add(Me.labPick6)
        Me.Controls.Add(Me.imgPickLogo6)
        Me.Controls.Add(Me.labPick5)
        Me.Controls.Add(Me.imgPickLogo5)
        Me.Controls.Add(Me.labPick4)
        Me.Controls.Add(Me.imgPickLogo4)
        Me.Controls.Add(Me.labPick3)
        Me.Controls.Add(Me.imgPickLogo3)
        Me.Controls.Add(Me.labPick2)
        Me.Controls.Add(Me.imgPickLogo2)
        Me.Controls.Add(Me.labPick1)
        Me.Controls.Add(Me.imgPickLogo1)
        Me.Controls.Add(Me.labShowTeam0)
        Me.Controls.Add(Me.labShowTeam1)
        Me.Controls.Add(Me.labShowTeam2)
        Me.Controls.Add(Me.labNext1)
        Me.Controls.Add(Me.labNext0)
        Me.Controls.Add(Me.labCurrentPick)
        Me.Controls.Add(Me.labCurrentRound)
        Me.Controls.Add(Me.labCurrentTeam)
        Me.Controls.Add(Me.chkPause)
        Me.Controls.Add(Me.imgCurrentLogo)
        Me.Controls.Add(Me.labClock)
        Me.Controls.Add(Me.butStage)
        Me.Controls.Add(Me.butWarRoom)
        Me.Controls.Add(Me.butDraftControl)
        Me.Controls.Add(Me.butCPUFinish)
        Me.Controls.Add(Me.butSkipPick)
        Me.Controls.Add(Me.butCPUPick)
        Me.Controls.Add(Me.txtLastColumn)
        Me.Controls.Add(Me.imgHostComment)
        Me.Controls.Add(Me.imgExPlayerComment)
        Me.Controls.Add(Me.imgExpertComment)
        Me.Controls.Add(Me.imgLeagueLogo)
        Me.Controls.Add(Me.imgCommishCover)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCollegeDraft"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCurrentLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCommishCover, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgShowTeamLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCurrentCover, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCard.ResumeLayout(False)
        Me.fraCard.PerformLayout()
        CType(Me.imgRookiePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRookieTeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraWarRoom.ResumeLayout(False)
        Me.fraWarRoom.PerformLayout()
        Me.fraSuggest.ResumeLayout(False)
        Me.fraSuggest.PerformLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRoster.ResumeLayout(False)
        Me.fraRoster.PerformLayout()
        CType(Me.imgMGLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgMGLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgWarRoomLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgWarRoomLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgWarRoomLogo0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgWarRoomLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLeagueLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTrade.ResumeLayout(False)
        CType(Me.imgTrade2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTrade1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraTradeOffer.ResumeLayout(False)
        CType(Me.TradeOfferGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TradeOfferGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.imgHostComment.ResumeLayout(False)
        Me.imgExPlayerComment.ResumeLayout(False)
        Me.imgExpertComment.ResumeLayout(False)
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
