<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreate2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreate2))
        Me.BackImages = New System.Windows.Forms.ImageList(Me.components)
        Me.chkLocal = New System.Windows.Forms.CheckBox
        Me.chkGlobal = New System.Windows.Forms.CheckBox
        Me.chkNoTradeRestriction = New System.Windows.Forms.CheckBox
        Me.chkAllowHS = New System.Windows.Forms.CheckBox
        Me.chkNoForeign = New System.Windows.Forms.CheckBox
        Me.chkInitialDraft = New System.Windows.Forms.CheckBox
        Me.chkOutsideRookies = New System.Windows.Forms.CheckBox
        Me.chkRandomOwner = New System.Windows.Forms.CheckBox
        Me.chkAllowFire = New System.Windows.Forms.CheckBox
        Me.chkNoRatings = New System.Windows.Forms.CheckBox
        Me.butDDSCB = New System.Windows.Forms.Button
        Me.txtDDSCB = New System.Windows.Forms.TextBox
        Me.txtProChamp = New System.Windows.Forms.TextBox
        Me.txtDLChamp = New System.Windows.Forms.TextBox
        Me.txtEuroChamp1 = New System.Windows.Forms.TextBox
        Me.txtEuroChamp2 = New System.Windows.Forms.TextBox
        Me.butEdit = New System.Windows.Forms.Button
        Me.fraEdit = New System.Windows.Forms.Panel
        Me.butClose = New System.Windows.Forms.Button
        Me.txtEuroLg9 = New System.Windows.Forms.TextBox
        Me.txtEuroLg8 = New System.Windows.Forms.TextBox
        Me.txtEuroLg7 = New System.Windows.Forms.TextBox
        Me.txtEuroLg6 = New System.Windows.Forms.TextBox
        Me.txtEuroLg5 = New System.Windows.Forms.TextBox
        Me.txtEuroLg4 = New System.Windows.Forms.TextBox
        Me.txtEuroLg3 = New System.Windows.Forms.TextBox
        Me.txtEuroLg2 = New System.Windows.Forms.TextBox
        Me.txtEuroLg1 = New System.Windows.Forms.TextBox
        Me.txtDLDiv3 = New System.Windows.Forms.TextBox
        Me.txtDLDiv2 = New System.Windows.Forms.TextBox
        Me.txtDLDiv1 = New System.Windows.Forms.TextBox
        Me.txtDiv4NameC2 = New System.Windows.Forms.TextBox
        Me.txtDiv3NameC2 = New System.Windows.Forms.TextBox
        Me.txtDiv2NameC2 = New System.Windows.Forms.TextBox
        Me.txtDiv1NameC2 = New System.Windows.Forms.TextBox
        Me.txtDiv4NameC1 = New System.Windows.Forms.TextBox
        Me.txtDiv3NameC1 = New System.Windows.Forms.TextBox
        Me.txtDiv2NameC1 = New System.Windows.Forms.TextBox
        Me.txtDiv1NameC1 = New System.Windows.Forms.TextBox
        Me.txtConf2Name = New System.Windows.Forms.TextBox
        Me.txtConf1Name = New System.Windows.Forms.TextBox
        Me.CancelImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ResetImages = New System.Windows.Forms.ImageList(Me.components)
        Me.NextImages = New System.Windows.Forms.ImageList(Me.components)
        Me.butReset = New System.Windows.Forms.PictureBox
        Me.butCancel = New System.Windows.Forms.PictureBox
        Me.butNext = New System.Windows.Forms.PictureBox
        Me.butBack = New System.Windows.Forms.PictureBox
        Me.fraEdit.SuspendLayout()
        CType(Me.butReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackImages
        '
        Me.BackImages.ImageStream = CType(resources.GetObject("BackImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BackImages.TransparentColor = System.Drawing.Color.Transparent
        Me.BackImages.Images.SetKeyName(0, "button-back-normal.jpg")
        Me.BackImages.Images.SetKeyName(1, "button-back-over.jpg")
        Me.BackImages.Images.SetKeyName(2, "button-back-greyed.jpg")
        '
        'chkLocal
        '
        Me.chkLocal.AutoSize = True
        Me.chkLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkLocal.Location = New System.Drawing.Point(385, 305)
        Me.chkLocal.Name = "chkLocal"
        Me.chkLocal.Size = New System.Drawing.Size(15, 14)
        Me.chkLocal.TabIndex = 74
        Me.chkLocal.UseVisualStyleBackColor = False
        '
        'chkGlobal
        '
        Me.chkGlobal.AutoSize = True
        Me.chkGlobal.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkGlobal.Checked = True
        Me.chkGlobal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGlobal.Location = New System.Drawing.Point(385, 143)
        Me.chkGlobal.Name = "chkGlobal"
        Me.chkGlobal.Size = New System.Drawing.Size(15, 14)
        Me.chkGlobal.TabIndex = 73
        Me.chkGlobal.UseVisualStyleBackColor = False
        '
        'chkNoTradeRestriction
        '
        Me.chkNoTradeRestriction.AutoSize = True
        Me.chkNoTradeRestriction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkNoTradeRestriction.Location = New System.Drawing.Point(30, 121)
        Me.chkNoTradeRestriction.Name = "chkNoTradeRestriction"
        Me.chkNoTradeRestriction.Size = New System.Drawing.Size(15, 14)
        Me.chkNoTradeRestriction.TabIndex = 75
        Me.chkNoTradeRestriction.UseVisualStyleBackColor = False
        '
        'chkAllowHS
        '
        Me.chkAllowHS.AutoSize = True
        Me.chkAllowHS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkAllowHS.Location = New System.Drawing.Point(30, 141)
        Me.chkAllowHS.Name = "chkAllowHS"
        Me.chkAllowHS.Size = New System.Drawing.Size(15, 14)
        Me.chkAllowHS.TabIndex = 76
        Me.chkAllowHS.UseVisualStyleBackColor = False
        '
        'chkNoForeign
        '
        Me.chkNoForeign.AutoSize = True
        Me.chkNoForeign.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkNoForeign.Location = New System.Drawing.Point(30, 161)
        Me.chkNoForeign.Name = "chkNoForeign"
        Me.chkNoForeign.Size = New System.Drawing.Size(15, 14)
        Me.chkNoForeign.TabIndex = 77
        Me.chkNoForeign.UseVisualStyleBackColor = False
        '
        'chkInitialDraft
        '
        Me.chkInitialDraft.AutoSize = True
        Me.chkInitialDraft.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkInitialDraft.Location = New System.Drawing.Point(30, 183)
        Me.chkInitialDraft.Name = "chkInitialDraft"
        Me.chkInitialDraft.Size = New System.Drawing.Size(15, 14)
        Me.chkInitialDraft.TabIndex = 78
        Me.chkInitialDraft.UseVisualStyleBackColor = False
        '
        'chkOutsideRookies
        '
        Me.chkOutsideRookies.AutoSize = True
        Me.chkOutsideRookies.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkOutsideRookies.Location = New System.Drawing.Point(30, 301)
        Me.chkOutsideRookies.Name = "chkOutsideRookies"
        Me.chkOutsideRookies.Size = New System.Drawing.Size(15, 14)
        Me.chkOutsideRookies.TabIndex = 82
        Me.chkOutsideRookies.UseVisualStyleBackColor = False
        '
        'chkRandomOwner
        '
        Me.chkRandomOwner.AutoSize = True
        Me.chkRandomOwner.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkRandomOwner.Location = New System.Drawing.Point(30, 279)
        Me.chkRandomOwner.Name = "chkRandomOwner"
        Me.chkRandomOwner.Size = New System.Drawing.Size(15, 14)
        Me.chkRandomOwner.TabIndex = 81
        Me.chkRandomOwner.UseVisualStyleBackColor = False
        '
        'chkAllowFire
        '
        Me.chkAllowFire.AutoSize = True
        Me.chkAllowFire.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkAllowFire.Checked = True
        Me.chkAllowFire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowFire.Location = New System.Drawing.Point(30, 258)
        Me.chkAllowFire.Name = "chkAllowFire"
        Me.chkAllowFire.Size = New System.Drawing.Size(15, 14)
        Me.chkAllowFire.TabIndex = 80
        Me.chkAllowFire.UseVisualStyleBackColor = False
        '
        'chkNoRatings
        '
        Me.chkNoRatings.AutoSize = True
        Me.chkNoRatings.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkNoRatings.Location = New System.Drawing.Point(30, 237)
        Me.chkNoRatings.Name = "chkNoRatings"
        Me.chkNoRatings.Size = New System.Drawing.Size(15, 14)
        Me.chkNoRatings.TabIndex = 79
        Me.chkNoRatings.UseVisualStyleBackColor = False
        '
        'butDDSCB
        '
        Me.butDDSCB.Enabled = False
        Me.butDDSCB.FlatAppearance.BorderSize = 0
        Me.butDDSCB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDDSCB.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDDSCB.Location = New System.Drawing.Point(121, 469)
        Me.butDDSCB.Name = "butDDSCB"
        Me.butDDSCB.Size = New System.Drawing.Size(101, 21)
        Me.butDDSCB.TabIndex = 88
        Me.butDDSCB.Text = "Choose File"
        Me.butDDSCB.UseVisualStyleBackColor = True
        '
        'txtDDSCB
        '
        Me.txtDDSCB.BackColor = System.Drawing.Color.Gray
        Me.txtDDSCB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDDSCB.Location = New System.Drawing.Point(236, 344)
        Me.txtDDSCB.Name = "txtDDSCB"
        Me.txtDDSCB.Size = New System.Drawing.Size(88, 20)
        Me.txtDDSCB.TabIndex = 87
        Me.txtDDSCB.Text = "none"
        Me.txtDDSCB.Visible = False
        '
        'txtProChamp
        '
        Me.txtProChamp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtProChamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProChamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProChamp.Location = New System.Drawing.Point(730, 182)
        Me.txtProChamp.Name = "txtProChamp"
        Me.txtProChamp.Size = New System.Drawing.Size(175, 20)
        Me.txtProChamp.TabIndex = 89
        Me.txtProChamp.Text = "National Basketball Association"
        '
        'txtDLChamp
        '
        Me.txtDLChamp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDLChamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDLChamp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLChamp.Location = New System.Drawing.Point(730, 269)
        Me.txtDLChamp.Name = "txtDLChamp"
        Me.txtDLChamp.Size = New System.Drawing.Size(175, 20)
        Me.txtDLChamp.TabIndex = 90
        Me.txtDLChamp.Text = "National Basketball Association"
        '
        'txtEuroChamp1
        '
        Me.txtEuroChamp1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroChamp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroChamp1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroChamp1.Location = New System.Drawing.Point(730, 358)
        Me.txtEuroChamp1.Name = "txtEuroChamp1"
        Me.txtEuroChamp1.Size = New System.Drawing.Size(175, 20)
        Me.txtEuroChamp1.TabIndex = 91
        Me.txtEuroChamp1.Text = "National Basketball Association"
        '
        'txtEuroChamp2
        '
        Me.txtEuroChamp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroChamp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroChamp2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroChamp2.Location = New System.Drawing.Point(730, 394)
        Me.txtEuroChamp2.Name = "txtEuroChamp2"
        Me.txtEuroChamp2.Size = New System.Drawing.Size(175, 20)
        Me.txtEuroChamp2.TabIndex = 92
        Me.txtEuroChamp2.Text = "National Basketball Association"
        '
        'butEdit
        '
        Me.butEdit.FlatAppearance.BorderSize = 0
        Me.butEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butEdit.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butEdit.Location = New System.Drawing.Point(796, 438)
        Me.butEdit.Name = "butEdit"
        Me.butEdit.Size = New System.Drawing.Size(101, 21)
        Me.butEdit.TabIndex = 93
        Me.butEdit.Text = "Edit League"
        Me.butEdit.UseVisualStyleBackColor = True
        '
        'fraEdit
        '
        Me.fraEdit.BackColor = System.Drawing.Color.Silver
        Me.fraEdit.BackgroundImage = CType(resources.GetObject("fraEdit.BackgroundImage"), System.Drawing.Image)
        Me.fraEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.fraEdit.Controls.Add(Me.butClose)
        Me.fraEdit.Controls.Add(Me.txtEuroLg9)
        Me.fraEdit.Controls.Add(Me.txtEuroLg8)
        Me.fraEdit.Controls.Add(Me.txtEuroLg7)
        Me.fraEdit.Controls.Add(Me.txtEuroLg6)
        Me.fraEdit.Controls.Add(Me.txtEuroLg5)
        Me.fraEdit.Controls.Add(Me.txtEuroLg4)
        Me.fraEdit.Controls.Add(Me.txtEuroLg3)
        Me.fraEdit.Controls.Add(Me.txtEuroLg2)
        Me.fraEdit.Controls.Add(Me.txtEuroLg1)
        Me.fraEdit.Controls.Add(Me.txtDLDiv3)
        Me.fraEdit.Controls.Add(Me.txtDLDiv2)
        Me.fraEdit.Controls.Add(Me.txtDLDiv1)
        Me.fraEdit.Controls.Add(Me.txtDiv4NameC2)
        Me.fraEdit.Controls.Add(Me.txtDiv3NameC2)
        Me.fraEdit.Controls.Add(Me.txtDiv2NameC2)
        Me.fraEdit.Controls.Add(Me.txtDiv1NameC2)
        Me.fraEdit.Controls.Add(Me.txtDiv4NameC1)
        Me.fraEdit.Controls.Add(Me.txtDiv3NameC1)
        Me.fraEdit.Controls.Add(Me.txtDiv2NameC1)
        Me.fraEdit.Controls.Add(Me.txtDiv1NameC1)
        Me.fraEdit.Controls.Add(Me.txtConf2Name)
        Me.fraEdit.Controls.Add(Me.txtConf1Name)
        Me.fraEdit.Location = New System.Drawing.Point(211, 9)
        Me.fraEdit.Name = "fraEdit"
        Me.fraEdit.Size = New System.Drawing.Size(650, 600)
        Me.fraEdit.TabIndex = 94
        Me.fraEdit.Visible = False
        '
        'butClose
        '
        Me.butClose.FlatAppearance.BorderSize = 0
        Me.butClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butClose.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butClose.Location = New System.Drawing.Point(505, 565)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(101, 21)
        Me.butClose.TabIndex = 108
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'txtEuroLg9
        '
        Me.txtEuroLg9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg9.Location = New System.Drawing.Point(413, 327)
        Me.txtEuroLg9.Name = "txtEuroLg9"
        Me.txtEuroLg9.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg9.TabIndex = 107
        Me.txtEuroLg9.Text = "National Basketball Association"
        '
        'txtEuroLg8
        '
        Me.txtEuroLg8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg8.Location = New System.Drawing.Point(413, 301)
        Me.txtEuroLg8.Name = "txtEuroLg8"
        Me.txtEuroLg8.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg8.TabIndex = 106
        Me.txtEuroLg8.Text = "National Basketball Association"
        '
        'txtEuroLg7
        '
        Me.txtEuroLg7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg7.Location = New System.Drawing.Point(413, 275)
        Me.txtEuroLg7.Name = "txtEuroLg7"
        Me.txtEuroLg7.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg7.TabIndex = 105
        Me.txtEuroLg7.Text = "National Basketball Association"
        '
        'txtEuroLg6
        '
        Me.txtEuroLg6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg6.Location = New System.Drawing.Point(413, 249)
        Me.txtEuroLg6.Name = "txtEuroLg6"
        Me.txtEuroLg6.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg6.TabIndex = 104
        Me.txtEuroLg6.Text = "National Basketball Association"
        '
        'txtEuroLg5
        '
        Me.txtEuroLg5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg5.Location = New System.Drawing.Point(413, 223)
        Me.txtEuroLg5.Name = "txtEuroLg5"
        Me.txtEuroLg5.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg5.TabIndex = 103
        Me.txtEuroLg5.Text = "National Basketball Association"
        '
        'txtEuroLg4
        '
        Me.txtEuroLg4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg4.Location = New System.Drawing.Point(413, 197)
        Me.txtEuroLg4.Name = "txtEuroLg4"
        Me.txtEuroLg4.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg4.TabIndex = 102
        Me.txtEuroLg4.Text = "National Basketball Association"
        '
        'txtEuroLg3
        '
        Me.txtEuroLg3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg3.Location = New System.Drawing.Point(413, 171)
        Me.txtEuroLg3.Name = "txtEuroLg3"
        Me.txtEuroLg3.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg3.TabIndex = 101
        Me.txtEuroLg3.Text = "National Basketball Association"
        '
        'txtEuroLg2
        '
        Me.txtEuroLg2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg2.Location = New System.Drawing.Point(413, 145)
        Me.txtEuroLg2.Name = "txtEuroLg2"
        Me.txtEuroLg2.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg2.TabIndex = 100
        Me.txtEuroLg2.Text = "National Basketball Association"
        '
        'txtEuroLg1
        '
        Me.txtEuroLg1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtEuroLg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEuroLg1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEuroLg1.Location = New System.Drawing.Point(413, 119)
        Me.txtEuroLg1.Name = "txtEuroLg1"
        Me.txtEuroLg1.Size = New System.Drawing.Size(130, 20)
        Me.txtEuroLg1.TabIndex = 99
        Me.txtEuroLg1.Text = "National Basketball Association"
        '
        'txtDLDiv3
        '
        Me.txtDLDiv3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDLDiv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDLDiv3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLDiv3.Location = New System.Drawing.Point(413, 482)
        Me.txtDLDiv3.Name = "txtDLDiv3"
        Me.txtDLDiv3.Size = New System.Drawing.Size(130, 20)
        Me.txtDLDiv3.TabIndex = 98
        Me.txtDLDiv3.Text = "National Basketball Association"
        '
        'txtDLDiv2
        '
        Me.txtDLDiv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDLDiv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDLDiv2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLDiv2.Location = New System.Drawing.Point(413, 456)
        Me.txtDLDiv2.Name = "txtDLDiv2"
        Me.txtDLDiv2.Size = New System.Drawing.Size(130, 20)
        Me.txtDLDiv2.TabIndex = 97
        Me.txtDLDiv2.Text = "National Basketball Association"
        '
        'txtDLDiv1
        '
        Me.txtDLDiv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDLDiv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDLDiv1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLDiv1.Location = New System.Drawing.Point(413, 430)
        Me.txtDLDiv1.Name = "txtDLDiv1"
        Me.txtDLDiv1.Size = New System.Drawing.Size(130, 20)
        Me.txtDLDiv1.TabIndex = 96
        Me.txtDLDiv1.Text = "National Basketball Association"
        '
        'txtDiv4NameC2
        '
        Me.txtDiv4NameC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv4NameC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv4NameC2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv4NameC2.Location = New System.Drawing.Point(67, 416)
        Me.txtDiv4NameC2.Name = "txtDiv4NameC2"
        Me.txtDiv4NameC2.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv4NameC2.TabIndex = 95
        Me.txtDiv4NameC2.Text = "National Basketball Association"
        '
        'txtDiv3NameC2
        '
        Me.txtDiv3NameC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv3NameC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv3NameC2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv3NameC2.Location = New System.Drawing.Point(67, 390)
        Me.txtDiv3NameC2.Name = "txtDiv3NameC2"
        Me.txtDiv3NameC2.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv3NameC2.TabIndex = 94
        Me.txtDiv3NameC2.Text = "National Basketball Association"
        '
        'txtDiv2NameC2
        '
        Me.txtDiv2NameC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv2NameC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv2NameC2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv2NameC2.Location = New System.Drawing.Point(67, 366)
        Me.txtDiv2NameC2.Name = "txtDiv2NameC2"
        Me.txtDiv2NameC2.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv2NameC2.TabIndex = 93
        Me.txtDiv2NameC2.Text = "National Basketball Association"
        '
        'txtDiv1NameC2
        '
        Me.txtDiv1NameC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv1NameC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv1NameC2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv1NameC2.Location = New System.Drawing.Point(67, 341)
        Me.txtDiv1NameC2.Name = "txtDiv1NameC2"
        Me.txtDiv1NameC2.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv1NameC2.TabIndex = 92
        Me.txtDiv1NameC2.Text = "National Basketball Association"
        '
        'txtDiv4NameC1
        '
        Me.txtDiv4NameC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv4NameC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv4NameC1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv4NameC1.Location = New System.Drawing.Point(67, 297)
        Me.txtDiv4NameC1.Name = "txtDiv4NameC1"
        Me.txtDiv4NameC1.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv4NameC1.TabIndex = 91
        Me.txtDiv4NameC1.Text = "National Basketball Association"
        '
        'txtDiv3NameC1
        '
        Me.txtDiv3NameC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv3NameC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv3NameC1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv3NameC1.Location = New System.Drawing.Point(67, 271)
        Me.txtDiv3NameC1.Name = "txtDiv3NameC1"
        Me.txtDiv3NameC1.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv3NameC1.TabIndex = 90
        Me.txtDiv3NameC1.Text = "National Basketball Association"
        '
        'txtDiv2NameC1
        '
        Me.txtDiv2NameC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv2NameC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv2NameC1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv2NameC1.Location = New System.Drawing.Point(67, 247)
        Me.txtDiv2NameC1.Name = "txtDiv2NameC1"
        Me.txtDiv2NameC1.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv2NameC1.TabIndex = 89
        Me.txtDiv2NameC1.Text = "National Basketball Association"
        '
        'txtDiv1NameC1
        '
        Me.txtDiv1NameC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDiv1NameC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiv1NameC1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiv1NameC1.Location = New System.Drawing.Point(67, 222)
        Me.txtDiv1NameC1.Name = "txtDiv1NameC1"
        Me.txtDiv1NameC1.Size = New System.Drawing.Size(135, 20)
        Me.txtDiv1NameC1.TabIndex = 88
        Me.txtDiv1NameC1.Text = "National Basketball Association"
        '
        'txtConf2Name
        '
        Me.txtConf2Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConf2Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConf2Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConf2Name.Location = New System.Drawing.Point(67, 150)
        Me.txtConf2Name.Name = "txtConf2Name"
        Me.txtConf2Name.Size = New System.Drawing.Size(162, 20)
        Me.txtConf2Name.TabIndex = 87
        Me.txtConf2Name.Text = "National Basketball Association"
        '
        'txtConf1Name
        '
        Me.txtConf1Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtConf1Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConf1Name.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConf1Name.Location = New System.Drawing.Point(67, 124)
        Me.txtConf1Name.Name = "txtConf1Name"
        Me.txtConf1Name.Size = New System.Drawing.Size(162, 20)
        Me.txtConf1Name.TabIndex = 86
        Me.txtConf1Name.Text = "National Basketball Association"
        '
        'CancelImages
        '
        Me.CancelImages.ImageStream = CType(resources.GetObject("CancelImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CancelImages.TransparentColor = System.Drawing.Color.Transparent
        Me.CancelImages.Images.SetKeyName(0, "button-cancel-normal.jpg")
        Me.CancelImages.Images.SetKeyName(1, "button-cancel-over_07.jpg")
        Me.CancelImages.Images.SetKeyName(2, "button-cancel-greyed.jpg")
        '
        'ResetImages
        '
        Me.ResetImages.ImageStream = CType(resources.GetObject("ResetImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ResetImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ResetImages.Images.SetKeyName(0, "button-reset-normal.jpg")
        Me.ResetImages.Images.SetKeyName(1, "button-reset-over.jpg")
        Me.ResetImages.Images.SetKeyName(2, "button-reset-greyed.jpg")
        '
        'NextImages
        '
        Me.NextImages.ImageStream = CType(resources.GetObject("NextImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.NextImages.TransparentColor = System.Drawing.Color.Transparent
        Me.NextImages.Images.SetKeyName(0, "button-next-normal.jpg")
        Me.NextImages.Images.SetKeyName(1, "button-next-over.jpg")
        Me.NextImages.Images.SetKeyName(2, "button-next-greyed.jpg")
        '
        'butReset
        '
        Me.butReset.BackColor = System.Drawing.Color.Transparent
        Me.butReset.Image = CType(resources.GetObject("butReset.Image"), System.Drawing.Image)
        Me.butReset.Location = New System.Drawing.Point(432, 9)
        Me.butReset.Name = "butReset"
        Me.butReset.Size = New System.Drawing.Size(26, 26)
        Me.butReset.TabIndex = 98
        Me.butReset.TabStop = False
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Transparent
        Me.butCancel.Image = CType(resources.GetObject("butCancel.Image"), System.Drawing.Image)
        Me.butCancel.Location = New System.Drawing.Point(578, 9)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(24, 26)
        Me.butCancel.TabIndex = 97
        Me.butCancel.TabStop = False
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.Color.Transparent
        Me.butNext.Image = CType(resources.GetObject("butNext.Image"), System.Drawing.Image)
        Me.butNext.Location = New System.Drawing.Point(528, 9)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(26, 26)
        Me.butNext.TabIndex = 96
        Me.butNext.TabStop = False
        '
        'butBack
        '
        Me.butBack.BackColor = System.Drawing.Color.Transparent
        Me.butBack.Image = CType(resources.GetObject("butBack.Image"), System.Drawing.Image)
        Me.butBack.Location = New System.Drawing.Point(478, 9)
        Me.butBack.Name = "butBack"
        Me.butBack.Size = New System.Drawing.Size(26, 26)
        Me.butBack.TabIndex = 95
        Me.butBack.TabStop = False
        '
        'frmCreate2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 625)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraEdit)
        Me.Controls.Add(Me.butNext)
        Me.Controls.Add(Me.butReset)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butBack)
        Me.Controls.Add(Me.butEdit)
        Me.Controls.Add(Me.txtEuroChamp2)
        Me.Controls.Add(Me.txtEuroChamp1)
        Me.Controls.Add(Me.txtDLChamp)
        Me.Controls.Add(Me.txtProChamp)
        Me.Controls.Add(Me.butDDSCB)
        Me.Controls.Add(Me.txtDDSCB)
        Me.Controls.Add(Me.chkOutsideRookies)
        Me.Controls.Add(Me.chkRandomOwner)
        Me.Controls.Add(Me.chkAllowFire)
        Me.Controls.Add(Me.chkNoRatings)
        Me.Controls.Add(Me.chkInitialDraft)
        Me.Controls.Add(Me.chkNoForeign)
        Me.Controls.Add(Me.chkAllowHS)
        Me.Controls.Add(Me.chkNoTradeRestriction)
        Me.Controls.Add(Me.chkLocal)
        Me.Controls.Add(Me.chkGlobal)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreate2"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraEdit.ResumeLayout(False)
        Me.fraEdit.PerformLayout()
        CType(Me.butReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.butBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BackImages As System.Windows.Forms.ImageList
    Friend WithEvents chkLocal As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoTradeRestriction As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowHS As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoForeign As System.Windows.Forms.CheckBox
    Friend WithEvents chkInitialDraft As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutsideRookies As System.Windows.Forms.CheckBox
    Friend WithEvents chkRandomOwner As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowFire As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoRatings As System.Windows.Forms.CheckBox
    Friend WithEvents butDDSCB As System.Windows.Forms.Button
    Friend WithEvents txtDDSCB As System.Windows.Forms.TextBox
    Friend WithEvents txtProChamp As System.Windows.Forms.TextBox
    Friend WithEvents txtDLChamp As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroChamp1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroChamp2 As System.Windows.Forms.TextBox
    Friend WithEvents butEdit As System.Windows.Forms.Button
    Friend WithEvents fraEdit As System.Windows.Forms.Panel
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents txtEuroLg9 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg8 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg7 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg6 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg5 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEuroLg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDLDiv3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDLDiv2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDLDiv1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv4NameC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv3NameC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv2NameC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv1NameC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv4NameC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv3NameC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv2NameC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDiv1NameC1 As System.Windows.Forms.TextBox
    Friend WithEvents txtConf2Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConf1Name As System.Windows.Forms.TextBox
    Friend WithEvents CancelImages As System.Windows.Forms.ImageList
    Friend WithEvents ResetImages As System.Windows.Forms.ImageList
    Friend WithEvents NextImages As System.Windows.Forms.ImageList
    Friend WithEvents butReset As System.Windows.Forms.PictureBox
    Friend WithEvents butCancel As System.Windows.Forms.PictureBox
    Friend WithEvents butNext As System.Windows.Forms.PictureBox
    Friend WithEvents butBack As System.Windows.Forms.PictureBox
End Class
