<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartingLineups
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtGame = New System.Windows.Forms.TextBox()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butTipOff = New System.Windows.Forms.Button()
        Me.imgHomeLogo = New System.Windows.Forms.PictureBox()
        Me.imgAwayLogo = New System.Windows.Forms.PictureBox()
        Me.labHomeTeam1 = New System.Windows.Forms.Label()
        Me.labAwayTeam1 = New System.Windows.Forms.Label()
        Me.labHomeTeam0 = New System.Windows.Forms.Label()
        Me.labAwayTeam0 = New System.Windows.Forms.Label()
        Me.imgAwayPlayer1 = New System.Windows.Forms.PictureBox()
        Me.imgAwayPlayer2 = New System.Windows.Forms.PictureBox()
        Me.imgAwayPlayer3 = New System.Windows.Forms.PictureBox()
        Me.imgAwayPlayer4 = New System.Windows.Forms.PictureBox()
        Me.imgAwayPlayer5 = New System.Windows.Forms.PictureBox()
        Me.labAwayNum1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labAwayFN1 = New System.Windows.Forms.Label()
        Me.labAwayLN1 = New System.Windows.Forms.Label()
        Me.labAwayLN2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labAwayFN2 = New System.Windows.Forms.Label()
        Me.labAwayNum2 = New System.Windows.Forms.Label()
        Me.labAwayLN3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.labAwayFN3 = New System.Windows.Forms.Label()
        Me.labAwayNum3 = New System.Windows.Forms.Label()
        Me.labAwayLN4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.labAwayFN4 = New System.Windows.Forms.Label()
        Me.labAwayNum4 = New System.Windows.Forms.Label()
        Me.labAwayLN5 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.labAwayFN5 = New System.Windows.Forms.Label()
        Me.labAwayNum5 = New System.Windows.Forms.Label()
        Me.labHomeLN5 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.labHomeFN5 = New System.Windows.Forms.Label()
        Me.labHomeNum5 = New System.Windows.Forms.Label()
        Me.labHomeLN4 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.labHomeFN4 = New System.Windows.Forms.Label()
        Me.labHomeNum4 = New System.Windows.Forms.Label()
        Me.labHomeLN3 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.labHomeFN3 = New System.Windows.Forms.Label()
        Me.labHomeNum3 = New System.Windows.Forms.Label()
        Me.labHomeLN2 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.labHomeFN2 = New System.Windows.Forms.Label()
        Me.labHomeNum2 = New System.Windows.Forms.Label()
        Me.labHomeLN1 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.labHomeFN1 = New System.Windows.Forms.Label()
        Me.labHomeNum1 = New System.Windows.Forms.Label()
        Me.imgHomePlayer5 = New System.Windows.Forms.PictureBox()
        Me.imgHomePlayer4 = New System.Windows.Forms.PictureBox()
        Me.imgHomePlayer3 = New System.Windows.Forms.PictureBox()
        Me.imgHomePlayer2 = New System.Windows.Forms.PictureBox()
        Me.imgHomePlayer1 = New System.Windows.Forms.PictureBox()
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayPlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayPlayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayPlayer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgAwayPlayer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomePlayer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomePlayer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomePlayer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomePlayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgHomePlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtGame
        '
        Me.txtGame.Location = New System.Drawing.Point(21, 12)
        Me.txtGame.Name = "txtGame"
        Me.txtGame.Size = New System.Drawing.Size(10, 20)
        Me.txtGame.TabIndex = 0
        Me.txtGame.Visible = False
        '
        'butCancel
        '
        Me.butCancel.FlatAppearance.BorderSize = 0
        Me.butCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butCancel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butCancel.Location = New System.Drawing.Point(514, 587)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(101, 21)
        Me.butCancel.TabIndex = 116
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butTipOff
        '
        Me.butTipOff.FlatAppearance.BorderSize = 0
        Me.butTipOff.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butTipOff.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butTipOff.Location = New System.Drawing.Point(413, 587)
        Me.butTipOff.Name = "butTipOff"
        Me.butTipOff.Size = New System.Drawing.Size(101, 21)
        Me.butTipOff.TabIndex = 115
        Me.butTipOff.Text = "Tip Off"
        Me.butTipOff.UseVisualStyleBackColor = True
        '
        'imgHomeLogo
        '
        Me.imgHomeLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgHomeLogo.Location = New System.Drawing.Point(587, 72)
        Me.imgHomeLogo.Name = "imgHomeLogo"
        Me.imgHomeLogo.Size = New System.Drawing.Size(75, 75)
        Me.imgHomeLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomeLogo.TabIndex = 118
        Me.imgHomeLogo.TabStop = False
        '
        'imgAwayLogo
        '
        Me.imgAwayLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayLogo.Location = New System.Drawing.Point(138, 72)
        Me.imgAwayLogo.Name = "imgAwayLogo"
        Me.imgAwayLogo.Size = New System.Drawing.Size(75, 75)
        Me.imgAwayLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayLogo.TabIndex = 117
        Me.imgAwayLogo.TabStop = False
        '
        'labHomeTeam1
        '
        Me.labHomeTeam1.AutoSize = True
        Me.labHomeTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam1.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam1.Location = New System.Drawing.Point(668, 106)
        Me.labHomeTeam1.Name = "labHomeTeam1"
        Me.labHomeTeam1.Size = New System.Drawing.Size(130, 24)
        Me.labHomeTeam1.TabIndex = 137
        Me.labHomeTeam1.Text = "HOMETEAM"
        '
        'labAwayTeam1
        '
        Me.labAwayTeam1.AutoSize = True
        Me.labAwayTeam1.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam1.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam1.Location = New System.Drawing.Point(219, 106)
        Me.labAwayTeam1.Name = "labAwayTeam1"
        Me.labAwayTeam1.Size = New System.Drawing.Size(133, 24)
        Me.labAwayTeam1.TabIndex = 136
        Me.labAwayTeam1.Text = "AWAYTEAM"
        '
        'labHomeTeam0
        '
        Me.labHomeTeam0.AutoSize = True
        Me.labHomeTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labHomeTeam0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeTeam0.ForeColor = System.Drawing.Color.White
        Me.labHomeTeam0.Location = New System.Drawing.Point(668, 82)
        Me.labHomeTeam0.Name = "labHomeTeam0"
        Me.labHomeTeam0.Size = New System.Drawing.Size(102, 24)
        Me.labHomeTeam0.TabIndex = 135
        Me.labHomeTeam0.Text = "homecity"
        '
        'labAwayTeam0
        '
        Me.labAwayTeam0.AutoSize = True
        Me.labAwayTeam0.BackColor = System.Drawing.Color.Transparent
        Me.labAwayTeam0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayTeam0.ForeColor = System.Drawing.Color.White
        Me.labAwayTeam0.Location = New System.Drawing.Point(219, 82)
        Me.labAwayTeam0.Name = "labAwayTeam0"
        Me.labAwayTeam0.Size = New System.Drawing.Size(95, 24)
        Me.labAwayTeam0.TabIndex = 134
        Me.labAwayTeam0.Text = "awaycity"
        '
        'imgAwayPlayer1
        '
        Me.imgAwayPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayPlayer1.Location = New System.Drawing.Point(148, 174)
        Me.imgAwayPlayer1.Name = "imgAwayPlayer1"
        Me.imgAwayPlayer1.Size = New System.Drawing.Size(52, 72)
        Me.imgAwayPlayer1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayPlayer1.TabIndex = 269
        Me.imgAwayPlayer1.TabStop = False
        '
        'imgAwayPlayer2
        '
        Me.imgAwayPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayPlayer2.Location = New System.Drawing.Point(148, 252)
        Me.imgAwayPlayer2.Name = "imgAwayPlayer2"
        Me.imgAwayPlayer2.Size = New System.Drawing.Size(52, 72)
        Me.imgAwayPlayer2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayPlayer2.TabIndex = 270
        Me.imgAwayPlayer2.TabStop = False
        '
        'imgAwayPlayer3
        '
        Me.imgAwayPlayer3.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayPlayer3.Location = New System.Drawing.Point(148, 330)
        Me.imgAwayPlayer3.Name = "imgAwayPlayer3"
        Me.imgAwayPlayer3.Size = New System.Drawing.Size(52, 72)
        Me.imgAwayPlayer3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayPlayer3.TabIndex = 271
        Me.imgAwayPlayer3.TabStop = False
        '
        'imgAwayPlayer4
        '
        Me.imgAwayPlayer4.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayPlayer4.Location = New System.Drawing.Point(148, 408)
        Me.imgAwayPlayer4.Name = "imgAwayPlayer4"
        Me.imgAwayPlayer4.Size = New System.Drawing.Size(52, 72)
        Me.imgAwayPlayer4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayPlayer4.TabIndex = 272
        Me.imgAwayPlayer4.TabStop = False
        '
        'imgAwayPlayer5
        '
        Me.imgAwayPlayer5.BackColor = System.Drawing.Color.Transparent
        Me.imgAwayPlayer5.Location = New System.Drawing.Point(148, 486)
        Me.imgAwayPlayer5.Name = "imgAwayPlayer5"
        Me.imgAwayPlayer5.Size = New System.Drawing.Size(52, 72)
        Me.imgAwayPlayer5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAwayPlayer5.TabIndex = 273
        Me.imgAwayPlayer5.TabStop = False
        '
        'labAwayNum1
        '
        Me.labAwayNum1.AutoSize = True
        Me.labAwayNum1.BackColor = System.Drawing.Color.Transparent
        Me.labAwayNum1.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayNum1.ForeColor = System.Drawing.Color.White
        Me.labAwayNum1.Location = New System.Drawing.Point(206, 182)
        Me.labAwayNum1.Name = "labAwayNum1"
        Me.labAwayNum1.Size = New System.Drawing.Size(78, 56)
        Me.labAwayNum1.TabIndex = 274
        Me.labAwayNum1.Text = "55"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(273, 212)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 18)
        Me.Label2.TabIndex = 276
        Me.Label2.Text = "point guard"
        '
        'labAwayFN1
        '
        Me.labAwayFN1.AutoSize = True
        Me.labAwayFN1.BackColor = System.Drawing.Color.Transparent
        Me.labAwayFN1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayFN1.ForeColor = System.Drawing.Color.White
        Me.labAwayFN1.Location = New System.Drawing.Point(273, 188)
        Me.labAwayFN1.Name = "labAwayFN1"
        Me.labAwayFN1.Size = New System.Drawing.Size(67, 22)
        Me.labAwayFN1.TabIndex = 275
        Me.labAwayFN1.Text = "fname"
        '
        'labAwayLN1
        '
        Me.labAwayLN1.AutoSize = True
        Me.labAwayLN1.BackColor = System.Drawing.Color.Transparent
        Me.labAwayLN1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayLN1.ForeColor = System.Drawing.Color.White
        Me.labAwayLN1.Location = New System.Drawing.Point(336, 188)
        Me.labAwayLN1.Name = "labAwayLN1"
        Me.labAwayLN1.Size = New System.Drawing.Size(66, 22)
        Me.labAwayLN1.TabIndex = 277
        Me.labAwayLN1.Text = "lname"
        '
        'labAwayLN2
        '
        Me.labAwayLN2.AutoSize = True
        Me.labAwayLN2.BackColor = System.Drawing.Color.Transparent
        Me.labAwayLN2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayLN2.ForeColor = System.Drawing.Color.White
        Me.labAwayLN2.Location = New System.Drawing.Point(336, 266)
        Me.labAwayLN2.Name = "labAwayLN2"
        Me.labAwayLN2.Size = New System.Drawing.Size(66, 22)
        Me.labAwayLN2.TabIndex = 281
        Me.labAwayLN2.Text = "lname"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(273, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 18)
        Me.Label6.TabIndex = 280
        Me.Label6.Text = "shooting guard"
        '
        'labAwayFN2
        '
        Me.labAwayFN2.AutoSize = True
        Me.labAwayFN2.BackColor = System.Drawing.Color.Transparent
        Me.labAwayFN2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayFN2.ForeColor = System.Drawing.Color.White
        Me.labAwayFN2.Location = New System.Drawing.Point(273, 266)
        Me.labAwayFN2.Name = "labAwayFN2"
        Me.labAwayFN2.Size = New System.Drawing.Size(67, 22)
        Me.labAwayFN2.TabIndex = 279
        Me.labAwayFN2.Text = "fname"
        '
        'labAwayNum2
        '
        Me.labAwayNum2.AutoSize = True
        Me.labAwayNum2.BackColor = System.Drawing.Color.Transparent
        Me.labAwayNum2.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayNum2.ForeColor = System.Drawing.Color.White
        Me.labAwayNum2.Location = New System.Drawing.Point(206, 260)
        Me.labAwayNum2.Name = "labAwayNum2"
        Me.labAwayNum2.Size = New System.Drawing.Size(78, 56)
        Me.labAwayNum2.TabIndex = 278
        Me.labAwayNum2.Text = "55"
        '
        'labAwayLN3
        '
        Me.labAwayLN3.AutoSize = True
        Me.labAwayLN3.BackColor = System.Drawing.Color.Transparent
        Me.labAwayLN3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayLN3.ForeColor = System.Drawing.Color.White
        Me.labAwayLN3.Location = New System.Drawing.Point(336, 344)
        Me.labAwayLN3.Name = "labAwayLN3"
        Me.labAwayLN3.Size = New System.Drawing.Size(66, 22)
        Me.labAwayLN3.TabIndex = 285
        Me.labAwayLN3.Text = "lname"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(273, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 18)
        Me.Label10.TabIndex = 284
        Me.Label10.Text = "small forward"
        '
        'labAwayFN3
        '
        Me.labAwayFN3.AutoSize = True
        Me.labAwayFN3.BackColor = System.Drawing.Color.Transparent
        Me.labAwayFN3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayFN3.ForeColor = System.Drawing.Color.White
        Me.labAwayFN3.Location = New System.Drawing.Point(273, 344)
        Me.labAwayFN3.Name = "labAwayFN3"
        Me.labAwayFN3.Size = New System.Drawing.Size(67, 22)
        Me.labAwayFN3.TabIndex = 283
        Me.labAwayFN3.Text = "fname"
        '
        'labAwayNum3
        '
        Me.labAwayNum3.AutoSize = True
        Me.labAwayNum3.BackColor = System.Drawing.Color.Transparent
        Me.labAwayNum3.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayNum3.ForeColor = System.Drawing.Color.White
        Me.labAwayNum3.Location = New System.Drawing.Point(206, 338)
        Me.labAwayNum3.Name = "labAwayNum3"
        Me.labAwayNum3.Size = New System.Drawing.Size(78, 56)
        Me.labAwayNum3.TabIndex = 282
        Me.labAwayNum3.Text = "55"
        '
        'labAwayLN4
        '
        Me.labAwayLN4.AutoSize = True
        Me.labAwayLN4.BackColor = System.Drawing.Color.Transparent
        Me.labAwayLN4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayLN4.ForeColor = System.Drawing.Color.White
        Me.labAwayLN4.Location = New System.Drawing.Point(336, 422)
        Me.labAwayLN4.Name = "labAwayLN4"
        Me.labAwayLN4.Size = New System.Drawing.Size(66, 22)
        Me.labAwayLN4.TabIndex = 289
        Me.labAwayLN4.Text = "lname"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(273, 446)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 18)
        Me.Label14.TabIndex = 288
        Me.Label14.Text = "power forward"
        '
        'labAwayFN4
        '
        Me.labAwayFN4.AutoSize = True
        Me.labAwayFN4.BackColor = System.Drawing.Color.Transparent
        Me.labAwayFN4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayFN4.ForeColor = System.Drawing.Color.White
        Me.labAwayFN4.Location = New System.Drawing.Point(273, 422)
        Me.labAwayFN4.Name = "labAwayFN4"
        Me.labAwayFN4.Size = New System.Drawing.Size(67, 22)
        Me.labAwayFN4.TabIndex = 287
        Me.labAwayFN4.Text = "fname"
        '
        'labAwayNum4
        '
        Me.labAwayNum4.AutoSize = True
        Me.labAwayNum4.BackColor = System.Drawing.Color.Transparent
        Me.labAwayNum4.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayNum4.ForeColor = System.Drawing.Color.White
        Me.labAwayNum4.Location = New System.Drawing.Point(206, 416)
        Me.labAwayNum4.Name = "labAwayNum4"
        Me.labAwayNum4.Size = New System.Drawing.Size(78, 56)
        Me.labAwayNum4.TabIndex = 286
        Me.labAwayNum4.Text = "55"
        '
        'labAwayLN5
        '
        Me.labAwayLN5.AutoSize = True
        Me.labAwayLN5.BackColor = System.Drawing.Color.Transparent
        Me.labAwayLN5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayLN5.ForeColor = System.Drawing.Color.White
        Me.labAwayLN5.Location = New System.Drawing.Point(336, 500)
        Me.labAwayLN5.Name = "labAwayLN5"
        Me.labAwayLN5.Size = New System.Drawing.Size(66, 22)
        Me.labAwayLN5.TabIndex = 293
        Me.labAwayLN5.Text = "lname"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(295, 524)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(54, 18)
        Me.Label18.TabIndex = 292
        Me.Label18.Text = "center"
        '
        'labAwayFN5
        '
        Me.labAwayFN5.AutoSize = True
        Me.labAwayFN5.BackColor = System.Drawing.Color.Transparent
        Me.labAwayFN5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayFN5.ForeColor = System.Drawing.Color.White
        Me.labAwayFN5.Location = New System.Drawing.Point(273, 500)
        Me.labAwayFN5.Name = "labAwayFN5"
        Me.labAwayFN5.Size = New System.Drawing.Size(67, 22)
        Me.labAwayFN5.TabIndex = 291
        Me.labAwayFN5.Text = "fname"
        '
        'labAwayNum5
        '
        Me.labAwayNum5.AutoSize = True
        Me.labAwayNum5.BackColor = System.Drawing.Color.Transparent
        Me.labAwayNum5.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAwayNum5.ForeColor = System.Drawing.Color.White
        Me.labAwayNum5.Location = New System.Drawing.Point(206, 494)
        Me.labAwayNum5.Name = "labAwayNum5"
        Me.labAwayNum5.Size = New System.Drawing.Size(78, 56)
        Me.labAwayNum5.TabIndex = 290
        Me.labAwayNum5.Text = "55"
        '
        'labHomeLN5
        '
        Me.labHomeLN5.AutoSize = True
        Me.labHomeLN5.BackColor = System.Drawing.Color.Transparent
        Me.labHomeLN5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeLN5.ForeColor = System.Drawing.Color.White
        Me.labHomeLN5.Location = New System.Drawing.Point(788, 500)
        Me.labHomeLN5.Name = "labHomeLN5"
        Me.labHomeLN5.Size = New System.Drawing.Size(66, 22)
        Me.labHomeLN5.TabIndex = 318
        Me.labHomeLN5.Text = "lname"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(748, 524)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 18)
        Me.Label22.TabIndex = 317
        Me.Label22.Text = "center"
        '
        'labHomeFN5
        '
        Me.labHomeFN5.AutoSize = True
        Me.labHomeFN5.BackColor = System.Drawing.Color.Transparent
        Me.labHomeFN5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeFN5.ForeColor = System.Drawing.Color.White
        Me.labHomeFN5.Location = New System.Drawing.Point(725, 500)
        Me.labHomeFN5.Name = "labHomeFN5"
        Me.labHomeFN5.Size = New System.Drawing.Size(67, 22)
        Me.labHomeFN5.TabIndex = 316
        Me.labHomeFN5.Text = "fname"
        '
        'labHomeNum5
        '
        Me.labHomeNum5.AutoSize = True
        Me.labHomeNum5.BackColor = System.Drawing.Color.Transparent
        Me.labHomeNum5.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeNum5.ForeColor = System.Drawing.Color.White
        Me.labHomeNum5.Location = New System.Drawing.Point(658, 494)
        Me.labHomeNum5.Name = "labHomeNum5"
        Me.labHomeNum5.Size = New System.Drawing.Size(78, 56)
        Me.labHomeNum5.TabIndex = 315
        Me.labHomeNum5.Text = "55"
        '
        'labHomeLN4
        '
        Me.labHomeLN4.AutoSize = True
        Me.labHomeLN4.BackColor = System.Drawing.Color.Transparent
        Me.labHomeLN4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeLN4.ForeColor = System.Drawing.Color.White
        Me.labHomeLN4.Location = New System.Drawing.Point(788, 422)
        Me.labHomeLN4.Name = "labHomeLN4"
        Me.labHomeLN4.Size = New System.Drawing.Size(66, 22)
        Me.labHomeLN4.TabIndex = 314
        Me.labHomeLN4.Text = "lname"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(725, 446)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 18)
        Me.Label26.TabIndex = 313
        Me.Label26.Text = "power forward"
        '
        'labHomeFN4
        '
        Me.labHomeFN4.AutoSize = True
        Me.labHomeFN4.BackColor = System.Drawing.Color.Transparent
        Me.labHomeFN4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeFN4.ForeColor = System.Drawing.Color.White
        Me.labHomeFN4.Location = New System.Drawing.Point(725, 422)
        Me.labHomeFN4.Name = "labHomeFN4"
        Me.labHomeFN4.Size = New System.Drawing.Size(67, 22)
        Me.labHomeFN4.TabIndex = 312
        Me.labHomeFN4.Text = "fname"
        '
        'labHomeNum4
        '
        Me.labHomeNum4.AutoSize = True
        Me.labHomeNum4.BackColor = System.Drawing.Color.Transparent
        Me.labHomeNum4.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeNum4.ForeColor = System.Drawing.Color.White
        Me.labHomeNum4.Location = New System.Drawing.Point(658, 416)
        Me.labHomeNum4.Name = "labHomeNum4"
        Me.labHomeNum4.Size = New System.Drawing.Size(78, 56)
        Me.labHomeNum4.TabIndex = 311
        Me.labHomeNum4.Text = "55"
        '
        'labHomeLN3
        '
        Me.labHomeLN3.AutoSize = True
        Me.labHomeLN3.BackColor = System.Drawing.Color.Transparent
        Me.labHomeLN3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeLN3.ForeColor = System.Drawing.Color.White
        Me.labHomeLN3.Location = New System.Drawing.Point(788, 344)
        Me.labHomeLN3.Name = "labHomeLN3"
        Me.labHomeLN3.Size = New System.Drawing.Size(66, 22)
        Me.labHomeLN3.TabIndex = 310
        Me.labHomeLN3.Text = "lname"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(725, 368)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(102, 18)
        Me.Label30.TabIndex = 309
        Me.Label30.Text = "small forward"
        '
        'labHomeFN3
        '
        Me.labHomeFN3.AutoSize = True
        Me.labHomeFN3.BackColor = System.Drawing.Color.Transparent
        Me.labHomeFN3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeFN3.ForeColor = System.Drawing.Color.White
        Me.labHomeFN3.Location = New System.Drawing.Point(725, 344)
        Me.labHomeFN3.Name = "labHomeFN3"
        Me.labHomeFN3.Size = New System.Drawing.Size(67, 22)
        Me.labHomeFN3.TabIndex = 308
        Me.labHomeFN3.Text = "fname"
        '
        'labHomeNum3
        '
        Me.labHomeNum3.AutoSize = True
        Me.labHomeNum3.BackColor = System.Drawing.Color.Transparent
        Me.labHomeNum3.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeNum3.ForeColor = System.Drawing.Color.White
        Me.labHomeNum3.Location = New System.Drawing.Point(658, 338)
        Me.labHomeNum3.Name = "labHomeNum3"
        Me.labHomeNum3.Size = New System.Drawing.Size(78, 56)
        Me.labHomeNum3.TabIndex = 307
        Me.labHomeNum3.Text = "55"
        '
        'labHomeLN2
        '
        Me.labHomeLN2.AutoSize = True
        Me.labHomeLN2.BackColor = System.Drawing.Color.Transparent
        Me.labHomeLN2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeLN2.ForeColor = System.Drawing.Color.White
        Me.labHomeLN2.Location = New System.Drawing.Point(788, 266)
        Me.labHomeLN2.Name = "labHomeLN2"
        Me.labHomeLN2.Size = New System.Drawing.Size(66, 22)
        Me.labHomeLN2.TabIndex = 306
        Me.labHomeLN2.Text = "lname"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(725, 290)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 18)
        Me.Label34.TabIndex = 305
        Me.Label34.Text = "shooting guard"
        '
        'labHomeFN2
        '
        Me.labHomeFN2.AutoSize = True
        Me.labHomeFN2.BackColor = System.Drawing.Color.Transparent
        Me.labHomeFN2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeFN2.ForeColor = System.Drawing.Color.White
        Me.labHomeFN2.Location = New System.Drawing.Point(725, 266)
        Me.labHomeFN2.Name = "labHomeFN2"
        Me.labHomeFN2.Size = New System.Drawing.Size(67, 22)
        Me.labHomeFN2.TabIndex = 304
        Me.labHomeFN2.Text = "fname"
        '
        'labHomeNum2
        '
        Me.labHomeNum2.AutoSize = True
        Me.labHomeNum2.BackColor = System.Drawing.Color.Transparent
        Me.labHomeNum2.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeNum2.ForeColor = System.Drawing.Color.White
        Me.labHomeNum2.Location = New System.Drawing.Point(658, 260)
        Me.labHomeNum2.Name = "labHomeNum2"
        Me.labHomeNum2.Size = New System.Drawing.Size(78, 56)
        Me.labHomeNum2.TabIndex = 303
        Me.labHomeNum2.Text = "55"
        '
        'labHomeLN1
        '
        Me.labHomeLN1.AutoSize = True
        Me.labHomeLN1.BackColor = System.Drawing.Color.Transparent
        Me.labHomeLN1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeLN1.ForeColor = System.Drawing.Color.White
        Me.labHomeLN1.Location = New System.Drawing.Point(788, 188)
        Me.labHomeLN1.Name = "labHomeLN1"
        Me.labHomeLN1.Size = New System.Drawing.Size(66, 22)
        Me.labHomeLN1.TabIndex = 302
        Me.labHomeLN1.Text = "lname"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(725, 212)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(89, 18)
        Me.Label38.TabIndex = 301
        Me.Label38.Text = "point guard"
        '
        'labHomeFN1
        '
        Me.labHomeFN1.AutoSize = True
        Me.labHomeFN1.BackColor = System.Drawing.Color.Transparent
        Me.labHomeFN1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeFN1.ForeColor = System.Drawing.Color.White
        Me.labHomeFN1.Location = New System.Drawing.Point(725, 188)
        Me.labHomeFN1.Name = "labHomeFN1"
        Me.labHomeFN1.Size = New System.Drawing.Size(67, 22)
        Me.labHomeFN1.TabIndex = 300
        Me.labHomeFN1.Text = "fname"
        '
        'labHomeNum1
        '
        Me.labHomeNum1.AutoSize = True
        Me.labHomeNum1.BackColor = System.Drawing.Color.Transparent
        Me.labHomeNum1.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHomeNum1.ForeColor = System.Drawing.Color.White
        Me.labHomeNum1.Location = New System.Drawing.Point(658, 182)
        Me.labHomeNum1.Name = "labHomeNum1"
        Me.labHomeNum1.Size = New System.Drawing.Size(78, 56)
        Me.labHomeNum1.TabIndex = 299
        Me.labHomeNum1.Text = "55"
        '
        'imgHomePlayer5
        '
        Me.imgHomePlayer5.BackColor = System.Drawing.Color.Transparent
        Me.imgHomePlayer5.Location = New System.Drawing.Point(600, 486)
        Me.imgHomePlayer5.Name = "imgHomePlayer5"
        Me.imgHomePlayer5.Size = New System.Drawing.Size(52, 72)
        Me.imgHomePlayer5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomePlayer5.TabIndex = 298
        Me.imgHomePlayer5.TabStop = False
        '
        'imgHomePlayer4
        '
        Me.imgHomePlayer4.BackColor = System.Drawing.Color.Transparent
        Me.imgHomePlayer4.Location = New System.Drawing.Point(600, 408)
        Me.imgHomePlayer4.Name = "imgHomePlayer4"
        Me.imgHomePlayer4.Size = New System.Drawing.Size(52, 72)
        Me.imgHomePlayer4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomePlayer4.TabIndex = 297
        Me.imgHomePlayer4.TabStop = False
        '
        'imgHomePlayer3
        '
        Me.imgHomePlayer3.BackColor = System.Drawing.Color.Transparent
        Me.imgHomePlayer3.Location = New System.Drawing.Point(600, 330)
        Me.imgHomePlayer3.Name = "imgHomePlayer3"
        Me.imgHomePlayer3.Size = New System.Drawing.Size(52, 72)
        Me.imgHomePlayer3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomePlayer3.TabIndex = 296
        Me.imgHomePlayer3.TabStop = False
        '
        'imgHomePlayer2
        '
        Me.imgHomePlayer2.BackColor = System.Drawing.Color.Transparent
        Me.imgHomePlayer2.Location = New System.Drawing.Point(600, 252)
        Me.imgHomePlayer2.Name = "imgHomePlayer2"
        Me.imgHomePlayer2.Size = New System.Drawing.Size(52, 72)
        Me.imgHomePlayer2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomePlayer2.TabIndex = 295
        Me.imgHomePlayer2.TabStop = False
        '
        'imgHomePlayer1
        '
        Me.imgHomePlayer1.BackColor = System.Drawing.Color.Transparent
        Me.imgHomePlayer1.Location = New System.Drawing.Point(600, 174)
        Me.imgHomePlayer1.Name = "imgHomePlayer1"
        Me.imgHomePlayer1.Size = New System.Drawing.Size(52, 72)
        Me.imgHomePlayer1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHomePlayer1.TabIndex = 294
        Me.imgHomePlayer1.TabStop = False
        '
        'frmStartingLineups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 629)
        Me.ControlBox = False
        Me.Controls.Add(Me.labHomeLN5)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.labHomeFN5)
        Me.Controls.Add(Me.labHomeNum5)
        Me.Controls.Add(Me.labHomeLN4)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.labHomeFN4)
        Me.Controls.Add(Me.labHomeNum4)
        Me.Controls.Add(Me.labHomeLN3)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.labHomeFN3)
        Me.Controls.Add(Me.labHomeNum3)
        Me.Controls.Add(Me.labHomeLN2)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.labHomeFN2)
        Me.Controls.Add(Me.labHomeNum2)
        Me.Controls.Add(Me.labHomeLN1)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.labHomeFN1)
        Me.Controls.Add(Me.labHomeNum1)
        Me.Controls.Add(Me.imgHomePlayer5)
        Me.Controls.Add(Me.imgHomePlayer4)
        Me.Controls.Add(Me.imgHomePlayer3)
        Me.Controls.Add(Me.imgHomePlayer2)
        Me.Controls.Add(Me.imgHomePlayer1)
        Me.Controls.Add(Me.labAwayLN5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.labAwayFN5)
        Me.Controls.Add(Me.labAwayNum5)
        Me.Controls.Add(Me.labAwayLN4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.labAwayFN4)
        Me.Controls.Add(Me.labAwayNum4)
        Me.Controls.Add(Me.labAwayLN3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.labAwayFN3)
        Me.Controls.Add(Me.labAwayNum3)
        Me.Controls.Add(Me.labAwayLN2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.labAwayFN2)
        Me.Controls.Add(Me.labAwayNum2)
        Me.Controls.Add(Me.labAwayLN1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labAwayFN1)
        Me.Controls.Add(Me.labAwayNum1)
        Me.Controls.Add(Me.imgAwayPlayer5)
        Me.Controls.Add(Me.imgAwayPlayer4)
        Me.Controls.Add(Me.imgAwayPlayer3)
        Me.Controls.Add(Me.imgAwayPlayer2)
        Me.Controls.Add(Me.imgAwayPlayer1)
        Me.Controls.Add(Me.labHomeTeam1)
        Me.Controls.Add(Me.labAwayTeam1)
        Me.Controls.Add(Me.labHomeTeam0)
        Me.Controls.Add(Me.labAwayTeam0)
        Me.Controls.Add(Me.imgHomeLogo)
        Me.Controls.Add(Me.imgAwayLogo)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butTipOff)
        Me.Controls.Add(Me.txtGame)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStartingLineups"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgHomeLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayPlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayPlayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayPlayer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgAwayPlayer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomePlayer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomePlayer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomePlayer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomePlayer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgHomePlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtGame As System.Windows.Forms.TextBox
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butTipOff As System.Windows.Forms.Button
    Friend WithEvents imgHomeLogo As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labHomeTeam1 As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam1 As System.Windows.Forms.Label
    Friend WithEvents labHomeTeam0 As System.Windows.Forms.Label
    Friend WithEvents labAwayTeam0 As System.Windows.Forms.Label
    Friend WithEvents imgAwayPlayer1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayPlayer2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayPlayer3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayPlayer4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgAwayPlayer5 As System.Windows.Forms.PictureBox
    Friend WithEvents labAwayNum1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labAwayFN1 As System.Windows.Forms.Label
    Friend WithEvents labAwayLN1 As System.Windows.Forms.Label
    Friend WithEvents labAwayLN2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents labAwayFN2 As System.Windows.Forms.Label
    Friend WithEvents labAwayNum2 As System.Windows.Forms.Label
    Friend WithEvents labAwayLN3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents labAwayFN3 As System.Windows.Forms.Label
    Friend WithEvents labAwayNum3 As System.Windows.Forms.Label
    Friend WithEvents labAwayLN4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents labAwayFN4 As System.Windows.Forms.Label
    Friend WithEvents labAwayNum4 As System.Windows.Forms.Label
    Friend WithEvents labAwayLN5 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents labAwayFN5 As System.Windows.Forms.Label
    Friend WithEvents labAwayNum5 As System.Windows.Forms.Label
    Friend WithEvents labHomeLN5 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents labHomeFN5 As System.Windows.Forms.Label
    Friend WithEvents labHomeNum5 As System.Windows.Forms.Label
    Friend WithEvents labHomeLN4 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents labHomeFN4 As System.Windows.Forms.Label
    Friend WithEvents labHomeNum4 As System.Windows.Forms.Label
    Friend WithEvents labHomeLN3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents labHomeFN3 As System.Windows.Forms.Label
    Friend WithEvents labHomeNum3 As System.Windows.Forms.Label
    Friend WithEvents labHomeLN2 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents labHomeFN2 As System.Windows.Forms.Label
    Friend WithEvents labHomeNum2 As System.Windows.Forms.Label
    Friend WithEvents labHomeLN1 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents labHomeFN1 As System.Windows.Forms.Label
    Friend WithEvents labHomeNum1 As System.Windows.Forms.Label
    Friend WithEvents imgHomePlayer5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomePlayer4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomePlayer3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomePlayer2 As System.Windows.Forms.PictureBox
    Friend WithEvents imgHomePlayer1 As System.Windows.Forms.PictureBox
End Class
