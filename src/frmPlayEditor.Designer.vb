<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlayEditor
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents fraPlaybook As System.Windows.Forms.Panel
    Friend WithEvents butClosePlaybook As System.Windows.Forms.Button
    Friend WithEvents MoveTimer As System.Windows.Forms.Timer
    Friend WithEvents butNewPlay As System.Windows.Forms.Button
    Friend WithEvents cmbPlays As System.Windows.Forms.ComboBox
    Friend WithEvents butLoadPlay As System.Windows.Forms.Button
    Friend WithEvents butSavePlay As System.Windows.Forms.Button
    Friend WithEvents butRunPlay As System.Windows.Forms.Button
    Friend WithEvents txtPlayName As System.Windows.Forms.TextBox
    Friend WithEvents butAdd As System.Windows.Forms.Button
    Friend WithEvents cmbAction As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTarget As System.Windows.Forms.ComboBox
    Friend WithEvents butNextStage As System.Windows.Forms.Button
    Friend WithEvents butLastStage As System.Windows.Forms.Button
    Friend WithEvents labStage As System.Windows.Forms.Label
    Friend WithEvents labPlayName10 As System.Windows.Forms.Label
    Friend WithEvents labPlayName9 As System.Windows.Forms.Label
    Friend WithEvents labPlayName8 As System.Windows.Forms.Label
    Friend WithEvents labPlayName7 As System.Windows.Forms.Label
    Friend WithEvents labPlayName6 As System.Windows.Forms.Label
    Friend WithEvents labPlayName5 As System.Windows.Forms.Label
    Friend WithEvents labPlayName4 As System.Windows.Forms.Label
    Friend WithEvents labPlayName3 As System.Windows.Forms.Label
    Friend WithEvents labPlayName2 As System.Windows.Forms.Label
    Friend WithEvents labPlayName1 As System.Windows.Forms.Label
    Friend WithEvents picHolder As System.Windows.Forms.Panel
    Friend WithEvents picCourt As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer1 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer5 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer4 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer3 As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayer2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgBall As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot15 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot14 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot12 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot13 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot11 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot9 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot7 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgSpot6 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlayEditor))
        Me.butClose = New System.Windows.Forms.Button()
        Me.fraPlaybook = New System.Windows.Forms.Panel()
        Me.labPlayName10 = New System.Windows.Forms.Label()
        Me.labPlayName9 = New System.Windows.Forms.Label()
        Me.labPlayName8 = New System.Windows.Forms.Label()
        Me.labPlayName7 = New System.Windows.Forms.Label()
        Me.labPlayName6 = New System.Windows.Forms.Label()
        Me.labPlayName5 = New System.Windows.Forms.Label()
        Me.labPlayName4 = New System.Windows.Forms.Label()
        Me.labPlayName3 = New System.Windows.Forms.Label()
        Me.labPlayName2 = New System.Windows.Forms.Label()
        Me.labPlayName1 = New System.Windows.Forms.Label()
        Me.butClosePlaybook = New System.Windows.Forms.Button()
        Me.MoveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.butNewPlay = New System.Windows.Forms.Button()
        Me.cmbPlays = New System.Windows.Forms.ComboBox()
        Me.butLoadPlay = New System.Windows.Forms.Button()
        Me.butSavePlay = New System.Windows.Forms.Button()
        Me.butRunPlay = New System.Windows.Forms.Button()
        Me.txtPlayName = New System.Windows.Forms.TextBox()
        Me.butAdd = New System.Windows.Forms.Button()
        Me.cmbAction = New System.Windows.Forms.ComboBox()
        Me.cmbTarget = New System.Windows.Forms.ComboBox()
        Me.butNextStage = New System.Windows.Forms.Button()
        Me.butLastStage = New System.Windows.Forms.Button()
        Me.labStage = New System.Windows.Forms.Label()
        Me.picHolder = New System.Windows.Forms.Panel()
        Me.imgSpot15 = New System.Windows.Forms.PictureBox()
        Me.imgSpot14 = New System.Windows.Forms.PictureBox()
        Me.imgSpot12 = New System.Windows.Forms.PictureBox()
        Me.imgSpot13 = New System.Windows.Forms.PictureBox()
        Me.imgSpot11 = New System.Windows.Forms.PictureBox()
        Me.imgSpot10 = New System.Windows.Forms.PictureBox()
        Me.imgSpot9 = New System.Windows.Forms.PictureBox()
        Me.imgSpot7 = New System.Windows.Forms.PictureBox()
        Me.imgSpot8 = New System.Windows.Forms.PictureBox()
        Me.imgSpot6 = New System.Windows.Forms.PictureBox()
        Me.imgSpot5 = New System.Windows.Forms.PictureBox()
        Me.imgSpot4 = New System.Windows.Forms.PictureBox()
        Me.imgSpot3 = New System.Windows.Forms.PictureBox()
        Me.imgSpot2 = New System.Windows.Forms.PictureBox()
        Me.imgBall = New System.Windows.Forms.PictureBox()
        Me.imgSpot1 = New System.Windows.Forms.PictureBox()
        Me.picPlayer5 = New System.Windows.Forms.PictureBox()
        Me.picPlayer4 = New System.Windows.Forms.PictureBox()
        Me.picPlayer3 = New System.Windows.Forms.PictureBox()
        Me.picPlayer2 = New System.Windows.Forms.PictureBox()
        Me.picPlayer1 = New System.Windows.Forms.PictureBox()
        Me.picCourt = New System.Windows.Forms.PictureBox()
        Me.fraPlaybook.SuspendLayout()
        Me.picHolder.SuspendLayout()
        CType(Me.imgSpot15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSpot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCourt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butClose
        '
        Me.butClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer), CType(CType(62, Byte), Integer))
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.butClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ForeColor = System.Drawing.Color.White
        Me.butClose.Location = New System.Drawing.Point(966, 12)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(24, 24)
        Me.butClose.TabIndex = 398
        Me.butClose.UseVisualStyleBackColor = False
        '
        'fraPlaybook
        '
        Me.fraPlaybook.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fraPlaybook.BackgroundImage = CType(resources.GetObject("fraPlaybook.BackgroundImage"), System.Drawing.Image)
        Me.fraPlaybook.Controls.Add(Me.labPlayName10)
        Me.fraPlaybook.Controls.Add(Me.labPlayName9)
        Me.fraPlaybook.Controls.Add(Me.labPlayName8)
        Me.fraPlaybook.Controls.Add(Me.labPlayName7)
        Me.fraPlaybook.Controls.Add(Me.labPlayName6)
        Me.fraPlaybook.Controls.Add(Me.labPlayName5)
        Me.fraPlaybook.Controls.Add(Me.labPlayName4)
        Me.fraPlaybook.Controls.Add(Me.labPlayName3)
        Me.fraPlaybook.Controls.Add(Me.labPlayName2)
        Me.fraPlaybook.Controls.Add(Me.labPlayName1)
        Me.fraPlaybook.Controls.Add(Me.butClosePlaybook)
        Me.fraPlaybook.Location = New System.Drawing.Point(77, 673)
        Me.fraPlaybook.Name = "fraPlaybook"
        Me.fraPlaybook.Size = New System.Drawing.Size(553, 339)
        Me.fraPlaybook.TabIndex = 399
        Me.fraPlaybook.Visible = False
        '
        'labPlayName10
        '
        Me.labPlayName10.AutoSize = True
        Me.labPlayName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName10.ForeColor = System.Drawing.Color.White
        Me.labPlayName10.Location = New System.Drawing.Point(40, 256)
        Me.labPlayName10.Name = "labPlayName10"
        Me.labPlayName10.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName10.TabIndex = 122
        Me.labPlayName10.Text = "PlayName"
        '
        'labPlayName9
        '
        Me.labPlayName9.AutoSize = True
        Me.labPlayName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName9.ForeColor = System.Drawing.Color.White
        Me.labPlayName9.Location = New System.Drawing.Point(40, 241)
        Me.labPlayName9.Name = "labPlayName9"
        Me.labPlayName9.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName9.TabIndex = 121
        Me.labPlayName9.Text = "PlayName"
        '
        'labPlayName8
        '
        Me.labPlayName8.AutoSize = True
        Me.labPlayName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName8.ForeColor = System.Drawing.Color.White
        Me.labPlayName8.Location = New System.Drawing.Point(40, 226)
        Me.labPlayName8.Name = "labPlayName8"
        Me.labPlayName8.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName8.TabIndex = 120
        Me.labPlayName8.Text = "PlayName"
        '
        'labPlayName7
        '
        Me.labPlayName7.AutoSize = True
        Me.labPlayName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName7.ForeColor = System.Drawing.Color.White
        Me.labPlayName7.Location = New System.Drawing.Point(39, 211)
        Me.labPlayName7.Name = "labPlayName7"
        Me.labPlayName7.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName7.TabIndex = 119
        Me.labPlayName7.Text = "PlayName"
        '
        'labPlayName6
        '
        Me.labPlayName6.AutoSize = True
        Me.labPlayName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName6.ForeColor = System.Drawing.Color.White
        Me.labPlayName6.Location = New System.Drawing.Point(39, 196)
        Me.labPlayName6.Name = "labPlayName6"
        Me.labPlayName6.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName6.TabIndex = 118
        Me.labPlayName6.Text = "PlayName"
        '
        'labPlayName5
        '
        Me.labPlayName5.AutoSize = True
        Me.labPlayName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName5.ForeColor = System.Drawing.Color.White
        Me.labPlayName5.Location = New System.Drawing.Point(39, 181)
        Me.labPlayName5.Name = "labPlayName5"
        Me.labPlayName5.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName5.TabIndex = 117
        Me.labPlayName5.Text = "PlayName"
        '
        'labPlayName4
        '
        Me.labPlayName4.AutoSize = True
        Me.labPlayName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName4.ForeColor = System.Drawing.Color.White
        Me.labPlayName4.Location = New System.Drawing.Point(39, 166)
        Me.labPlayName4.Name = "labPlayName4"
        Me.labPlayName4.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName4.TabIndex = 116
        Me.labPlayName4.Text = "PlayName"
        '
        'labPlayName3
        '
        Me.labPlayName3.AutoSize = True
        Me.labPlayName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName3.ForeColor = System.Drawing.Color.White
        Me.labPlayName3.Location = New System.Drawing.Point(39, 151)
        Me.labPlayName3.Name = "labPlayName3"
        Me.labPlayName3.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName3.TabIndex = 115
        Me.labPlayName3.Text = "PlayName"
        '
        'labPlayName2
        '
        Me.labPlayName2.AutoSize = True
        Me.labPlayName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName2.ForeColor = System.Drawing.Color.White
        Me.labPlayName2.Location = New System.Drawing.Point(38, 136)
        Me.labPlayName2.Name = "labPlayName2"
        Me.labPlayName2.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName2.TabIndex = 114
        Me.labPlayName2.Text = "PlayName"
        '
        'labPlayName1
        '
        Me.labPlayName1.AutoSize = True
        Me.labPlayName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.labPlayName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPlayName1.ForeColor = System.Drawing.Color.White
        Me.labPlayName1.Location = New System.Drawing.Point(38, 121)
        Me.labPlayName1.Name = "labPlayName1"
        Me.labPlayName1.Size = New System.Drawing.Size(60, 14)
        Me.labPlayName1.TabIndex = 113
        Me.labPlayName1.Text = "PlayName"
        '
        'butClosePlaybook
        '
        Me.butClosePlaybook.FlatAppearance.BorderSize = 0
        Me.butClosePlaybook.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClosePlaybook.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClosePlaybook.Location = New System.Drawing.Point(409, 292)
        Me.butClosePlaybook.Name = "butClosePlaybook"
        Me.butClosePlaybook.Size = New System.Drawing.Size(101, 21)
        Me.butClosePlaybook.TabIndex = 112
        Me.butClosePlaybook.Text = "Close"
        Me.butClosePlaybook.UseVisualStyleBackColor = True
        '
        'MoveTimer
        '
        Me.MoveTimer.Interval = 150
        '
        'butNewPlay
        '
        Me.butNewPlay.FlatAppearance.BorderSize = 0
        Me.butNewPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNewPlay.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNewPlay.Location = New System.Drawing.Point(12, 284)
        Me.butNewPlay.Name = "butNewPlay"
        Me.butNewPlay.Size = New System.Drawing.Size(105, 21)
        Me.butNewPlay.TabIndex = 401
        Me.butNewPlay.Text = "New Play"
        Me.butNewPlay.UseVisualStyleBackColor = True
        '
        'cmbPlays
        '
        Me.cmbPlays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlays.FormattingEnabled = True
        Me.cmbPlays.Location = New System.Drawing.Point(123, 283)
        Me.cmbPlays.Name = "cmbPlays"
        Me.cmbPlays.Size = New System.Drawing.Size(139, 22)
        Me.cmbPlays.TabIndex = 400
        '
        'butLoadPlay
        '
        Me.butLoadPlay.FlatAppearance.BorderSize = 0
        Me.butLoadPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butLoadPlay.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butLoadPlay.Location = New System.Drawing.Point(269, 284)
        Me.butLoadPlay.Name = "butLoadPlay"
        Me.butLoadPlay.Size = New System.Drawing.Size(105, 21)
        Me.butLoadPlay.TabIndex = 402
        Me.butLoadPlay.Text = "Load Play"
        Me.butLoadPlay.UseVisualStyleBackColor = True
        '
        'butSavePlay
        '
        Me.butSavePlay.Enabled = False
        Me.butSavePlay.FlatAppearance.BorderSize = 0
        Me.butSavePlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butSavePlay.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butSavePlay.Location = New System.Drawing.Point(380, 284)
        Me.butSavePlay.Name = "butSavePlay"
        Me.butSavePlay.Size = New System.Drawing.Size(105, 21)
        Me.butSavePlay.TabIndex = 403
        Me.butSavePlay.Text = "Save Play"
        Me.butSavePlay.UseVisualStyleBackColor = True
        '
        'butRunPlay
        '
        Me.butRunPlay.Enabled = False
        Me.butRunPlay.FlatAppearance.BorderSize = 0
        Me.butRunPlay.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butRunPlay.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butRunPlay.Location = New System.Drawing.Point(380, 323)
        Me.butRunPlay.Name = "butRunPlay"
        Me.butRunPlay.Size = New System.Drawing.Size(105, 21)
        Me.butRunPlay.TabIndex = 404
        Me.butRunPlay.Text = "Run Play"
        Me.butRunPlay.UseVisualStyleBackColor = True
        '
        'txtPlayName
        '
        Me.txtPlayName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPlayName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPlayName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlayName.Location = New System.Drawing.Point(50, 324)
        Me.txtPlayName.Name = "txtPlayName"
        Me.txtPlayName.Size = New System.Drawing.Size(187, 20)
        Me.txtPlayName.TabIndex = 405
        '
        'butAdd
        '
        Me.butAdd.Enabled = False
        Me.butAdd.FlatAppearance.BorderSize = 0
        Me.butAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAdd.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAdd.Location = New System.Drawing.Point(380, 372)
        Me.butAdd.Name = "butAdd"
        Me.butAdd.Size = New System.Drawing.Size(105, 21)
        Me.butAdd.TabIndex = 406
        Me.butAdd.Text = "Put in Playbook"
        Me.butAdd.UseVisualStyleBackColor = True
        '
        'cmbAction
        '
        Me.cmbAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAction.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAction.FormattingEnabled = True
        Me.cmbAction.Location = New System.Drawing.Point(135, 372)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Size = New System.Drawing.Size(139, 22)
        Me.cmbAction.TabIndex = 407
        '
        'cmbTarget
        '
        Me.cmbTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTarget.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTarget.FormattingEnabled = True
        Me.cmbTarget.Location = New System.Drawing.Point(135, 400)
        Me.cmbTarget.Name = "cmbTarget"
        Me.cmbTarget.Size = New System.Drawing.Size(139, 22)
        Me.cmbTarget.TabIndex = 408
        '
        'butNextStage
        '
        Me.butNextStage.Enabled = False
        Me.butNextStage.FlatAppearance.BorderSize = 0
        Me.butNextStage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butNextStage.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butNextStage.Location = New System.Drawing.Point(334, 521)
        Me.butNextStage.Name = "butNextStage"
        Me.butNextStage.Size = New System.Drawing.Size(105, 21)
        Me.butNextStage.TabIndex = 410
        Me.butNextStage.Text = "Next Stage"
        Me.butNextStage.UseVisualStyleBackColor = True
        '
        'butLastStage
        '
        Me.butLastStage.Enabled = False
        Me.butLastStage.FlatAppearance.BorderSize = 0
        Me.butLastStage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butLastStage.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butLastStage.Location = New System.Drawing.Point(223, 521)
        Me.butLastStage.Name = "butLastStage"
        Me.butLastStage.Size = New System.Drawing.Size(105, 21)
        Me.butLastStage.TabIndex = 409
        Me.butLastStage.Text = "Last Stage"
        Me.butLastStage.UseVisualStyleBackColor = True
        '
        'labStage
        '
        Me.labStage.BackColor = System.Drawing.Color.Transparent
        Me.labStage.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labStage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labStage.Location = New System.Drawing.Point(34, 475)
        Me.labStage.Name = "labStage"
        Me.labStage.Size = New System.Drawing.Size(83, 44)
        Me.labStage.TabIndex = 411
        Me.labStage.Text = "0"
        Me.labStage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picHolder
        '
        Me.picHolder.Controls.Add(Me.imgSpot15)
        Me.picHolder.Controls.Add(Me.imgSpot14)
        Me.picHolder.Controls.Add(Me.imgSpot12)
        Me.picHolder.Controls.Add(Me.imgSpot13)
        Me.picHolder.Controls.Add(Me.imgSpot11)
        Me.picHolder.Controls.Add(Me.imgSpot10)
        Me.picHolder.Controls.Add(Me.imgSpot9)
        Me.picHolder.Controls.Add(Me.imgSpot7)
        Me.picHolder.Controls.Add(Me.imgSpot8)
        Me.picHolder.Controls.Add(Me.imgSpot6)
        Me.picHolder.Controls.Add(Me.imgSpot5)
        Me.picHolder.Controls.Add(Me.imgSpot4)
        Me.picHolder.Controls.Add(Me.imgSpot3)
        Me.picHolder.Controls.Add(Me.imgSpot2)
        Me.picHolder.Controls.Add(Me.imgBall)
        Me.picHolder.Controls.Add(Me.imgSpot1)
        Me.picHolder.Controls.Add(Me.picPlayer5)
        Me.picHolder.Controls.Add(Me.picPlayer4)
        Me.picHolder.Controls.Add(Me.picPlayer3)
        Me.picHolder.Controls.Add(Me.picPlayer2)
        Me.picHolder.Controls.Add(Me.picPlayer1)
        Me.picHolder.Controls.Add(Me.picCourt)
        Me.picHolder.Location = New System.Drawing.Point(491, 58)
        Me.picHolder.Name = "picHolder"
        Me.picHolder.Size = New System.Drawing.Size(509, 628)
        Me.picHolder.TabIndex = 414
        '
        'imgSpot15
        '
        Me.imgSpot15.BackgroundImage = CType(resources.GetObject("imgSpot15.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot15.Location = New System.Drawing.Point(349, 293)
        Me.imgSpot15.Name = "imgSpot15"
        Me.imgSpot15.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot15.TabIndex = 435
        Me.imgSpot15.TabStop = False
        '
        'imgSpot14
        '
        Me.imgSpot14.BackgroundImage = CType(resources.GetObject("imgSpot14.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot14.Location = New System.Drawing.Point(237, 293)
        Me.imgSpot14.Name = "imgSpot14"
        Me.imgSpot14.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot14.TabIndex = 434
        Me.imgSpot14.TabStop = False
        '
        'imgSpot12
        '
        Me.imgSpot12.BackgroundImage = CType(resources.GetObject("imgSpot12.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot12.Location = New System.Drawing.Point(374, 374)
        Me.imgSpot12.Name = "imgSpot12"
        Me.imgSpot12.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot12.TabIndex = 433
        Me.imgSpot12.TabStop = False
        '
        'imgSpot13
        '
        Me.imgSpot13.BackgroundImage = CType(resources.GetObject("imgSpot13.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot13.Location = New System.Drawing.Point(374, 208)
        Me.imgSpot13.Name = "imgSpot13"
        Me.imgSpot13.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot13.TabIndex = 432
        Me.imgSpot13.TabStop = False
        '
        'imgSpot11
        '
        Me.imgSpot11.BackgroundImage = CType(resources.GetObject("imgSpot11.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot11.Location = New System.Drawing.Point(237, 208)
        Me.imgSpot11.Name = "imgSpot11"
        Me.imgSpot11.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot11.TabIndex = 431
        Me.imgSpot11.TabStop = False
        '
        'imgSpot10
        '
        Me.imgSpot10.BackgroundImage = CType(resources.GetObject("imgSpot10.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot10.Location = New System.Drawing.Point(237, 374)
        Me.imgSpot10.Name = "imgSpot10"
        Me.imgSpot10.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot10.TabIndex = 430
        Me.imgSpot10.TabStop = False
        '
        'imgSpot9
        '
        Me.imgSpot9.BackgroundImage = CType(resources.GetObject("imgSpot9.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot9.Location = New System.Drawing.Point(386, 134)
        Me.imgSpot9.Name = "imgSpot9"
        Me.imgSpot9.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot9.TabIndex = 429
        Me.imgSpot9.TabStop = False
        '
        'imgSpot7
        '
        Me.imgSpot7.BackgroundImage = CType(resources.GetObject("imgSpot7.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot7.Location = New System.Drawing.Point(258, 134)
        Me.imgSpot7.Name = "imgSpot7"
        Me.imgSpot7.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot7.TabIndex = 428
        Me.imgSpot7.TabStop = False
        '
        'imgSpot8
        '
        Me.imgSpot8.BackgroundImage = CType(resources.GetObject("imgSpot8.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot8.Location = New System.Drawing.Point(386, 436)
        Me.imgSpot8.Name = "imgSpot8"
        Me.imgSpot8.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot8.TabIndex = 427
        Me.imgSpot8.TabStop = False
        '
        'imgSpot6
        '
        Me.imgSpot6.BackgroundImage = CType(resources.GetObject("imgSpot6.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot6.Location = New System.Drawing.Point(258, 436)
        Me.imgSpot6.Name = "imgSpot6"
        Me.imgSpot6.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot6.TabIndex = 426
        Me.imgSpot6.TabStop = False
        '
        'imgSpot5
        '
        Me.imgSpot5.BackgroundImage = CType(resources.GetObject("imgSpot5.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot5.Location = New System.Drawing.Point(301, 56)
        Me.imgSpot5.Name = "imgSpot5"
        Me.imgSpot5.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot5.TabIndex = 425
        Me.imgSpot5.TabStop = False
        '
        'imgSpot4
        '
        Me.imgSpot4.BackgroundImage = CType(resources.GetObject("imgSpot4.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot4.Location = New System.Drawing.Point(301, 536)
        Me.imgSpot4.Name = "imgSpot4"
        Me.imgSpot4.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot4.TabIndex = 424
        Me.imgSpot4.TabStop = False
        '
        'imgSpot3
        '
        Me.imgSpot3.BackgroundImage = CType(resources.GetObject("imgSpot3.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot3.Location = New System.Drawing.Point(150, 114)
        Me.imgSpot3.Name = "imgSpot3"
        Me.imgSpot3.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot3.TabIndex = 423
        Me.imgSpot3.TabStop = False
        '
        'imgSpot2
        '
        Me.imgSpot2.BackgroundImage = CType(resources.GetObject("imgSpot2.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot2.Location = New System.Drawing.Point(150, 449)
        Me.imgSpot2.Name = "imgSpot2"
        Me.imgSpot2.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot2.TabIndex = 422
        Me.imgSpot2.TabStop = False
        '
        'imgBall
        '
        Me.imgBall.BackColor = System.Drawing.Color.Transparent
        Me.imgBall.Image = CType(resources.GetObject("imgBall.Image"), System.Drawing.Image)
        Me.imgBall.Location = New System.Drawing.Point(3, 25)
        Me.imgBall.Name = "imgBall"
        Me.imgBall.Size = New System.Drawing.Size(18, 18)
        Me.imgBall.TabIndex = 421
        Me.imgBall.TabStop = False
        '
        'imgSpot1
        '
        Me.imgSpot1.BackgroundImage = CType(resources.GetObject("imgSpot1.BackgroundImage"), System.Drawing.Image)
        Me.imgSpot1.Location = New System.Drawing.Point(114, 284)
        Me.imgSpot1.Name = "imgSpot1"
        Me.imgSpot1.Size = New System.Drawing.Size(25, 25)
        Me.imgSpot1.TabIndex = 420
        Me.imgSpot1.TabStop = False
        '
        'picPlayer5
        '
        Me.picPlayer5.BackColor = System.Drawing.Color.Black
        Me.picPlayer5.Image = CType(resources.GetObject("picPlayer5.Image"), System.Drawing.Image)
        Me.picPlayer5.Location = New System.Drawing.Point(211, 12)
        Me.picPlayer5.Name = "picPlayer5"
        Me.picPlayer5.Size = New System.Drawing.Size(40, 40)
        Me.picPlayer5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPlayer5.TabIndex = 419
        Me.picPlayer5.TabStop = False
        Me.picPlayer5.Visible = False
        '
        'picPlayer4
        '
        Me.picPlayer4.BackColor = System.Drawing.Color.Black
        Me.picPlayer4.Image = CType(resources.GetObject("picPlayer4.Image"), System.Drawing.Image)
        Me.picPlayer4.Location = New System.Drawing.Point(165, 12)
        Me.picPlayer4.Name = "picPlayer4"
        Me.picPlayer4.Size = New System.Drawing.Size(40, 40)
        Me.picPlayer4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPlayer4.TabIndex = 418
        Me.picPlayer4.TabStop = False
        Me.picPlayer4.Visible = False
        '
        'picPlayer3
        '
        Me.picPlayer3.BackColor = System.Drawing.Color.Black
        Me.picPlayer3.Image = CType(resources.GetObject("picPlayer3.Image"), System.Drawing.Image)
        Me.picPlayer3.Location = New System.Drawing.Point(119, 12)
        Me.picPlayer3.Name = "picPlayer3"
        Me.picPlayer3.Size = New System.Drawing.Size(40, 40)
        Me.picPlayer3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPlayer3.TabIndex = 417
        Me.picPlayer3.TabStop = False
        Me.picPlayer3.Visible = False
        '
        'picPlayer2
        '
        Me.picPlayer2.BackColor = System.Drawing.Color.Black
        Me.picPlayer2.Image = CType(resources.GetObject("picPlayer2.Image"), System.Drawing.Image)
        Me.picPlayer2.Location = New System.Drawing.Point(73, 12)
        Me.picPlayer2.Name = "picPlayer2"
        Me.picPlayer2.Size = New System.Drawing.Size(40, 40)
        Me.picPlayer2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPlayer2.TabIndex = 416
        Me.picPlayer2.TabStop = False
        Me.picPlayer2.Visible = False
        '
        'picPlayer1
        '
        Me.picPlayer1.BackColor = System.Drawing.Color.Black
        Me.picPlayer1.Image = CType(resources.GetObject("picPlayer1.Image"), System.Drawing.Image)
        Me.picPlayer1.Location = New System.Drawing.Point(27, 12)
        Me.picPlayer1.Name = "picPlayer1"
        Me.picPlayer1.Size = New System.Drawing.Size(40, 40)
        Me.picPlayer1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPlayer1.TabIndex = 415
        Me.picPlayer1.TabStop = False
        Me.picPlayer1.Visible = False
        '
        'picCourt
        '
        Me.picCourt.Image = CType(resources.GetObject("picCourt.Image"), System.Drawing.Image)
        Me.picCourt.Location = New System.Drawing.Point(-509, -12)
        Me.picCourt.Name = "picCourt"
        Me.picCourt.Size = New System.Drawing.Size(1018, 640)
        Me.picCourt.TabIndex = 414
        Me.picCourt.TabStop = False
        '
        'frmPlayEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraPlaybook)
        Me.Controls.Add(Me.picHolder)
        Me.Controls.Add(Me.labStage)
        Me.Controls.Add(Me.butNextStage)
        Me.Controls.Add(Me.butLastStage)
        Me.Controls.Add(Me.cmbTarget)
        Me.Controls.Add(Me.cmbAction)
        Me.Controls.Add(Me.butAdd)
        Me.Controls.Add(Me.txtPlayName)
        Me.Controls.Add(Me.butRunPlay)
        Me.Controls.Add(Me.butSavePlay)
        Me.Controls.Add(Me.butLoadPlay)
        Me.Controls.Add(Me.butNewPlay)
        Me.Controls.Add(Me.cmbPlays)
        Me.Controls.Add(Me.butClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlayEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraPlaybook.ResumeLayout(False)
        Me.fraPlaybook.PerformLayout()
        Me.picHolder.ResumeLayout(False)
        CType(Me.imgSpot15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSpot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCourt, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
