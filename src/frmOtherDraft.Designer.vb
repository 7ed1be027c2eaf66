Partial Class frmOtherDraft
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1157 As New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle157 As New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle257 As New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle357 As New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOtherDraft))
        Me.txtLastColumn = New System.Windows.Forms.TextBox
        Me.txtPreSuggest = New System.Windows.Forms.TextBox
        Me.txtSelectedPlayer = New System.Windows.Forms.TextBox
        Me.txtIsDraftGoing = New System.Windows.Forms.TextBox
        Me.txtCPUFinish = New System.Windows.Forms.TextBox
        Me.butViewOrder = New System.Windows.Forms.Button
        Me.butDraftControl = New System.Windows.Forms.Button
        Me.butSelectPlayer = New System.Windows.Forms.Button
        Me.butSuggest = New System.Windows.Forms.Button
        Me.butCPUPick = New System.Windows.Forms.Button
        Me.butSkipPick = New System.Windows.Forms.Button
        Me.butCPUFinish = New System.Windows.Forms.Button
        Me.chkPosition1 = New System.Windows.Forms.CheckBox
        Me.chkPosition2 = New System.Windows.Forms.CheckBox
        Me.chkPosition3 = New System.Windows.Forms.CheckBox
        Me.chkPosition4 = New System.Windows.Forms.CheckBox
        Me.chkPosition5 = New System.Windows.Forms.CheckBox
        Me.labPlayer1 = New System.Windows.Forms.Label
        Me.labPlayer2 = New System.Windows.Forms.Label
        Me.labPlayer3 = New System.Windows.Forms.Label
        Me.labPlayer4 = New System.Windows.Forms.Label
        Me.labPlayer5 = New System.Windows.Forms.Label
        Me.labPlayer10 = New System.Windows.Forms.Label
        Me.labPlayer9 = New System.Windows.Forms.Label
        Me.labPlayer8 = New System.Windows.Forms.Label
        Me.labPlayer7 = New System.Windows.Forms.Label
        Me.labPlayer6 = New System.Windows.Forms.Label
        Me.labPlayer15 = New System.Windows.Forms.Label
        Me.labPlayer14 = New System.Windows.Forms.Label
        Me.labPlayer13 = New System.Windows.Forms.Label
        Me.labPlayer12 = New System.Windows.Forms.Label
        Me.labPlayer11 = New System.Windows.Forms.Label
        Me.imgCurrentLogo = New System.Windows.Forms.PictureBox
        Me.lblCurrentTeam = New System.Windows.Forms.Label
        Me.imgPickLogo1 = New System.Windows.Forms.PictureBox
        Me.labPick1 = New System.Windows.Forms.Label
        Me.labPickCollege1 = New System.Windows.Forms.Label
        Me.labPickCollege2 = New System.Windows.Forms.Label
        Me.labPick2 = New System.Windows.Forms.Label
        Me.imgPickLogo2 = New System.Windows.Forms.PictureBox
        Me.labPickCollege3 = New System.Windows.Forms.Label
        Me.labPick3 = New System.Windows.Forms.Label
        Me.imgPickLogo3 = New System.Windows.Forms.PictureBox
        Me.labPickCollege4 = New System.Windows.Forms.Label
        Me.labPick4 = New System.Windows.Forms.Label
        Me.imgPickLogo4 = New System.Windows.Forms.PictureBox
        Me.labPickCollege5 = New System.Windows.Forms.Label
        Me.labPick5 = New System.Windows.Forms.Label
        Me.imgPickLogo5 = New System.Windows.Forms.PictureBox
        Me.labPickCollege6 = New System.Windows.Forms.Label
        Me.labPick6 = New System.Windows.Forms.Label
        Me.imgPickLogo6 = New System.Windows.Forms.PictureBox
        Me.labPickCollege7 = New System.Windows.Forms.Label
        Me.labPick7 = New System.Windows.Forms.Label
        Me.imgPickLogo7 = New System.Windows.Forms.PictureBox
        Me.labPickCollege8 = New System.Windows.Forms.Label
        Me.labPick8 = New System.Windows.Forms.Label
        Me.imgPickLogo8 = New System.Windows.Forms.PictureBox
        Me.labPickCollege16 = New System.Windows.Forms.Label
        Me.labPick16 = New System.Windows.Forms.Label
        Me.imgPickLogo16 = New System.Windows.Forms.PictureBox
        Me.labPickCollege15 = New System.Windows.Forms.Label
        Me.labPick15 = New System.Windows.Forms.Label
        Me.imgPickLogo15 = New System.Windows.Forms.PictureBox
        Me.labPickCollege14 = New System.Windows.Forms.Label
        Me.labPick14 = New System.Windows.Forms.Label
        Me.imgPickLogo14 = New System.Windows.Forms.PictureBox
        Me.labPickCollege13 = New System.Windows.Forms.Label
        Me.labPick13 = New System.Windows.Forms.Label
        Me.imgPickLogo13 = New System.Windows.Forms.PictureBox
        Me.labPickCollege12 = New System.Windows.Forms.Label
        Me.labPick12 = New System.Windows.Forms.Label
        Me.imgPickLogo12 = New System.Windows.Forms.PictureBox
        Me.labPickCollege11 = New System.Windows.Forms.Label
        Me.labPick11 = New System.Windows.Forms.Label
        Me.imgPickLogo11 = New System.Windows.Forms.PictureBox
        Me.labPickCollege10 = New System.Windows.Forms.Label
        Me.labPick10 = New System.Windows.Forms.Label
        Me.imgPickLogo10 = New System.Windows.Forms.PictureBox
        Me.labPickCollege9 = New System.Windows.Forms.Label
        Me.labPick9 = New System.Windows.Forms.Label
        Me.imgPickLogo9 = New System.Windows.Forms.PictureBox
        Me.labPickCollege32 = New System.Windows.Forms.Label
        Me.labPick32 = New System.Windows.Forms.Label
        Me.imgPickLogo32 = New System.Windows.Forms.PictureBox
        Me.labPickCollege31 = New System.Windows.Forms.Label
        Me.labPick31 = New System.Windows.Forms.Label
        Me.imgPickLogo31 = New System.Windows.Forms.PictureBox
        Me.labPickCollege30 = New System.Windows.Forms.Label
        Me.labPick30 = New System.Windows.Forms.Label
        Me.imgPickLogo30 = New System.Windows.Forms.PictureBox
        Me.labPickCollege29 = New System.Windows.Forms.Label
        Me.labPick29 = New System.Windows.Forms.Label
        Me.imgPickLogo29 = New System.Windows.Forms.PictureBox
        Me.labPickCollege28 = New System.Windows.Forms.Label
        Me.labPick28 = New System.Windows.Forms.Label
        Me.imgPickLogo28 = New System.Windows.Forms.PictureBox
        Me.labPickCollege27 = New System.Windows.Forms.Label
        Me.labPick27 = New System.Windows.Forms.Label
        Me.imgPickLogo27 = New System.Windows.Forms.PictureBox
        Me.labPickCollege26 = New System.Windows.Forms.Label
        Me.labPick26 = New System.Windows.Forms.Label
        Me.imgPickLogo26 = New System.Windows.Forms.PictureBox
        Me.labPickCollege25 = New System.Windows.Forms.Label
        Me.labPick25 = New System.Windows.Forms.Label
        Me.imgPickLogo25 = New System.Windows.Forms.PictureBox
        Me.labPickCollege24 = New System.Windows.Forms.Label
        Me.labPick24 = New System.Windows.Forms.Label
        Me.imgPickLogo24 = New System.Windows.Forms.PictureBox
        Me.labPickCollege23 = New System.Windows.Forms.Label
        Me.labPick23 = New System.Windows.Forms.Label
        Me.imgPickLogo23 = New System.Windows.Forms.PictureBox
        Me.labPickCollege22 = New System.Windows.Forms.Label
        Me.labPick22 = New System.Windows.Forms.Label
        Me.imgPickLogo22 = New System.Windows.Forms.PictureBox
        Me.labPickCollege21 = New System.Windows.Forms.Label
        Me.labPick21 = New System.Windows.Forms.Label
        Me.imgPickLogo21 = New System.Windows.Forms.PictureBox
        Me.labPickCollege20 = New System.Windows.Forms.Label
        Me.labPick20 = New System.Windows.Forms.Label
        Me.imgPickLogo20 = New System.Windows.Forms.PictureBox
        Me.labPickCollege19 = New System.Windows.Forms.Label
        Me.labPick19 = New System.Windows.Forms.Label
        Me.imgPickLogo19 = New System.Windows.Forms.PictureBox
        Me.labPickCollege18 = New System.Windows.Forms.Label
        Me.labPick18 = New System.Windows.Forms.Label
        Me.imgPickLogo18 = New System.Windows.Forms.PictureBox
        Me.labPickCollege17 = New System.Windows.Forms.Label
        Me.labPick17 = New System.Windows.Forms.Label
        Me.imgPickLogo17 = New System.Windows.Forms.PictureBox
        Me.DraftGrid = New System.Windows.Forms.DataGridView
        Me.fraSuggest = New System.Windows.Forms.Panel
        Me.butCloseSuggest = New System.Windows.Forms.Button
        Me.labSuggested5 = New System.Windows.Forms.Label
        Me.labSuggested4 = New System.Windows.Forms.Label
        Me.labSuggested3 = New System.Windows.Forms.Label
        Me.labSuggested2 = New System.Windows.Forms.Label
        Me.labSuggested1 = New System.Windows.Forms.Label
        Me.fraDraftInfo = New System.Windows.Forms.Panel
        Me.labSwapInfo = New System.Windows.Forms.Label
        Me.labTeamOrder32 = New System.Windows.Forms.Label
        Me.labTeamOrder31 = New System.Windows.Forms.Label
        Me.labTeamOrder30 = New System.Windows.Forms.Label
        Me.labTeamOrder29 = New System.Windows.Forms.Label
        Me.labTeamOrder28 = New System.Windows.Forms.Label
        Me.labTeamOrder27 = New System.Windows.Forms.Label
        Me.labTeamOrder26 = New System.Windows.Forms.Label
        Me.labTeamOrder25 = New System.Windows.Forms.Label
        Me.labTeamOrder24 = New System.Windows.Forms.Label
        Me.labTeamOrder23 = New System.Windows.Forms.Label
        Me.labTeamOrder22 = New System.Windows.Forms.Label
        Me.labTeamOrder21 = New System.Windows.Forms.Label
        Me.labTeamOrder20 = New System.Windows.Forms.Label
        Me.labTeamOrder19 = New System.Windows.Forms.Label
        Me.labTeamOrder18 = New System.Windows.Forms.Label
        Me.labTeamOrder17 = New System.Windows.Forms.Label
        Me.labTeamOrder16 = New System.Windows.Forms.Label
        Me.labTeamOrder15 = New System.Windows.Forms.Label
        Me.labTeamOrder14 = New System.Windows.Forms.Label
        Me.labTeamOrder13 = New System.Windows.Forms.Label
        Me.labTeamOrder12 = New System.Windows.Forms.Label
        Me.labTeamOrder11 = New System.Windows.Forms.Label
        Me.labTeamOrder10 = New System.Windows.Forms.Label
        Me.labTeamOrder9 = New System.Windows.Forms.Label
        Me.labTeamOrder8 = New System.Windows.Forms.Label
        Me.labTeamOrder7 = New System.Windows.Forms.Label
        Me.labTeamOrder6 = New System.Windows.Forms.Label
        Me.labTeamOrder5 = New System.Windows.Forms.Label
        Me.labTeamOrder4 = New System.Windows.Forms.Label
        Me.labTeamOrder3 = New System.Windows.Forms.Label
        Me.labTeamOrder2 = New System.Windows.Forms.Label
        Me.chkSnaked = New System.Windows.Forms.CheckBox
        Me.chkRegular = New System.Windows.Forms.CheckBox
        Me.butEditDone = New System.Windows.Forms.Button
        Me.butEditOrder = New System.Windows.Forms.Button
        Me.butNewRandom = New System.Windows.Forms.Button
        Me.txtTeam2 = New System.Windows.Forms.TextBox
        Me.txtTeam1 = New System.Windows.Forms.TextBox
        Me.txtTeamsPicked = New System.Windows.Forms.TextBox
        Me.butCloseDraftOrder = New System.Windows.Forms.Button
        Me.labTeamOrder1 = New System.Windows.Forms.Label
        Me.labCurrPickLabel = New System.Windows.Forms.Label
        Me.DraftGridSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.imgCurrentLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPickLogo32, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSuggest.SuspendLayout()
        Me.fraDraftInfo.SuspendLayout()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtLastColumn
        '
        Me.txtLastColumn.Location = New System.Drawing.Point(12, 12)
        Me.txtLastColumn.Name = "txtLastColumn"
        Me.txtLastColumn.Size = New System.Drawing.Size(19, 20)
        Me.txtLastColumn.TabIndex = 0
        Me.txtLastColumn.Text = "0"
        Me.txtLastColumn.Visible = False
        '
        'txtPreSuggest
        '
        Me.txtPreSuggest.Location = New System.Drawing.Point(37, 12)
        Me.txtPreSuggest.Name = "txtPreSuggest"
        Me.txtPreSuggest.Size = New System.Drawing.Size(19, 20)
        Me.txtPreSuggest.TabIndex = 1
        Me.txtPreSuggest.Text = "0"
        Me.txtPreSuggest.Visible = False
        '
        'txtSelectedPlayer
        '
        Me.txtSelectedPlayer.Location = New System.Drawing.Point(62, 12)
        Me.txtSelectedPlayer.Name = "txtSelectedPlayer"
        Me.txtSelectedPlayer.Size = New System.Drawing.Size(19, 20)
        Me.txtSelectedPlayer.TabIndex = 2
        Me.txtSelectedPlayer.Text = "0"
        Me.txtSelectedPlayer.Visible = False
        '
        'txtIsDraftGoing
        '
        Me.txtIsDraftGoing.Location = New System.Drawing.Point(87, 12)
        Me.txtIsDraftGoing.Name = "txtIsDraftGoing"
        Me.txtIsDraftGoing.Size = New System.Drawing.Size(19, 20)
        Me.txtIsDraftGoing.TabIndex = 3
        Me.txtIsDraftGoing.Text = "No"
        Me.txtIsDraftGoing.Visible = False
        '
        'txtCPUFinish
        '
        Me.txtCPUFinish.Location = New System.Drawing.Point(112, 12)
        Me.txtCPUFinish.Name = "txtCPUFinish"
        Me.txtCPUFinish.Size = New System.Drawing.Size(19, 20)
        Me.txtCPUFinish.TabIndex = 4
        Me.txtCPUFinish.Text = "No"
        Me.txtCPUFinish.Visible = False
        '
        'butViewOrder
        '
        Me.butViewOrder.Enabled = False
        Me.butViewOrder.FlatAppearance.BorderSize = 0
        Me.butViewOrder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butViewOrder.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butViewOrder.Location = New System.Drawing.Point(298, 668)
        Me.butViewOrder.Name = "butViewOrder"
        Me.butViewOrder.Size = New System.Drawing.Size(101, 21)
        Me.butViewOrder.TabIndex = 102
        Me.butViewOrder.Text = "Draft Order"
        Me.butViewOrder.UseVisualStyleBackColor = True
        '
        'butDraftControl
        '
        Me.butDraftControl.FlatAppearance.BorderSize = 0
        Me.butDraftControl.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDraftControl.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDraftControl.Location = New System.Drawing.Point(400, 668)
        Me.butDraftControl.Name = "butDraftControl"
        Me.butDraftControl.Size = New System.Drawing.Size(101, 21)
        Me.butDraftControl.TabIndex = 103
        Me.butDraftControl.Text = "Start Draft"
        Me.butDraftControl.UseVisualStyleBackColor = True
        '
        'butSelectPlayer
        '
        Me.butSelectPlayer.Enabled = False
        Me.butSelectPlayer.FlatAppearance.BorderSize = 0
        Me.butSelectPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSelectPlayer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSelectPlayer.Location = New System.Drawing.Point(502, 668)
        Me.butSelectPlayer.Name = "butSelectPlayer"
        Me.butSelectPlayer.Size = New System.Drawing.Size(101, 21)
        Me.butSelectPlayer.TabIndex = 104
        Me.butSelectPlayer.Text = "Select Player"
        Me.butSelectPlayer.UseVisualStyleBackColor = True
        '
        'butSuggest
        '
        Me.butSuggest.Enabled = False
        Me.butSuggest.FlatAppearance.BorderSize = 0
        Me.butSuggest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSuggest.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSuggest.Location = New System.Drawing.Point(604, 668)
        Me.butSuggest.Name = "butSuggest"
        Me.butSuggest.Size = New System.Drawing.Size(101, 21)
        Me.butSuggest.TabIndex = 105
        Me.butSuggest.Text = "AI Suggest"
        Me.butSuggest.UseVisualStyleBackColor = True
        '
        'butCPUPick
        '
        Me.butCPUPick.Enabled = False
        Me.butCPUPick.FlatAppearance.BorderSize = 0
        Me.butCPUPick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCPUPick.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCPUPick.Location = New System.Drawing.Point(706, 668)
        Me.butCPUPick.Name = "butCPUPick"
        Me.butCPUPick.Size = New System.Drawing.Size(101, 21)
        Me.butCPUPick.TabIndex = 106
        Me.butCPUPick.Text = "AI Pick"
        Me.butCPUPick.UseVisualStyleBackColor = True
        '
        'butSkipPick
        '
        Me.butSkipPick.Enabled = False
        Me.butSkipPick.FlatAppearance.BorderSize = 0
        Me.butSkipPick.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSkipPick.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSkipPick.Location = New System.Drawing.Point(808, 668)
        Me.butSkipPick.Name = "butSkipPick"
        Me.butSkipPick.Size = New System.Drawing.Size(101, 21)
        Me.butSkipPick.TabIndex = 107
        Me.butSkipPick.Text = "Skip To Human"
        Me.butSkipPick.UseVisualStyleBackColor = True
        '
        'butCPUFinish
        '
        Me.butCPUFinish.Enabled = False
        Me.butCPUFinish.FlatAppearance.BorderSize = 0
        Me.butCPUFinish.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCPUFinish.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCPUFinish.Location = New System.Drawing.Point(911, 668)
        Me.butCPUFinish.Name = "butCPUFinish"
        Me.butCPUFinish.Size = New System.Drawing.Size(101, 21)
        Me.butCPUFinish.TabIndex = 108
        Me.butCPUFinish.Text = "AI Finish Draft"
        Me.butCPUFinish.UseVisualStyleBackColor = True
        '
        'chkPosition1
        '
        Me.chkPosition1.AutoSize = True
        Me.chkPosition1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition1.Checked = True
        Me.chkPosition1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition1.Location = New System.Drawing.Point(615, 376)
        Me.chkPosition1.Name = "chkPosition1"
        Me.chkPosition1.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition1.TabIndex = 109
        Me.chkPosition1.UseVisualStyleBackColor = False
        '
        'chkPosition2
        '
        Me.chkPosition2.AutoSize = True
        Me.chkPosition2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition2.Checked = True
        Me.chkPosition2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition2.Location = New System.Drawing.Point(653, 376)
        Me.chkPosition2.Name = "chkPosition2"
        Me.chkPosition2.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition2.TabIndex = 110
        Me.chkPosition2.UseVisualStyleBackColor = False
        '
        'chkPosition3
        '
        Me.chkPosition3.AutoSize = True
        Me.chkPosition3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition3.Checked = True
        Me.chkPosition3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition3.Location = New System.Drawing.Point(690, 376)
        Me.chkPosition3.Name = "chkPosition3"
        Me.chkPosition3.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition3.TabIndex = 111
        Me.chkPosition3.UseVisualStyleBackColor = False
        '
        'chkPosition4
        '
        Me.chkPosition4.AutoSize = True
        Me.chkPosition4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition4.Checked = True
        Me.chkPosition4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition4.Location = New System.Drawing.Point(726, 376)
        Me.chkPosition4.Name = "chkPosition4"
        Me.chkPosition4.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition4.TabIndex = 112
        Me.chkPosition4.UseVisualStyleBackColor = False
        '
        'chkPosition5
        '
        Me.chkPosition5.AutoSize = True
        Me.chkPosition5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkPosition5.Checked = True
        Me.chkPosition5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPosition5.Location = New System.Drawing.Point(757, 376)
        Me.chkPosition5.Name = "chkPosition5"
        Me.chkPosition5.Size = New System.Drawing.Size(15, 14)
        Me.chkPosition5.TabIndex = 113
        Me.chkPosition5.UseVisualStyleBackColor = False
        '
        'labPlayer1
        '
        Me.labPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer1.ForeColor = System.Drawing.Color.White
        Me.labPlayer1.Location = New System.Drawing.Point(831, 338)
        Me.labPlayer1.Name = "labPlayer1"
        Me.labPlayer1.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer1.TabIndex = 114
        Me.labPlayer1.Text = "1."
        '
        'labPlayer2
        '
        Me.labPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer2.ForeColor = System.Drawing.Color.White
        Me.labPlayer2.Location = New System.Drawing.Point(831, 355)
        Me.labPlayer2.Name = "labPlayer2"
        Me.labPlayer2.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer2.TabIndex = 115
        Me.labPlayer2.Text = "2."
        '
        'labPlayer3
        '
        Me.labPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer3.ForeColor = System.Drawing.Color.White
        Me.labPlayer3.Location = New System.Drawing.Point(831, 371)
        Me.labPlayer3.Name = "labPlayer3"
        Me.labPlayer3.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer3.TabIndex = 116
        Me.labPlayer3.Text = "3."
        '
        'labPlayer4
        '
        Me.labPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer4.ForeColor = System.Drawing.Color.White
        Me.labPlayer4.Location = New System.Drawing.Point(831, 388)
        Me.labPlayer4.Name = "labPlayer4"
        Me.labPlayer4.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer4.TabIndex = 117
        Me.labPlayer4.Text = "4."
        '
        'labPlayer5
        '
        Me.labPlayer5.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer5.ForeColor = System.Drawing.Color.White
        Me.labPlayer5.Location = New System.Drawing.Point(831, 405)
        Me.labPlayer5.Name = "labPlayer5"
        Me.labPlayer5.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer5.TabIndex = 118
        Me.labPlayer5.Text = "5."
        '
        'labPlayer10
        '
        Me.labPlayer10.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer10.ForeColor = System.Drawing.Color.White
        Me.labPlayer10.Location = New System.Drawing.Point(831, 488)
        Me.labPlayer10.Name = "labPlayer10"
        Me.labPlayer10.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer10.TabIndex = 123
        Me.labPlayer10.Text = "10."
        '
        'labPlayer9
        '
        Me.labPlayer9.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer9.ForeColor = System.Drawing.Color.White
        Me.labPlayer9.Location = New System.Drawing.Point(831, 471)
        Me.labPlayer9.Name = "labPlayer9"
        Me.labPlayer9.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer9.TabIndex = 122
        Me.labPlayer9.Text = "9."
        '
        'labPlayer8
        '
        Me.labPlayer8.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer8.ForeColor = System.Drawing.Color.White
        Me.labPlayer8.Location = New System.Drawing.Point(831, 455)
        Me.labPlayer8.Name = "labPlayer8"
        Me.labPlayer8.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer8.TabIndex = 121
        Me.labPlayer8.Text = "8."
        '
        'labPlayer7
        '
        Me.labPlayer7.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer7.ForeColor = System.Drawing.Color.White
        Me.labPlayer7.Location = New System.Drawing.Point(831, 438)
        Me.labPlayer7.Name = "labPlayer7"
        Me.labPlayer7.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer7.TabIndex = 120
        Me.labPlayer7.Text = "7."
        '
        'labPlayer6
        '
        Me.labPlayer6.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer6.ForeColor = System.Drawing.Color.White
        Me.labPlayer6.Location = New System.Drawing.Point(831, 421)
        Me.labPlayer6.Name = "labPlayer6"
        Me.labPlayer6.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer6.TabIndex = 119
        Me.labPlayer6.Text = "6."
        '
        'labPlayer15
        '
        Me.labPlayer15.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer15.ForeColor = System.Drawing.Color.White
        Me.labPlayer15.Location = New System.Drawing.Point(831, 571)
        Me.labPlayer15.Name = "labPlayer15"
        Me.labPlayer15.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer15.TabIndex = 128
        Me.labPlayer15.Text = "15."
        '
        'labPlayer14
        '
        Me.labPlayer14.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer14.ForeColor = System.Drawing.Color.White
        Me.labPlayer14.Location = New System.Drawing.Point(831, 555)
        Me.labPlayer14.Name = "labPlayer14"
        Me.labPlayer14.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer14.TabIndex = 127
        Me.labPlayer14.Text = "14."
        '
        'labPlayer13
        '
        Me.labPlayer13.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer13.ForeColor = System.Drawing.Color.White
        Me.labPlayer13.Location = New System.Drawing.Point(831, 538)
        Me.labPlayer13.Name = "labPlayer13"
        Me.labPlayer13.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer13.TabIndex = 126
        Me.labPlayer13.Text = "13."
        '
        'labPlayer12
        '
        Me.labPlayer12.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer12.ForeColor = System.Drawing.Color.White
        Me.labPlayer12.Location = New System.Drawing.Point(831, 521)
        Me.labPlayer12.Name = "labPlayer12"
        Me.labPlayer12.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer12.TabIndex = 125
        Me.labPlayer12.Text = "12."
        '
        'labPlayer11
        '
        Me.labPlayer11.BackColor = System.Drawing.Color.Transparent
        Me.labPlayer11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayer11.ForeColor = System.Drawing.Color.White
        Me.labPlayer11.Location = New System.Drawing.Point(831, 505)
        Me.labPlayer11.Name = "labPlayer11"
        Me.labPlayer11.Size = New System.Drawing.Size(153, 13)
        Me.labPlayer11.TabIndex = 124
        Me.labPlayer11.Text = "11."
        '
        'imgCurrentLogo
        '
        Me.imgCurrentLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgCurrentLogo.Location = New System.Drawing.Point(846, 161)
        Me.imgCurrentLogo.Name = "imgCurrentLogo"
        Me.imgCurrentLogo.Size = New System.Drawing.Size(125, 125)
        Me.imgCurrentLogo.TabIndex = 129
        Me.imgCurrentLogo.TabStop = False
        '
        'lblCurrentTeam
        '
        Me.lblCurrentTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentTeam.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTeam.ForeColor = System.Drawing.Color.White
        Me.lblCurrentTeam.Location = New System.Drawing.Point(828, 136)
        Me.lblCurrentTeam.Name = "lblCurrentTeam"
        Me.lblCurrentTeam.Size = New System.Drawing.Size(160, 15)
        Me.lblCurrentTeam.TabIndex = 130
        Me.lblCurrentTeam.Text = "Team Name"
        '
        'imgPickLogo1
        '
        Me.imgPickLogo1.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo1.Location = New System.Drawing.Point(23, 60)
        Me.imgPickLogo1.Name = "imgPickLogo1"
        Me.imgPickLogo1.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo1.TabIndex = 131
        Me.imgPickLogo1.TabStop = False
        Me.imgPickLogo1.Visible = False
        '
        'labPick1
        '
        Me.labPick1.BackColor = System.Drawing.Color.Transparent
        Me.labPick1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick1.ForeColor = System.Drawing.Color.White
        Me.labPick1.Location = New System.Drawing.Point(58, 60)
        Me.labPick1.Name = "labPick1"
        Me.labPick1.Size = New System.Drawing.Size(140, 13)
        Me.labPick1.TabIndex = 132
        Me.labPick1.Text = "Player Name"
        Me.labPick1.Visible = False
        '
        'labPickCollege1
        '
        Me.labPickCollege1.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege1.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege1.Location = New System.Drawing.Point(58, 76)
        Me.labPickCollege1.Name = "labPickCollege1"
        Me.labPickCollege1.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege1.TabIndex = 133
        Me.labPickCollege1.Text = "College"
        Me.labPickCollege1.Visible = False
        '
        'labPickCollege2
        '
        Me.labPickCollege2.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege2.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege2.Location = New System.Drawing.Point(58, 111)
        Me.labPickCollege2.Name = "labPickCollege2"
        Me.labPickCollege2.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege2.TabIndex = 136
        Me.labPickCollege2.Text = "College"
        Me.labPickCollege2.Visible = False
        '
        'labPick2
        '
        Me.labPick2.BackColor = System.Drawing.Color.Transparent
        Me.labPick2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick2.ForeColor = System.Drawing.Color.White
        Me.labPick2.Location = New System.Drawing.Point(58, 95)
        Me.labPick2.Name = "labPick2"
        Me.labPick2.Size = New System.Drawing.Size(140, 13)
        Me.labPick2.TabIndex = 135
        Me.labPick2.Text = "Player Name"
        Me.labPick2.Visible = False
        '
        'imgPickLogo2
        '
        Me.imgPickLogo2.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo2.Location = New System.Drawing.Point(23, 95)
        Me.imgPickLogo2.Name = "imgPickLogo2"
        Me.imgPickLogo2.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo2.TabIndex = 134
        Me.imgPickLogo2.TabStop = False
        Me.imgPickLogo2.Visible = False
        '
        'labPickCollege3
        '
        Me.labPickCollege3.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege3.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege3.Location = New System.Drawing.Point(58, 145)
        Me.labPickCollege3.Name = "labPickCollege3"
        Me.labPickCollege3.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege3.TabIndex = 139
        Me.labPickCollege3.Text = "College"
        Me.labPickCollege3.Visible = False
        '
        'labPick3
        '
        Me.labPick3.BackColor = System.Drawing.Color.Transparent
        Me.labPick3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick3.ForeColor = System.Drawing.Color.White
        Me.labPick3.Location = New System.Drawing.Point(58, 129)
        Me.labPick3.Name = "labPick3"
        Me.labPick3.Size = New System.Drawing.Size(140, 13)
        Me.labPick3.TabIndex = 138
        Me.labPick3.Text = "Player Name"
        Me.labPick3.Visible = False
        '
        'imgPickLogo3
        '
        Me.imgPickLogo3.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo3.Location = New System.Drawing.Point(23, 129)
        Me.imgPickLogo3.Name = "imgPickLogo3"
        Me.imgPickLogo3.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo3.TabIndex = 137
        Me.imgPickLogo3.TabStop = False
        Me.imgPickLogo3.Visible = False
        '
        'labPickCollege4
        '
        Me.labPickCollege4.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege4.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege4.Location = New System.Drawing.Point(58, 180)
        Me.labPickCollege4.Name = "labPickCollege4"
        Me.labPickCollege4.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege4.TabIndex = 142
        Me.labPickCollege4.Text = "College"
        Me.labPickCollege4.Visible = False
        '
        'labPick4
        '
        Me.labPick4.BackColor = System.Drawing.Color.Transparent
        Me.labPick4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick4.ForeColor = System.Drawing.Color.White
        Me.labPick4.Location = New System.Drawing.Point(58, 164)
        Me.labPick4.Name = "labPick4"
        Me.labPick4.Size = New System.Drawing.Size(140, 13)
        Me.labPick4.TabIndex = 141
        Me.labPick4.Text = "Player Name"
        Me.labPick4.Visible = False
        '
        'imgPickLogo4
        '
        Me.imgPickLogo4.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo4.Location = New System.Drawing.Point(23, 164)
        Me.imgPickLogo4.Name = "imgPickLogo4"
        Me.imgPickLogo4.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo4.TabIndex = 140
        Me.imgPickLogo4.TabStop = False
        Me.imgPickLogo4.Visible = False
        '
        'labPickCollege5
        '
        Me.labPickCollege5.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege5.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege5.Location = New System.Drawing.Point(58, 214)
        Me.labPickCollege5.Name = "labPickCollege5"
        Me.labPickCollege5.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege5.TabIndex = 145
        Me.labPickCollege5.Text = "College"
        Me.labPickCollege5.Visible = False
        '
        'labPick5
        '
        Me.labPick5.BackColor = System.Drawing.Color.Transparent
        Me.labPick5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick5.ForeColor = System.Drawing.Color.White
        Me.labPick5.Location = New System.Drawing.Point(58, 198)
        Me.labPick5.Name = "labPick5"
        Me.labPick5.Size = New System.Drawing.Size(140, 13)
        Me.labPick5.TabIndex = 144
        Me.labPick5.Text = "Player Name"
        Me.labPick5.Visible = False
        '
        'imgPickLogo5
        '
        Me.imgPickLogo5.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo5.Location = New System.Drawing.Point(23, 198)
        Me.imgPickLogo5.Name = "imgPickLogo5"
        Me.imgPickLogo5.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo5.TabIndex = 143
        Me.imgPickLogo5.TabStop = False
        Me.imgPickLogo5.Visible = False
        '
        'labPickCollege6
        '
        Me.labPickCollege6.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege6.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege6.Location = New System.Drawing.Point(58, 249)
        Me.labPickCollege6.Name = "labPickCollege6"
        Me.labPickCollege6.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege6.TabIndex = 148
        Me.labPickCollege6.Text = "College"
        Me.labPickCollege6.Visible = False
        '
        'labPick6
        '
        Me.labPick6.BackColor = System.Drawing.Color.Transparent
        Me.labPick6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick6.ForeColor = System.Drawing.Color.White
        Me.labPick6.Location = New System.Drawing.Point(58, 233)
        Me.labPick6.Name = "labPick6"
        Me.labPick6.Size = New System.Drawing.Size(140, 13)
        Me.labPick6.TabIndex = 147
        Me.labPick6.Text = "Player Name"
        Me.labPick6.Visible = False
        '
        'imgPickLogo6
        '
        Me.imgPickLogo6.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo6.Location = New System.Drawing.Point(23, 233)
        Me.imgPickLogo6.Name = "imgPickLogo6"
        Me.imgPickLogo6.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo6.TabIndex = 146
        Me.imgPickLogo6.TabStop = False
        Me.imgPickLogo6.Visible = False
        '
        'labPickCollege7
        '
        Me.labPickCollege7.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege7.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege7.Location = New System.Drawing.Point(58, 283)
        Me.labPickCollege7.Name = "labPickCollege7"
        Me.labPickCollege7.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege7.TabIndex = 151
        Me.labPickCollege7.Text = "College"
        Me.labPickCollege7.Visible = False
        '
        'labPick7
        '
        Me.labPick7.BackColor = System.Drawing.Color.Transparent
        Me.labPick7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick7.ForeColor = System.Drawing.Color.White
        Me.labPick7.Location = New System.Drawing.Point(58, 267)
        Me.labPick7.Name = "labPick7"
        Me.labPick7.Size = New System.Drawing.Size(140, 13)
        Me.labPick7.TabIndex = 150
        Me.labPick7.Text = "Player Name"
        Me.labPick7.Visible = False
        '
        'imgPickLogo7
        '
        Me.imgPickLogo7.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo7.Location = New System.Drawing.Point(23, 267)
        Me.imgPickLogo7.Name = "imgPickLogo7"
        Me.imgPickLogo7.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo7.TabIndex = 149
        Me.imgPickLogo7.TabStop = False
        Me.imgPickLogo7.Visible = False
        '
        'labPickCollege8
        '
        Me.labPickCollege8.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege8.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege8.Location = New System.Drawing.Point(58, 318)
        Me.labPickCollege8.Name = "labPickCollege8"
        Me.labPickCollege8.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege8.TabIndex = 154
        Me.labPickCollege8.Text = "College"
        Me.labPickCollege8.Visible = False
        '
        'labPick8
        '
        Me.labPick8.BackColor = System.Drawing.Color.Transparent
        Me.labPick8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick8.ForeColor = System.Drawing.Color.White
        Me.labPick8.Location = New System.Drawing.Point(58, 302)
        Me.labPick8.Name = "labPick8"
        Me.labPick8.Size = New System.Drawing.Size(140, 13)
        Me.labPick8.TabIndex = 153
        Me.labPick8.Text = "Player Name"
        Me.labPick8.Visible = False
        '
        'imgPickLogo8
        '
        Me.imgPickLogo8.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo8.Location = New System.Drawing.Point(23, 302)
        Me.imgPickLogo8.Name = "imgPickLogo8"
        Me.imgPickLogo8.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo8.TabIndex = 152
        Me.imgPickLogo8.TabStop = False
        Me.imgPickLogo8.Visible = False
        '
        'labPickCollege16
        '
        Me.labPickCollege16.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege16.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege16.Location = New System.Drawing.Point(253, 318)
        Me.labPickCollege16.Name = "labPickCollege16"
        Me.labPickCollege16.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege16.TabIndex = 178
        Me.labPickCollege16.Text = "College"
        Me.labPickCollege16.Visible = False
        '
        'labPick16
        '
        Me.labPick16.BackColor = System.Drawing.Color.Transparent
        Me.labPick16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick16.ForeColor = System.Drawing.Color.White
        Me.labPick16.Location = New System.Drawing.Point(253, 302)
        Me.labPick16.Name = "labPick16"
        Me.labPick16.Size = New System.Drawing.Size(140, 13)
        Me.labPick16.TabIndex = 177
        Me.labPick16.Text = "Player Name"
        Me.labPick16.Visible = False
        '
        'imgPickLogo16
        '
        Me.imgPickLogo16.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo16.Location = New System.Drawing.Point(218, 302)
        Me.imgPickLogo16.Name = "imgPickLogo16"
        Me.imgPickLogo16.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo16.TabIndex = 176
        Me.imgPickLogo16.TabStop = False
        Me.imgPickLogo16.Visible = False
        '
        'labPickCollege15
        '
        Me.labPickCollege15.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege15.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege15.Location = New System.Drawing.Point(253, 283)
        Me.labPickCollege15.Name = "labPickCollege15"
        Me.labPickCollege15.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege15.TabIndex = 175
        Me.labPickCollege15.Text = "College"
        Me.labPickCollege15.Visible = False
        '
        'labPick15
        '
        Me.labPick15.BackColor = System.Drawing.Color.Transparent
        Me.labPick15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick15.ForeColor = System.Drawing.Color.White
        Me.labPick15.Location = New System.Drawing.Point(253, 267)
        Me.labPick15.Name = "labPick15"
        Me.labPick15.Size = New System.Drawing.Size(140, 13)
        Me.labPick15.TabIndex = 174
        Me.labPick15.Text = "Player Name"
        Me.labPick15.Visible = False
        '
        'imgPickLogo15
        '
        Me.imgPickLogo15.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo15.Location = New System.Drawing.Point(218, 267)
        Me.imgPickLogo15.Name = "imgPickLogo15"
        Me.imgPickLogo15.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo15.TabIndex = 173
        Me.imgPickLogo15.TabStop = False
        Me.imgPickLogo15.Visible = False
        '
        'labPickCollege14
        '
        Me.labPickCollege14.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege14.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege14.Location = New System.Drawing.Point(253, 249)
        Me.labPickCollege14.Name = "labPickCollege14"
        Me.labPickCollege14.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege14.TabIndex = 172
        Me.labPickCollege14.Text = "College"
        Me.labPickCollege14.Visible = False
        '
        'labPick14
        '
        Me.labPick14.BackColor = System.Drawing.Color.Transparent
        Me.labPick14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick14.ForeColor = System.Drawing.Color.White
        Me.labPick14.Location = New System.Drawing.Point(253, 233)
        Me.labPick14.Name = "labPick14"
        Me.labPick14.Size = New System.Drawing.Size(140, 13)
        Me.labPick14.TabIndex = 171
        Me.labPick14.Text = "Player Name"
        Me.labPick14.Visible = False
        '
        'imgPickLogo14
        '
        Me.imgPickLogo14.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo14.Location = New System.Drawing.Point(218, 233)
        Me.imgPickLogo14.Name = "imgPickLogo14"
        Me.imgPickLogo14.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo14.TabIndex = 170
        Me.imgPickLogo14.TabStop = False
        Me.imgPickLogo14.Visible = False
        '
        'labPickCollege13
        '
        Me.labPickCollege13.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege13.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege13.Location = New System.Drawing.Point(253, 214)
        Me.labPickCollege13.Name = "labPickCollege13"
        Me.labPickCollege13.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege13.TabIndex = 169
        Me.labPickCollege13.Text = "College"
        Me.labPickCollege13.Visible = False
        '
        'labPick13
        '
        Me.labPick13.BackColor = System.Drawing.Color.Transparent
        Me.labPick13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick13.ForeColor = System.Drawing.Color.White
        Me.labPick13.Location = New System.Drawing.Point(253, 198)
        Me.labPick13.Name = "labPick13"
        Me.labPick13.Size = New System.Drawing.Size(140, 13)
        Me.labPick13.TabIndex = 168
        Me.labPick13.Text = "Player Name"
        Me.labPick13.Visible = False
        '
        'imgPickLogo13
        '
        Me.imgPickLogo13.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo13.Location = New System.Drawing.Point(218, 198)
        Me.imgPickLogo13.Name = "imgPickLogo13"
        Me.imgPickLogo13.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo13.TabIndex = 167
        Me.imgPickLogo13.TabStop = False
        Me.imgPickLogo13.Visible = False
        '
        'labPickCollege12
        '
        Me.labPickCollege12.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege12.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege12.Location = New System.Drawing.Point(253, 180)
        Me.labPickCollege12.Name = "labPickCollege12"
        Me.labPickCollege12.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege12.TabIndex = 166
        Me.labPickCollege12.Text = "College"
        Me.labPickCollege12.Visible = False
        '
        'labPick12
        '
        Me.labPick12.BackColor = System.Drawing.Color.Transparent
        Me.labPick12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick12.ForeColor = System.Drawing.Color.White
        Me.labPick12.Location = New System.Drawing.Point(253, 164)
        Me.labPick12.Name = "labPick12"
        Me.labPick12.Size = New System.Drawing.Size(140, 13)
        Me.labPick12.TabIndex = 165
        Me.labPick12.Text = "Player Name"
        Me.labPick12.Visible = False
        '
        'imgPickLogo12
        '
        Me.imgPickLogo12.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo12.Location = New System.Drawing.Point(218, 164)
        Me.imgPickLogo12.Name = "imgPickLogo12"
        Me.imgPickLogo12.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo12.TabIndex = 164
        Me.imgPickLogo12.TabStop = False
        Me.imgPickLogo12.Visible = False
        '
        'labPickCollege11
        '
        Me.labPickCollege11.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege11.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege11.Location = New System.Drawing.Point(253, 145)
        Me.labPickCollege11.Name = "labPickCollege11"
        Me.labPickCollege11.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege11.TabIndex = 163
        Me.labPickCollege11.Text = "College"
        Me.labPickCollege11.Visible = False
        '
        'labPick11
        '
        Me.labPick11.BackColor = System.Drawing.Color.Transparent
        Me.labPick11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick11.ForeColor = System.Drawing.Color.White
        Me.labPick11.Location = New System.Drawing.Point(253, 129)
        Me.labPick11.Name = "labPick11"
        Me.labPick11.Size = New System.Drawing.Size(140, 13)
        Me.labPick11.TabIndex = 162
        Me.labPick11.Text = "Player Name"
        Me.labPick11.Visible = False
        '
        'imgPickLogo11
        '
        Me.imgPickLogo11.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo11.Location = New System.Drawing.Point(218, 129)
        Me.imgPickLogo11.Name = "imgPickLogo11"
        Me.imgPickLogo11.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo11.TabIndex = 161
        Me.imgPickLogo11.TabStop = False
        Me.imgPickLogo11.Visible = False
        '
        'labPickCollege10
        '
        Me.labPickCollege10.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege10.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege10.Location = New System.Drawing.Point(253, 111)
        Me.labPickCollege10.Name = "labPickCollege10"
        Me.labPickCollege10.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege10.TabIndex = 160
        Me.labPickCollege10.Text = "College"
        Me.labPickCollege10.Visible = False
        '
        'labPick10
        '
        Me.labPick10.BackColor = System.Drawing.Color.Transparent
        Me.labPick10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick10.ForeColor = System.Drawing.Color.White
        Me.labPick10.Location = New System.Drawing.Point(253, 95)
        Me.labPick10.Name = "labPick10"
        Me.labPick10.Size = New System.Drawing.Size(140, 13)
        Me.labPick10.TabIndex = 159
        Me.labPick10.Text = "Player Name"
        Me.labPick10.Visible = False
        '
        'imgPickLogo10
        '
        Me.imgPickLogo10.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo10.Location = New System.Drawing.Point(218, 95)
        Me.imgPickLogo10.Name = "imgPickLogo10"
        Me.imgPickLogo10.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo10.TabIndex = 158
        Me.imgPickLogo10.TabStop = False
        Me.imgPickLogo10.Visible = False
        '
        'labPickCollege9
        '
        Me.labPickCollege9.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege9.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege9.Location = New System.Drawing.Point(253, 76)
        Me.labPickCollege9.Name = "labPickCollege9"
        Me.labPickCollege9.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege9.TabIndex = 157
        Me.labPickCollege9.Text = "College"
        Me.labPickCollege9.Visible = False
        '
        'labPick9
        '
        Me.labPick9.BackColor = System.Drawing.Color.Transparent
        Me.labPick9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick9.ForeColor = System.Drawing.Color.White
        Me.labPick9.Location = New System.Drawing.Point(253, 60)
        Me.labPick9.Name = "labPick9"
        Me.labPick9.Size = New System.Drawing.Size(140, 13)
        Me.labPick9.TabIndex = 156
        Me.labPick9.Text = "Player Name"
        Me.labPick9.Visible = False
        '
        'imgPickLogo9
        '
        Me.imgPickLogo9.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo9.Location = New System.Drawing.Point(218, 60)
        Me.imgPickLogo9.Name = "imgPickLogo9"
        Me.imgPickLogo9.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo9.TabIndex = 155
        Me.imgPickLogo9.TabStop = False
        Me.imgPickLogo9.Visible = False
        '
        'labPickCollege32
        '
        Me.labPickCollege32.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege32.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege32.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege32.Location = New System.Drawing.Point(643, 318)
        Me.labPickCollege32.Name = "labPickCollege32"
        Me.labPickCollege32.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege32.TabIndex = 226
        Me.labPickCollege32.Text = "College"
        Me.labPickCollege32.Visible = False
        '
        'labPick32
        '
        Me.labPick32.BackColor = System.Drawing.Color.Transparent
        Me.labPick32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick32.ForeColor = System.Drawing.Color.White
        Me.labPick32.Location = New System.Drawing.Point(643, 302)
        Me.labPick32.Name = "labPick32"
        Me.labPick32.Size = New System.Drawing.Size(140, 13)
        Me.labPick32.TabIndex = 225
        Me.labPick32.Text = "Player Name"
        Me.labPick32.Visible = False
        '
        'imgPickLogo32
        '
        Me.imgPickLogo32.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo32.Location = New System.Drawing.Point(608, 302)
        Me.imgPickLogo32.Name = "imgPickLogo32"
        Me.imgPickLogo32.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo32.TabIndex = 224
        Me.imgPickLogo32.TabStop = False
        Me.imgPickLogo32.Visible = False
        '
        'labPickCollege31
        '
        Me.labPickCollege31.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege31.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege31.Location = New System.Drawing.Point(643, 283)
        Me.labPickCollege31.Name = "labPickCollege31"
        Me.labPickCollege31.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege31.TabIndex = 223
        Me.labPickCollege31.Text = "College"
        Me.labPickCollege31.Visible = False
        '
        'labPick31
        '
        Me.labPick31.BackColor = System.Drawing.Color.Transparent
        Me.labPick31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick31.ForeColor = System.Drawing.Color.White
        Me.labPick31.Location = New System.Drawing.Point(643, 267)
        Me.labPick31.Name = "labPick31"
        Me.labPick31.Size = New System.Drawing.Size(140, 13)
        Me.labPick31.TabIndex = 222
        Me.labPick31.Text = "Player Name"
        Me.labPick31.Visible = False
        '
        'imgPickLogo31
        '
        Me.imgPickLogo31.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo31.Location = New System.Drawing.Point(608, 267)
        Me.imgPickLogo31.Name = "imgPickLogo31"
        Me.imgPickLogo31.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo31.TabIndex = 221
        Me.imgPickLogo31.TabStop = False
        Me.imgPickLogo31.Visible = False
        '
        'labPickCollege30
        '
        Me.labPickCollege30.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege30.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege30.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege30.Location = New System.Drawing.Point(643, 249)
        Me.labPickCollege30.Name = "labPickCollege30"
        Me.labPickCollege30.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege30.TabIndex = 220
        Me.labPickCollege30.Text = "College"
        Me.labPickCollege30.Visible = False
        '
        'labPick30
        '
        Me.labPick30.BackColor = System.Drawing.Color.Transparent
        Me.labPick30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick30.ForeColor = System.Drawing.Color.White
        Me.labPick30.Location = New System.Drawing.Point(643, 233)
        Me.labPick30.Name = "labPick30"
        Me.labPick30.Size = New System.Drawing.Size(140, 13)
        Me.labPick30.TabIndex = 219
        Me.labPick30.Text = "Player Name"
        Me.labPick30.Visible = False
        '
        'imgPickLogo30
        '
        Me.imgPickLogo30.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo30.Location = New System.Drawing.Point(608, 233)
        Me.imgPickLogo30.Name = "imgPickLogo30"
        Me.imgPickLogo30.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo30.TabIndex = 218
        Me.imgPickLogo30.TabStop = False
        Me.imgPickLogo30.Visible = False
        '
        'labPickCollege29
        '
        Me.labPickCollege29.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege29.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege29.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege29.Location = New System.Drawing.Point(643, 214)
        Me.labPickCollege29.Name = "labPickCollege29"
        Me.labPickCollege29.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege29.TabIndex = 217
        Me.labPickCollege29.Text = "College"
        Me.labPickCollege29.Visible = False
        '
        'labPick29
        '
        Me.labPick29.BackColor = System.Drawing.Color.Transparent
        Me.labPick29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick29.ForeColor = System.Drawing.Color.White
        Me.labPick29.Location = New System.Drawing.Point(643, 198)
        Me.labPick29.Name = "labPick29"
        Me.labPick29.Size = New System.Drawing.Size(140, 13)
        Me.labPick29.TabIndex = 216
        Me.labPick29.Text = "Player Name"
        Me.labPick29.Visible = False
        '
        'imgPickLogo29
        '
        Me.imgPickLogo29.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo29.Location = New System.Drawing.Point(608, 198)
        Me.imgPickLogo29.Name = "imgPickLogo29"
        Me.imgPickLogo29.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo29.TabIndex = 215
        Me.imgPickLogo29.TabStop = False
        Me.imgPickLogo29.Visible = False
        '
        'labPickCollege28
        '
        Me.labPickCollege28.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege28.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege28.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege28.Location = New System.Drawing.Point(643, 180)
        Me.labPickCollege28.Name = "labPickCollege28"
        Me.labPickCollege28.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege28.TabIndex = 214
        Me.labPickCollege28.Text = "College"
        Me.labPickCollege28.Visible = False
        '
        'labPick28
        '
        Me.labPick28.BackColor = System.Drawing.Color.Transparent
        Me.labPick28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick28.ForeColor = System.Drawing.Color.White
        Me.labPick28.Location = New System.Drawing.Point(643, 164)
        Me.labPick28.Name = "labPick28"
        Me.labPick28.Size = New System.Drawing.Size(140, 13)
        Me.labPick28.TabIndex = 213
        Me.labPick28.Text = "Player Name"
        Me.labPick28.Visible = False
        '
        'imgPickLogo28
        '
        Me.imgPickLogo28.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo28.Location = New System.Drawing.Point(608, 164)
        Me.imgPickLogo28.Name = "imgPickLogo28"
        Me.imgPickLogo28.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo28.TabIndex = 212
        Me.imgPickLogo28.TabStop = False
        Me.imgPickLogo28.Visible = False
        '
        'labPickCollege27
        '
        Me.labPickCollege27.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege27.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege27.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege27.Location = New System.Drawing.Point(643, 145)
        Me.labPickCollege27.Name = "labPickCollege27"
        Me.labPickCollege27.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege27.TabIndex = 211
        Me.labPickCollege27.Text = "College"
        Me.labPickCollege27.Visible = False
        '
        'labPick27
        '
        Me.labPick27.BackColor = System.Drawing.Color.Transparent
        Me.labPick27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick27.ForeColor = System.Drawing.Color.White
        Me.labPick27.Location = New System.Drawing.Point(643, 129)
        Me.labPick27.Name = "labPick27"
        Me.labPick27.Size = New System.Drawing.Size(140, 13)
        Me.labPick27.TabIndex = 210
        Me.labPick27.Text = "Player Name"
        Me.labPick27.Visible = False
        '
        'imgPickLogo27
        '
        Me.imgPickLogo27.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo27.Location = New System.Drawing.Point(608, 129)
        Me.imgPickLogo27.Name = "imgPickLogo27"
        Me.imgPickLogo27.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo27.TabIndex = 209
        Me.imgPickLogo27.TabStop = False
        Me.imgPickLogo27.Visible = False
        '
        'labPickCollege26
        '
        Me.labPickCollege26.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege26.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege26.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege26.Location = New System.Drawing.Point(643, 111)
        Me.labPickCollege26.Name = "labPickCollege26"
        Me.labPickCollege26.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege26.TabIndex = 208
        Me.labPickCollege26.Text = "College"
        Me.labPickCollege26.Visible = False
        '
        'labPick26
        '
        Me.labPick26.BackColor = System.Drawing.Color.Transparent
        Me.labPick26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick26.ForeColor = System.Drawing.Color.White
        Me.labPick26.Location = New System.Drawing.Point(643, 95)
        Me.labPick26.Name = "labPick26"
        Me.labPick26.Size = New System.Drawing.Size(140, 13)
        Me.labPick26.TabIndex = 207
        Me.labPick26.Text = "Player Name"
        Me.labPick26.Visible = False
        '
        'imgPickLogo26
        '
        Me.imgPickLogo26.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo26.Location = New System.Drawing.Point(608, 95)
        Me.imgPickLogo26.Name = "imgPickLogo26"
        Me.imgPickLogo26.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo26.TabIndex = 206
        Me.imgPickLogo26.TabStop = False
        Me.imgPickLogo26.Visible = False
        '
        'labPickCollege25
        '
        Me.labPickCollege25.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege25.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege25.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege25.Location = New System.Drawing.Point(643, 76)
        Me.labPickCollege25.Name = "labPickCollege25"
        Me.labPickCollege25.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege25.TabIndex = 205
        Me.labPickCollege25.Text = "College"
        Me.labPickCollege25.Visible = False
        '
        'labPick25
        '
        Me.labPick25.BackColor = System.Drawing.Color.Transparent
        Me.labPick25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick25.ForeColor = System.Drawing.Color.White
        Me.labPick25.Location = New System.Drawing.Point(643, 60)
        Me.labPick25.Name = "labPick25"
        Me.labPick25.Size = New System.Drawing.Size(140, 13)
        Me.labPick25.TabIndex = 204
        Me.labPick25.Text = "Player Name"
        Me.labPick25.Visible = False
        '
        'imgPickLogo25
        '
        Me.imgPickLogo25.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo25.Location = New System.Drawing.Point(608, 60)
        Me.imgPickLogo25.Name = "imgPickLogo25"
        Me.imgPickLogo25.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo25.TabIndex = 203
        Me.imgPickLogo25.TabStop = False
        Me.imgPickLogo25.Visible = False
        '
        'labPickCollege24
        '
        Me.labPickCollege24.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege24.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege24.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege24.Location = New System.Drawing.Point(448, 318)
        Me.labPickCollege24.Name = "labPickCollege24"
        Me.labPickCollege24.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege24.TabIndex = 202
        Me.labPickCollege24.Text = "College"
        Me.labPickCollege24.Visible = False
        '
        'labPick24
        '
        Me.labPick24.BackColor = System.Drawing.Color.Transparent
        Me.labPick24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick24.ForeColor = System.Drawing.Color.White
        Me.labPick24.Location = New System.Drawing.Point(448, 302)
        Me.labPick24.Name = "labPick24"
        Me.labPick24.Size = New System.Drawing.Size(140, 13)
        Me.labPick24.TabIndex = 201
        Me.labPick24.Text = "Player Name"
        Me.labPick24.Visible = False
        '
        'imgPickLogo24
        '
        Me.imgPickLogo24.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo24.Location = New System.Drawing.Point(413, 302)
        Me.imgPickLogo24.Name = "imgPickLogo24"
        Me.imgPickLogo24.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo24.TabIndex = 200
        Me.imgPickLogo24.TabStop = False
        Me.imgPickLogo24.Visible = False
        '
        'labPickCollege23
        '
        Me.labPickCollege23.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege23.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege23.Location = New System.Drawing.Point(448, 283)
        Me.labPickCollege23.Name = "labPickCollege23"
        Me.labPickCollege23.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege23.TabIndex = 199
        Me.labPickCollege23.Text = "College"
        Me.labPickCollege23.Visible = False
        '
        'labPick23
        '
        Me.labPick23.BackColor = System.Drawing.Color.Transparent
        Me.labPick23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick23.ForeColor = System.Drawing.Color.White
        Me.labPick23.Location = New System.Drawing.Point(448, 267)
        Me.labPick23.Name = "labPick23"
        Me.labPick23.Size = New System.Drawing.Size(140, 13)
        Me.labPick23.TabIndex = 198
        Me.labPick23.Text = "Player Name"
        Me.labPick23.Visible = False
        '
        'imgPickLogo23
        '
        Me.imgPickLogo23.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo23.Location = New System.Drawing.Point(413, 267)
        Me.imgPickLogo23.Name = "imgPickLogo23"
        Me.imgPickLogo23.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo23.TabIndex = 197
        Me.imgPickLogo23.TabStop = False
        Me.imgPickLogo23.Visible = False
        '
        'labPickCollege22
        '
        Me.labPickCollege22.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege22.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege22.Location = New System.Drawing.Point(448, 249)
        Me.labPickCollege22.Name = "labPickCollege22"
        Me.labPickCollege22.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege22.TabIndex = 196
        Me.labPickCollege22.Text = "College"
        Me.labPickCollege22.Visible = False
        '
        'labPick22
        '
        Me.labPick22.BackColor = System.Drawing.Color.Transparent
        Me.labPick22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick22.ForeColor = System.Drawing.Color.White
        Me.labPick22.Location = New System.Drawing.Point(448, 233)
        Me.labPick22.Name = "labPick22"
        Me.labPick22.Size = New System.Drawing.Size(140, 13)
        Me.labPick22.TabIndex = 195
        Me.labPick22.Text = "Player Name"
        Me.labPick22.Visible = False
        '
        'imgPickLogo22
        '
        Me.imgPickLogo22.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo22.Location = New System.Drawing.Point(413, 233)
        Me.imgPickLogo22.Name = "imgPickLogo22"
        Me.imgPickLogo22.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo22.TabIndex = 194
        Me.imgPickLogo22.TabStop = False
        Me.imgPickLogo22.Visible = False
        '
        'labPickCollege21
        '
        Me.labPickCollege21.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege21.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege21.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege21.Location = New System.Drawing.Point(448, 214)
        Me.labPickCollege21.Name = "labPickCollege21"
        Me.labPickCollege21.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege21.TabIndex = 193
        Me.labPickCollege21.Text = "College"
        Me.labPickCollege21.Visible = False
        '
        'labPick21
        '
        Me.labPick21.BackColor = System.Drawing.Color.Transparent
        Me.labPick21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick21.ForeColor = System.Drawing.Color.White
        Me.labPick21.Location = New System.Drawing.Point(448, 198)
        Me.labPick21.Name = "labPick21"
        Me.labPick21.Size = New System.Drawing.Size(140, 13)
        Me.labPick21.TabIndex = 192
        Me.labPick21.Text = "Player Name"
        Me.labPick21.Visible = False
        '
        'imgPickLogo21
        '
        Me.imgPickLogo21.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo21.Location = New System.Drawing.Point(413, 198)
        Me.imgPickLogo21.Name = "imgPickLogo21"
        Me.imgPickLogo21.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo21.TabIndex = 191
        Me.imgPickLogo21.TabStop = False
        Me.imgPickLogo21.Visible = False
        '
        'labPickCollege20
        '
        Me.labPickCollege20.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege20.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege20.Location = New System.Drawing.Point(448, 180)
        Me.labPickCollege20.Name = "labPickCollege20"
        Me.labPickCollege20.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege20.TabIndex = 190
        Me.labPickCollege20.Text = "College"
        Me.labPickCollege20.Visible = False
        '
        'labPick20
        '
        Me.labPick20.BackColor = System.Drawing.Color.Transparent
        Me.labPick20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick20.ForeColor = System.Drawing.Color.White
        Me.labPick20.Location = New System.Drawing.Point(448, 164)
        Me.labPick20.Name = "labPick20"
        Me.labPick20.Size = New System.Drawing.Size(140, 13)
        Me.labPick20.TabIndex = 189
        Me.labPick20.Text = "Player Name"
        Me.labPick20.Visible = False
        '
        'imgPickLogo20
        '
        Me.imgPickLogo20.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo20.Location = New System.Drawing.Point(413, 164)
        Me.imgPickLogo20.Name = "imgPickLogo20"
        Me.imgPickLogo20.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo20.TabIndex = 188
        Me.imgPickLogo20.TabStop = False
        Me.imgPickLogo20.Visible = False
        '
        'labPickCollege19
        '
        Me.labPickCollege19.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege19.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege19.Location = New System.Drawing.Point(448, 145)
        Me.labPickCollege19.Name = "labPickCollege19"
        Me.labPickCollege19.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege19.TabIndex = 187
        Me.labPickCollege19.Text = "College"
        Me.labPickCollege19.Visible = False
        '
        'labPick19
        '
        Me.labPick19.BackColor = System.Drawing.Color.Transparent
        Me.labPick19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick19.ForeColor = System.Drawing.Color.White
        Me.labPick19.Location = New System.Drawing.Point(448, 129)
        Me.labPick19.Name = "labPick19"
        Me.labPick19.Size = New System.Drawing.Size(140, 13)
        Me.labPick19.TabIndex = 186
        Me.labPick19.Text = "Player Name"
        Me.labPick19.Visible = False
        '
        'imgPickLogo19
        '
        Me.imgPickLogo19.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo19.Location = New System.Drawing.Point(413, 129)
        Me.imgPickLogo19.Name = "imgPickLogo19"
        Me.imgPickLogo19.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo19.TabIndex = 185
        Me.imgPickLogo19.TabStop = False
        Me.imgPickLogo19.Visible = False
        '
        'labPickCollege18
        '
        Me.labPickCollege18.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege18.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege18.Location = New System.Drawing.Point(448, 111)
        Me.labPickCollege18.Name = "labPickCollege18"
        Me.labPickCollege18.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege18.TabIndex = 184
        Me.labPickCollege18.Text = "College"
        Me.labPickCollege18.Visible = False
        '
        'labPick18
        '
        Me.labPick18.BackColor = System.Drawing.Color.Transparent
        Me.labPick18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick18.ForeColor = System.Drawing.Color.White
        Me.labPick18.Location = New System.Drawing.Point(448, 95)
        Me.labPick18.Name = "labPick18"
        Me.labPick18.Size = New System.Drawing.Size(140, 13)
        Me.labPick18.TabIndex = 183
        Me.labPick18.Text = "Player Name"
        Me.labPick18.Visible = False
        '
        'imgPickLogo18
        '
        Me.imgPickLogo18.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo18.Location = New System.Drawing.Point(413, 95)
        Me.imgPickLogo18.Name = "imgPickLogo18"
        Me.imgPickLogo18.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo18.TabIndex = 182
        Me.imgPickLogo18.TabStop = False
        Me.imgPickLogo18.Visible = False
        '
        'labPickCollege17
        '
        Me.labPickCollege17.BackColor = System.Drawing.Color.Transparent
        Me.labPickCollege17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPickCollege17.ForeColor = System.Drawing.Color.LightGray
        Me.labPickCollege17.Location = New System.Drawing.Point(448, 76)
        Me.labPickCollege17.Name = "labPickCollege17"
        Me.labPickCollege17.Size = New System.Drawing.Size(140, 13)
        Me.labPickCollege17.TabIndex = 181
        Me.labPickCollege17.Text = "College"
        Me.labPickCollege17.Visible = False
        '
        'labPick17
        '
        Me.labPick17.BackColor = System.Drawing.Color.Transparent
        Me.labPick17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPick17.ForeColor = System.Drawing.Color.White
        Me.labPick17.Location = New System.Drawing.Point(448, 60)
        Me.labPick17.Name = "labPick17"
        Me.labPick17.Size = New System.Drawing.Size(140, 13)
        Me.labPick17.TabIndex = 180
        Me.labPick17.Text = "Player Name"
        Me.labPick17.Visible = False
        '
        'imgPickLogo17
        '
        Me.imgPickLogo17.BackColor = System.Drawing.Color.Transparent
        Me.imgPickLogo17.Location = New System.Drawing.Point(413, 60)
        Me.imgPickLogo17.Name = "imgPickLogo17"
        Me.imgPickLogo17.Size = New System.Drawing.Size(29, 29)
        Me.imgPickLogo17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPickLogo17.TabIndex = 179
        Me.imgPickLogo17.TabStop = False
        Me.imgPickLogo17.Visible = False
        '
        'DraftGrid
        '
        Me.DraftGrid.AllowUserToAddRows = False
        Me.DraftGrid.AllowUserToDeleteRows = False
        Me.DraftGrid.AllowUserToResizeColumns = False
        Me.DraftGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1157.BackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1157.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1157.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1157.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(79, Byte), Integer))
        DataGridViewCellStyle1157.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.DraftGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1157
        Me.DraftGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DraftGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DraftGrid.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DraftGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle157.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle157.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle157.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle157.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle157.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        DataGridViewCellStyle157.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle157.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle157
        Me.DraftGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle257.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle257.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle257.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle257.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle257.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        DataGridViewCellStyle257.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        DataGridViewCellStyle257.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DraftGrid.DefaultCellStyle = DataGridViewCellStyle257
        Me.DraftGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DraftGrid.EnableHeadersVisualStyles = False
        Me.DraftGrid.GridColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DraftGrid.Location = New System.Drawing.Point(22, 395)
        Me.DraftGrid.MultiSelect = False
        Me.DraftGrid.Name = "DraftGrid"
        Me.DraftGrid.ReadOnly = True
        Me.DraftGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle357.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle357.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle357.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle357.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle357.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle357.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle357.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DraftGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle357
        Me.DraftGrid.RowHeadersVisible = False
        Me.DraftGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DraftGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DraftGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DraftGrid.Size = New System.Drawing.Size(774, 242)
        Me.DraftGrid.TabIndex = 227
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
        Me.fraSuggest.Location = New System.Drawing.Point(990, 302)
        Me.fraSuggest.Name = "fraSuggest"
        Me.fraSuggest.Size = New System.Drawing.Size(553, 339)
        Me.fraSuggest.TabIndex = 228
        Me.fraSuggest.Visible = False
        '
        'butCloseSuggest
        '
        Me.butCloseSuggest.FlatAppearance.BorderSize = 0
        Me.butCloseSuggest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCloseSuggest.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCloseSuggest.Location = New System.Drawing.Point(416, 291)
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
        'fraDraftInfo
        '
        Me.fraDraftInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraDraftInfo.BackgroundImage = CType(resources.GetObject("fraDraftInfo.BackgroundImage"), System.Drawing.Image)
        Me.fraDraftInfo.Controls.Add(Me.labSwapInfo)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder32)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder31)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder30)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder29)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder28)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder27)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder26)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder25)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder24)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder23)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder22)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder21)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder20)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder19)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder18)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder17)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder16)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder15)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder14)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder13)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder12)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder11)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder10)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder9)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder8)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder7)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder6)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder5)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder4)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder3)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder2)
        Me.fraDraftInfo.Controls.Add(Me.chkSnaked)
        Me.fraDraftInfo.Controls.Add(Me.chkRegular)
        Me.fraDraftInfo.Controls.Add(Me.butEditDone)
        Me.fraDraftInfo.Controls.Add(Me.butEditOrder)
        Me.fraDraftInfo.Controls.Add(Me.butNewRandom)
        Me.fraDraftInfo.Controls.Add(Me.txtTeam2)
        Me.fraDraftInfo.Controls.Add(Me.txtTeam1)
        Me.fraDraftInfo.Controls.Add(Me.txtTeamsPicked)
        Me.fraDraftInfo.Controls.Add(Me.butCloseDraftOrder)
        Me.fraDraftInfo.Controls.Add(Me.labTeamOrder1)
        Me.fraDraftInfo.Location = New System.Drawing.Point(152, 350)
        Me.fraDraftInfo.Name = "fraDraftInfo"
        Me.fraDraftInfo.Size = New System.Drawing.Size(553, 339)
        Me.fraDraftInfo.TabIndex = 229
        Me.fraDraftInfo.Visible = False
        '
        'labSwapInfo
        '
        Me.labSwapInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labSwapInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSwapInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labSwapInfo.Location = New System.Drawing.Point(399, 126)
        Me.labSwapInfo.Name = "labSwapInfo"
        Me.labSwapInfo.Size = New System.Drawing.Size(143, 49)
        Me.labSwapInfo.TabIndex = 148
        Me.labSwapInfo.Text = "Tip: Click on the names of two teams to swap them in the order."
        Me.labSwapInfo.Visible = False
        '
        'labTeamOrder32
        '
        Me.labTeamOrder32.AutoSize = True
        Me.labTeamOrder32.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder32.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder32.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder32.Location = New System.Drawing.Point(234, 268)
        Me.labTeamOrder32.Name = "labTeamOrder32"
        Me.labTeamOrder32.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder32.TabIndex = 147
        Me.labTeamOrder32.Text = "1. Team Name"
        '
        'labTeamOrder31
        '
        Me.labTeamOrder31.AutoSize = True
        Me.labTeamOrder31.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder31.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder31.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder31.Location = New System.Drawing.Point(234, 255)
        Me.labTeamOrder31.Name = "labTeamOrder31"
        Me.labTeamOrder31.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder31.TabIndex = 146
        Me.labTeamOrder31.Text = "1. Team Name"
        '
        'labTeamOrder30
        '
        Me.labTeamOrder30.AutoSize = True
        Me.labTeamOrder30.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder30.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder30.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder30.Location = New System.Drawing.Point(234, 242)
        Me.labTeamOrder30.Name = "labTeamOrder30"
        Me.labTeamOrder30.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder30.TabIndex = 145
        Me.labTeamOrder30.Text = "1. Team Name"
        '
        'labTeamOrder29
        '
        Me.labTeamOrder29.AutoSize = True
        Me.labTeamOrder29.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder29.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder29.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder29.Location = New System.Drawing.Point(234, 229)
        Me.labTeamOrder29.Name = "labTeamOrder29"
        Me.labTeamOrder29.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder29.TabIndex = 144
        Me.labTeamOrder29.Text = "1. Team Name"
        '
        'labTeamOrder28
        '
        Me.labTeamOrder28.AutoSize = True
        Me.labTeamOrder28.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder28.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder28.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder28.Location = New System.Drawing.Point(234, 216)
        Me.labTeamOrder28.Name = "labTeamOrder28"
        Me.labTeamOrder28.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder28.TabIndex = 143
        Me.labTeamOrder28.Text = "1. Team Name"
        '
        'labTeamOrder27
        '
        Me.labTeamOrder27.AutoSize = True
        Me.labTeamOrder27.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder27.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder27.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder27.Location = New System.Drawing.Point(234, 203)
        Me.labTeamOrder27.Name = "labTeamOrder27"
        Me.labTeamOrder27.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder27.TabIndex = 142
        Me.labTeamOrder27.Text = "1. Team Name"
        '
        'labTeamOrder26
        '
        Me.labTeamOrder26.AutoSize = True
        Me.labTeamOrder26.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder26.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder26.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder26.Location = New System.Drawing.Point(234, 190)
        Me.labTeamOrder26.Name = "labTeamOrder26"
        Me.labTeamOrder26.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder26.TabIndex = 141
        Me.labTeamOrder26.Text = "1. Team Name"
        '
        'labTeamOrder25
        '
        Me.labTeamOrder25.AutoSize = True
        Me.labTeamOrder25.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder25.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder25.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder25.Location = New System.Drawing.Point(234, 177)
        Me.labTeamOrder25.Name = "labTeamOrder25"
        Me.labTeamOrder25.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder25.TabIndex = 140
        Me.labTeamOrder25.Text = "1. Team Name"
        '
        'labTeamOrder24
        '
        Me.labTeamOrder24.AutoSize = True
        Me.labTeamOrder24.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder24.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder24.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder24.Location = New System.Drawing.Point(234, 164)
        Me.labTeamOrder24.Name = "labTeamOrder24"
        Me.labTeamOrder24.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder24.TabIndex = 139
        Me.labTeamOrder24.Text = "1. Team Name"
        '
        'labTeamOrder23
        '
        Me.labTeamOrder23.AutoSize = True
        Me.labTeamOrder23.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder23.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder23.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder23.Location = New System.Drawing.Point(234, 151)
        Me.labTeamOrder23.Name = "labTeamOrder23"
        Me.labTeamOrder23.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder23.TabIndex = 138
        Me.labTeamOrder23.Text = "1. Team Name"
        '
        'labTeamOrder22
        '
        Me.labTeamOrder22.AutoSize = True
        Me.labTeamOrder22.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder22.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder22.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder22.Location = New System.Drawing.Point(234, 138)
        Me.labTeamOrder22.Name = "labTeamOrder22"
        Me.labTeamOrder22.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder22.TabIndex = 137
        Me.labTeamOrder22.Text = "1. Team Name"
        '
        'labTeamOrder21
        '
        Me.labTeamOrder21.AutoSize = True
        Me.labTeamOrder21.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder21.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder21.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder21.Location = New System.Drawing.Point(234, 125)
        Me.labTeamOrder21.Name = "labTeamOrder21"
        Me.labTeamOrder21.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder21.TabIndex = 136
        Me.labTeamOrder21.Text = "1. Team Name"
        '
        'labTeamOrder20
        '
        Me.labTeamOrder20.AutoSize = True
        Me.labTeamOrder20.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder20.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder20.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder20.Location = New System.Drawing.Point(234, 112)
        Me.labTeamOrder20.Name = "labTeamOrder20"
        Me.labTeamOrder20.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder20.TabIndex = 135
        Me.labTeamOrder20.Text = "1. Team Name"
        '
        'labTeamOrder19
        '
        Me.labTeamOrder19.AutoSize = True
        Me.labTeamOrder19.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder19.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder19.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder19.Location = New System.Drawing.Point(234, 99)
        Me.labTeamOrder19.Name = "labTeamOrder19"
        Me.labTeamOrder19.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder19.TabIndex = 134
        Me.labTeamOrder19.Text = "1. Team Name"
        '
        'labTeamOrder18
        '
        Me.labTeamOrder18.AutoSize = True
        Me.labTeamOrder18.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder18.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder18.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder18.Location = New System.Drawing.Point(234, 86)
        Me.labTeamOrder18.Name = "labTeamOrder18"
        Me.labTeamOrder18.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder18.TabIndex = 133
        Me.labTeamOrder18.Text = "1. Team Name"
        '
        'labTeamOrder17
        '
        Me.labTeamOrder17.AutoSize = True
        Me.labTeamOrder17.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder17.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder17.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder17.Location = New System.Drawing.Point(234, 73)
        Me.labTeamOrder17.Name = "labTeamOrder17"
        Me.labTeamOrder17.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder17.TabIndex = 132
        Me.labTeamOrder17.Text = "1. Team Name"
        '
        'labTeamOrder16
        '
        Me.labTeamOrder16.AutoSize = True
        Me.labTeamOrder16.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder16.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder16.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder16.Location = New System.Drawing.Point(34, 268)
        Me.labTeamOrder16.Name = "labTeamOrder16"
        Me.labTeamOrder16.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder16.TabIndex = 131
        Me.labTeamOrder16.Text = "1. Team Name"
        '
        'labTeamOrder15
        '
        Me.labTeamOrder15.AutoSize = True
        Me.labTeamOrder15.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder15.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder15.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder15.Location = New System.Drawing.Point(34, 255)
        Me.labTeamOrder15.Name = "labTeamOrder15"
        Me.labTeamOrder15.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder15.TabIndex = 130
        Me.labTeamOrder15.Text = "1. Team Name"
        '
        'labTeamOrder14
        '
        Me.labTeamOrder14.AutoSize = True
        Me.labTeamOrder14.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder14.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder14.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder14.Location = New System.Drawing.Point(34, 242)
        Me.labTeamOrder14.Name = "labTeamOrder14"
        Me.labTeamOrder14.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder14.TabIndex = 129
        Me.labTeamOrder14.Text = "1. Team Name"
        '
        'labTeamOrder13
        '
        Me.labTeamOrder13.AutoSize = True
        Me.labTeamOrder13.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder13.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder13.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder13.Location = New System.Drawing.Point(34, 229)
        Me.labTeamOrder13.Name = "labTeamOrder13"
        Me.labTeamOrder13.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder13.TabIndex = 128
        Me.labTeamOrder13.Text = "1. Team Name"
        '
        'labTeamOrder12
        '
        Me.labTeamOrder12.AutoSize = True
        Me.labTeamOrder12.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder12.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder12.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder12.Location = New System.Drawing.Point(34, 216)
        Me.labTeamOrder12.Name = "labTeamOrder12"
        Me.labTeamOrder12.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder12.TabIndex = 127
        Me.labTeamOrder12.Text = "1. Team Name"
        '
        'labTeamOrder11
        '
        Me.labTeamOrder11.AutoSize = True
        Me.labTeamOrder11.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder11.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder11.Location = New System.Drawing.Point(34, 203)
        Me.labTeamOrder11.Name = "labTeamOrder11"
        Me.labTeamOrder11.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder11.TabIndex = 126
        Me.labTeamOrder11.Text = "1. Team Name"
        '
        'labTeamOrder10
        '
        Me.labTeamOrder10.AutoSize = True
        Me.labTeamOrder10.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder10.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder10.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder10.Location = New System.Drawing.Point(34, 190)
        Me.labTeamOrder10.Name = "labTeamOrder10"
        Me.labTeamOrder10.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder10.TabIndex = 125
        Me.labTeamOrder10.Text = "1. Team Name"
        '
        'labTeamOrder9
        '
        Me.labTeamOrder9.AutoSize = True
        Me.labTeamOrder9.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder9.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder9.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder9.Location = New System.Drawing.Point(34, 177)
        Me.labTeamOrder9.Name = "labTeamOrder9"
        Me.labTeamOrder9.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder9.TabIndex = 124
        Me.labTeamOrder9.Text = "1. Team Name"
        '
        'labTeamOrder8
        '
        Me.labTeamOrder8.AutoSize = True
        Me.labTeamOrder8.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder8.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder8.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder8.Location = New System.Drawing.Point(34, 164)
        Me.labTeamOrder8.Name = "labTeamOrder8"
        Me.labTeamOrder8.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder8.TabIndex = 123
        Me.labTeamOrder8.Text = "1. Team Name"
        '
        'labTeamOrder7
        '
        Me.labTeamOrder7.AutoSize = True
        Me.labTeamOrder7.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder7.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder7.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder7.Location = New System.Drawing.Point(34, 151)
        Me.labTeamOrder7.Name = "labTeamOrder7"
        Me.labTeamOrder7.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder7.TabIndex = 122
        Me.labTeamOrder7.Text = "1. Team Name"
        '
        'labTeamOrder6
        '
        Me.labTeamOrder6.AutoSize = True
        Me.labTeamOrder6.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder6.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder6.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder6.Location = New System.Drawing.Point(34, 138)
        Me.labTeamOrder6.Name = "labTeamOrder6"
        Me.labTeamOrder6.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder6.TabIndex = 121
        Me.labTeamOrder6.Text = "1. Team Name"
        '
        'labTeamOrder5
        '
        Me.labTeamOrder5.AutoSize = True
        Me.labTeamOrder5.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder5.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder5.Location = New System.Drawing.Point(34, 125)
        Me.labTeamOrder5.Name = "labTeamOrder5"
        Me.labTeamOrder5.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder5.TabIndex = 120
        Me.labTeamOrder5.Text = "1. Team Name"
        '
        'labTeamOrder4
        '
        Me.labTeamOrder4.AutoSize = True
        Me.labTeamOrder4.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder4.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder4.Location = New System.Drawing.Point(34, 112)
        Me.labTeamOrder4.Name = "labTeamOrder4"
        Me.labTeamOrder4.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder4.TabIndex = 119
        Me.labTeamOrder4.Text = "1. Team Name"
        '
        'labTeamOrder3
        '
        Me.labTeamOrder3.AutoSize = True
        Me.labTeamOrder3.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder3.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder3.Location = New System.Drawing.Point(34, 99)
        Me.labTeamOrder3.Name = "labTeamOrder3"
        Me.labTeamOrder3.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder3.TabIndex = 118
        Me.labTeamOrder3.Text = "1. Team Name"
        '
        'labTeamOrder2
        '
        Me.labTeamOrder2.AutoSize = True
        Me.labTeamOrder2.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder2.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder2.Location = New System.Drawing.Point(34, 86)
        Me.labTeamOrder2.Name = "labTeamOrder2"
        Me.labTeamOrder2.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder2.TabIndex = 117
        Me.labTeamOrder2.Text = "1. Team Name"
        '
        'chkSnaked
        '
        Me.chkSnaked.AutoSize = True
        Me.chkSnaked.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chkSnaked.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSnaked.ForeColor = System.Drawing.Color.White
        Me.chkSnaked.Location = New System.Drawing.Point(417, 95)
        Me.chkSnaked.Name = "chkSnaked"
        Me.chkSnaked.Size = New System.Drawing.Size(102, 18)
        Me.chkSnaked.TabIndex = 116
        Me.chkSnaked.Text = "Snaked Order"
        Me.chkSnaked.UseVisualStyleBackColor = False
        '
        'chkRegular
        '
        Me.chkRegular.AutoSize = True
        Me.chkRegular.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.chkRegular.Checked = True
        Me.chkRegular.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegular.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRegular.ForeColor = System.Drawing.Color.White
        Me.chkRegular.Location = New System.Drawing.Point(417, 70)
        Me.chkRegular.Name = "chkRegular"
        Me.chkRegular.Size = New System.Drawing.Size(103, 18)
        Me.chkRegular.TabIndex = 115
        Me.chkRegular.Text = "Regular Order"
        Me.chkRegular.UseVisualStyleBackColor = False
        '
        'butEditDone
        '
        Me.butEditDone.Enabled = False
        Me.butEditDone.FlatAppearance.BorderSize = 0
        Me.butEditDone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butEditDone.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butEditDone.Location = New System.Drawing.Point(416, 244)
        Me.butEditDone.Name = "butEditDone"
        Me.butEditDone.Size = New System.Drawing.Size(101, 21)
        Me.butEditDone.TabIndex = 114
        Me.butEditDone.Text = "Done Editing"
        Me.butEditDone.UseVisualStyleBackColor = True
        '
        'butEditOrder
        '
        Me.butEditOrder.FlatAppearance.BorderSize = 0
        Me.butEditOrder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butEditOrder.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butEditOrder.Location = New System.Drawing.Point(416, 218)
        Me.butEditOrder.Name = "butEditOrder"
        Me.butEditOrder.Size = New System.Drawing.Size(101, 21)
        Me.butEditOrder.TabIndex = 113
        Me.butEditOrder.Text = "Edit Draft Order"
        Me.butEditOrder.UseVisualStyleBackColor = True
        '
        'butNewRandom
        '
        Me.butNewRandom.FlatAppearance.BorderSize = 0
        Me.butNewRandom.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNewRandom.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNewRandom.Location = New System.Drawing.Point(416, 190)
        Me.butNewRandom.Name = "butNewRandom"
        Me.butNewRandom.Size = New System.Drawing.Size(101, 21)
        Me.butNewRandom.TabIndex = 112
        Me.butNewRandom.Text = "Random Order"
        Me.butNewRandom.UseVisualStyleBackColor = True
        '
        'txtTeam2
        '
        Me.txtTeam2.Location = New System.Drawing.Point(61, 10)
        Me.txtTeam2.Name = "txtTeam2"
        Me.txtTeam2.Size = New System.Drawing.Size(12, 20)
        Me.txtTeam2.TabIndex = 111
        Me.txtTeam2.Visible = False
        '
        'txtTeam1
        '
        Me.txtTeam1.Location = New System.Drawing.Point(36, 10)
        Me.txtTeam1.Name = "txtTeam1"
        Me.txtTeam1.Size = New System.Drawing.Size(12, 20)
        Me.txtTeam1.TabIndex = 110
        Me.txtTeam1.Visible = False
        '
        'txtTeamsPicked
        '
        Me.txtTeamsPicked.Location = New System.Drawing.Point(11, 10)
        Me.txtTeamsPicked.Name = "txtTeamsPicked"
        Me.txtTeamsPicked.Size = New System.Drawing.Size(12, 20)
        Me.txtTeamsPicked.TabIndex = 109
        Me.txtTeamsPicked.Visible = False
        '
        'butCloseDraftOrder
        '
        Me.butCloseDraftOrder.FlatAppearance.BorderSize = 0
        Me.butCloseDraftOrder.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCloseDraftOrder.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCloseDraftOrder.Location = New System.Drawing.Point(416, 291)
        Me.butCloseDraftOrder.Name = "butCloseDraftOrder"
        Me.butCloseDraftOrder.Size = New System.Drawing.Size(101, 21)
        Me.butCloseDraftOrder.TabIndex = 108
        Me.butCloseDraftOrder.Text = "Close"
        Me.butCloseDraftOrder.UseVisualStyleBackColor = True
        '
        'labTeamOrder1
        '
        Me.labTeamOrder1.AutoSize = True
        Me.labTeamOrder1.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labTeamOrder1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeamOrder1.ForeColor = System.Drawing.Color.White
        Me.labTeamOrder1.Location = New System.Drawing.Point(34, 73)
        Me.labTeamOrder1.Name = "labTeamOrder1"
        Me.labTeamOrder1.Size = New System.Drawing.Size(67, 11)
        Me.labTeamOrder1.TabIndex = 4
        Me.labTeamOrder1.Text = "1. Team Name"
        '
        'labCurrPickLabel
        '
        Me.labCurrPickLabel.BackColor = System.Drawing.Color.Transparent
        Me.labCurrPickLabel.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCurrPickLabel.ForeColor = System.Drawing.Color.Gainsboro
        Me.labCurrPickLabel.Location = New System.Drawing.Point(824, 108)
        Me.labCurrPickLabel.Name = "labCurrPickLabel"
        Me.labCurrPickLabel.Size = New System.Drawing.Size(153, 29)
        Me.labCurrPickLabel.TabIndex = 230
        Me.labCurrPickLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmOtherDraft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraSuggest)
        Me.Controls.Add(Me.fraDraftInfo)
        Me.Controls.Add(Me.labCurrPickLabel)
        Me.Controls.Add(Me.chkPosition1)
        Me.Controls.Add(Me.DraftGrid)
        Me.Controls.Add(Me.labPickCollege32)
        Me.Controls.Add(Me.labPick32)
        Me.Controls.Add(Me.imgPickLogo32)
        Me.Controls.Add(Me.labPickCollege31)
        Me.Controls.Add(Me.labPick31)
        Me.Controls.Add(Me.imgPickLogo31)
        Me.Controls.Add(Me.labPickCollege30)
        Me.Controls.Add(Me.labPick30)
        Me.Controls.Add(Me.imgPickLogo30)
        Me.Controls.Add(Me.labPickCollege29)
        Me.Controls.Add(Me.labPick29)
        Me.Controls.Add(Me.imgPickLogo29)
        Me.Controls.Add(Me.labPickCollege28)
        Me.Controls.Add(Me.labPick28)
        Me.Controls.Add(Me.imgPickLogo28)
        Me.Controls.Add(Me.labPickCollege27)
        Me.Controls.Add(Me.labPick27)
        Me.Controls.Add(Me.imgPickLogo27)
        Me.Controls.Add(Me.labPickCollege26)
        Me.Controls.Add(Me.labPick26)
        Me.Controls.Add(Me.imgPickLogo26)
        Me.Controls.Add(Me.labPickCollege25)
        Me.Controls.Add(Me.labPick25)
        Me.Controls.Add(Me.imgPickLogo25)
        Me.Controls.Add(Me.labPickCollege24)
        Me.Controls.Add(Me.labPick24)
        Me.Controls.Add(Me.imgPickLogo24)
        Me.Controls.Add(Me.labPickCollege23)
        Me.Controls.Add(Me.labPick23)
        Me.Controls.Add(Me.imgPickLogo23)
        Me.Controls.Add(Me.labPickCollege22)
        Me.Controls.Add(Me.labPick22)
        Me.Controls.Add(Me.imgPickLogo22)
        Me.Controls.Add(Me.labPickCollege21)
        Me.Controls.Add(Me.labPick21)
        Me.Controls.Add(Me.imgPickLogo21)
        Me.Controls.Add(Me.labPickCollege20)
        Me.Controls.Add(Me.butCPUFinish)
        Me.Controls.Add(Me.labPick20)
        Me.Controls.Add(Me.imgPickLogo20)
        Me.Controls.Add(Me.labPickCollege19)
        Me.Controls.Add(Me.labPick19)
        Me.Controls.Add(Me.imgPickLogo19)
        Me.Controls.Add(Me.labPickCollege18)
        Me.Controls.Add(Me.labPick18)
        Me.Controls.Add(Me.imgPickLogo18)
        Me.Controls.Add(Me.labPickCollege17)
        Me.Controls.Add(Me.labPick17)
        Me.Controls.Add(Me.imgPickLogo17)
        Me.Controls.Add(Me.labPickCollege16)
        Me.Controls.Add(Me.labPick16)
        Me.Controls.Add(Me.imgPickLogo16)
        Me.Controls.Add(Me.labPickCollege15)
        Me.Controls.Add(Me.labPick15)
        Me.Controls.Add(Me.imgPickLogo15)
        Me.Controls.Add(Me.labPickCollege14)
        Me.Controls.Add(Me.labPick14)
        Me.Controls.Add(Me.imgPickLogo14)
        Me.Controls.Add(Me.labPickCollege13)
        Me.Controls.Add(Me.labPick13)
        Me.Controls.Add(Me.imgPickLogo13)
        Me.Controls.Add(Me.labPickCollege12)
        Me.Controls.Add(Me.labPick12)
        Me.Controls.Add(Me.imgPickLogo12)
        Me.Controls.Add(Me.labPickCollege11)
        Me.Controls.Add(Me.labPick11)
        Me.Controls.Add(Me.imgPickLogo11)
        Me.Controls.Add(Me.labPickCollege10)
        Me.Controls.Add(Me.labPick10)
        Me.Controls.Add(Me.imgPickLogo10)
        Me.Controls.Add(Me.labPickCollege9)
        Me.Controls.Add(Me.labPick9)
        Me.Controls.Add(Me.imgPickLogo9)
        Me.Controls.Add(Me.labPickCollege8)
        Me.Controls.Add(Me.labPick8)
        Me.Controls.Add(Me.imgPickLogo8)
        Me.Controls.Add(Me.labPickCollege7)
        Me.Controls.Add(Me.labPick7)
        Me.Controls.Add(Me.imgPickLogo7)
        Me.Controls.Add(Me.labPickCollege6)
        Me.Controls.Add(Me.labPick6)
        Me.Controls.Add(Me.imgPickLogo6)
        Me.Controls.Add(Me.labPickCollege5)
        Me.Controls.Add(Me.labPick5)
        Me.Controls.Add(Me.imgPickLogo5)
        Me.Controls.Add(Me.labPickCollege4)
        Me.Controls.Add(Me.labPick4)
        Me.Controls.Add(Me.imgPickLogo4)
        Me.Controls.Add(Me.labPickCollege3)
        Me.Controls.Add(Me.labPick3)
        Me.Controls.Add(Me.imgPickLogo3)
        Me.Controls.Add(Me.labPickCollege2)
        Me.Controls.Add(Me.labPick2)
        Me.Controls.Add(Me.imgPickLogo2)
        Me.Controls.Add(Me.labPickCollege1)
        Me.Controls.Add(Me.labPick1)
        Me.Controls.Add(Me.imgPickLogo1)
        Me.Controls.Add(Me.lblCurrentTeam)
        Me.Controls.Add(Me.imgCurrentLogo)
        Me.Controls.Add(Me.labPlayer15)
        Me.Controls.Add(Me.labPlayer14)
        Me.Controls.Add(Me.labPlayer13)
        Me.Controls.Add(Me.labPlayer12)
        Me.Controls.Add(Me.labPlayer11)
        Me.Controls.Add(Me.labPlayer10)
        Me.Controls.Add(Me.labPlayer9)
        Me.Controls.Add(Me.labPlayer8)
        Me.Controls.Add(Me.labPlayer7)
        Me.Controls.Add(Me.labPlayer6)
        Me.Controls.Add(Me.labPlayer5)
        Me.Controls.Add(Me.labPlayer4)
        Me.Controls.Add(Me.labPlayer3)
        Me.Controls.Add(Me.labPlayer2)
        Me.Controls.Add(Me.labPlayer1)
        Me.Controls.Add(Me.chkPosition5)
        Me.Controls.Add(Me.chkPosition4)
        Me.Controls.Add(Me.chkPosition3)
        Me.Controls.Add(Me.chkPosition2)
        Me.Controls.Add(Me.butSkipPick)
        Me.Controls.Add(Me.butCPUPick)
        Me.Controls.Add(Me.butSuggest)
        Me.Controls.Add(Me.butSelectPlayer)
        Me.Controls.Add(Me.butDraftControl)
        Me.Controls.Add(Me.butViewOrder)
        Me.Controls.Add(Me.txtCPUFinish)
        Me.Controls.Add(Me.txtIsDraftGoing)
        Me.Controls.Add(Me.txtSelectedPlayer)
        Me.Controls.Add(Me.txtPreSuggest)
        Me.Controls.Add(Me.txtLastColumn)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOtherDraft"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgCurrentLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPickLogo32, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.DraftGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSuggest.ResumeLayout(False)
        Me.fraSuggest.PerformLayout()
        Me.fraDraftInfo.ResumeLayout(False)
        Me.fraDraftInfo.PerformLayout()
        CType(Me.DraftGridSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
