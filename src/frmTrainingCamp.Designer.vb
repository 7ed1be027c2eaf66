<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrainingCamp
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbLeagues = New System.Windows.Forms.ComboBox
        Me.cmbTeams = New System.Windows.Forms.ComboBox
        Me.butAISuggest = New System.Windows.Forms.Button
        Me.butExportCamp = New System.Windows.Forms.Button
        Me.butViewCard = New System.Windows.Forms.Button
        Me.cmbPlayer = New System.Windows.Forms.ComboBox
        Me.cmbPosition = New System.Windows.Forms.ComboBox
        Me.labTeam = New System.Windows.Forms.Label
        Me.labITimeLeft = New System.Windows.Forms.Label
        Me.labPTimeLeft = New System.Windows.Forms.Label
        Me.labTTimeLeft = New System.Windows.Forms.Label
        Me.imgLogo = New System.Windows.Forms.PictureBox
        Me.cmbTime0 = New System.Windows.Forms.ComboBox
        Me.cmbTime1 = New System.Windows.Forms.ComboBox
        Me.cmbTime2 = New System.Windows.Forms.ComboBox
        Me.cmbTime3 = New System.Windows.Forms.ComboBox
        Me.cmbTime4 = New System.Windows.Forms.ComboBox
        Me.cmbTime5 = New System.Windows.Forms.ComboBox
        Me.cmbTime6 = New System.Windows.Forms.ComboBox
        Me.cmbTime7 = New System.Windows.Forms.ComboBox
        Me.cmbTime8 = New System.Windows.Forms.ComboBox
        Me.cmbTime9 = New System.Windows.Forms.ComboBox
        Me.cmbTime10 = New System.Windows.Forms.ComboBox
        Me.cmbTime11 = New System.Windows.Forms.ComboBox
        Me.cmbTime12 = New System.Windows.Forms.ComboBox
        Me.cmbTime13 = New System.Windows.Forms.ComboBox
        Me.cmbTime14 = New System.Windows.Forms.ComboBox
        Me.cmbTime15 = New System.Windows.Forms.ComboBox
        Me.cmbTime16 = New System.Windows.Forms.ComboBox
        Me.cmbTime17 = New System.Windows.Forms.ComboBox
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbLeagues
        '
        Me.cmbLeagues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLeagues.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLeagues.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLeagues.FormattingEnabled = True
        Me.cmbLeagues.Location = New System.Drawing.Point(141, 77)
        Me.cmbLeagues.Name = "cmbLeagues"
        Me.cmbLeagues.Size = New System.Drawing.Size(184, 22)
        Me.cmbLeagues.TabIndex = 279
        '
        'cmbTeams
        '
        Me.cmbTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTeams.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTeams.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTeams.FormattingEnabled = True
        Me.cmbTeams.Location = New System.Drawing.Point(457, 77)
        Me.cmbTeams.Name = "cmbTeams"
        Me.cmbTeams.Size = New System.Drawing.Size(184, 22)
        Me.cmbTeams.TabIndex = 278
        '
        'butAISuggest
        '
        Me.butAISuggest.FlatAppearance.BorderSize = 0
        Me.butAISuggest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butAISuggest.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butAISuggest.Location = New System.Drawing.Point(752, 78)
        Me.butAISuggest.Name = "butAISuggest"
        Me.butAISuggest.Size = New System.Drawing.Size(101, 21)
        Me.butAISuggest.TabIndex = 281
        Me.butAISuggest.Text = "AI Suggest"
        Me.butAISuggest.UseVisualStyleBackColor = True
        '
        'butExportCamp
        '
        Me.butExportCamp.FlatAppearance.BorderSize = 0
        Me.butExportCamp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butExportCamp.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butExportCamp.Location = New System.Drawing.Point(854, 78)
        Me.butExportCamp.Name = "butExportCamp"
        Me.butExportCamp.Size = New System.Drawing.Size(39, 21)
        Me.butExportCamp.TabIndex = 280
        Me.butExportCamp.Text = "Export"
        Me.butExportCamp.UseVisualStyleBackColor = True
        '
        'butViewCard
        '
        Me.butViewCard.FlatAppearance.BorderSize = 0
        Me.butViewCard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butViewCard.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butViewCard.Location = New System.Drawing.Point(218, 127)
        Me.butViewCard.Name = "butViewCard"
        Me.butViewCard.Size = New System.Drawing.Size(100, 21)
        Me.butViewCard.TabIndex = 282
        Me.butViewCard.Text = "Player Card"
        Me.butViewCard.UseVisualStyleBackColor = True
        '
        'cmbPlayer
        '
        Me.cmbPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPlayer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlayer.FormattingEnabled = True
        Me.cmbPlayer.Location = New System.Drawing.Point(212, 157)
        Me.cmbPlayer.Name = "cmbPlayer"
        Me.cmbPlayer.Size = New System.Drawing.Size(129, 22)
        Me.cmbPlayer.TabIndex = 284
        '
        'cmbPosition
        '
        Me.cmbPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPosition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbPosition.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPosition.FormattingEnabled = True
        Me.cmbPosition.Location = New System.Drawing.Point(555, 157)
        Me.cmbPosition.Name = "cmbPosition"
        Me.cmbPosition.Size = New System.Drawing.Size(88, 22)
        Me.cmbPosition.TabIndex = 283
        '
        'labTeam
        '
        Me.labTeam.BackColor = System.Drawing.Color.Transparent
        Me.labTeam.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTeam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTeam.Location = New System.Drawing.Point(678, 161)
        Me.labTeam.Name = "labTeam"
        Me.labTeam.Size = New System.Drawing.Size(300, 16)
        Me.labTeam.TabIndex = 285
        Me.labTeam.Text = "Teamname"
        Me.labTeam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'labITimeLeft
        '
        Me.labITimeLeft.AutoSize = True
        Me.labITimeLeft.BackColor = System.Drawing.Color.Transparent
        Me.labITimeLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labITimeLeft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labITimeLeft.Location = New System.Drawing.Point(153, 196)
        Me.labITimeLeft.Name = "labITimeLeft"
        Me.labITimeLeft.Size = New System.Drawing.Size(29, 16)
        Me.labITimeLeft.TabIndex = 286
        Me.labITimeLeft.Text = "100"
        '
        'labPTimeLeft
        '
        Me.labPTimeLeft.AutoSize = True
        Me.labPTimeLeft.BackColor = System.Drawing.Color.Transparent
        Me.labPTimeLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPTimeLeft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labPTimeLeft.Location = New System.Drawing.Point(476, 196)
        Me.labPTimeLeft.Name = "labPTimeLeft"
        Me.labPTimeLeft.Size = New System.Drawing.Size(29, 16)
        Me.labPTimeLeft.TabIndex = 287
        Me.labPTimeLeft.Text = "100"
        '
        'labTTimeLeft
        '
        Me.labTTimeLeft.AutoSize = True
        Me.labTTimeLeft.BackColor = System.Drawing.Color.Transparent
        Me.labTTimeLeft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTTimeLeft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.labTTimeLeft.Location = New System.Drawing.Point(794, 196)
        Me.labTTimeLeft.Name = "labTTimeLeft"
        Me.labTTimeLeft.Size = New System.Drawing.Size(29, 16)
        Me.labTTimeLeft.TabIndex = 288
        Me.labTTimeLeft.Text = "100"
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Location = New System.Drawing.Point(899, 53)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(73, 73)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 289
        Me.imgLogo.TabStop = False
        '
        'cmbTime0
        '
        Me.cmbTime0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime0.FormattingEnabled = True
        Me.cmbTime0.Location = New System.Drawing.Point(272, 227)
        Me.cmbTime0.Name = "cmbTime0"
        Me.cmbTime0.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime0.TabIndex = 290
        '
        'cmbTime1
        '
        Me.cmbTime1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime1.FormattingEnabled = True
        Me.cmbTime1.Location = New System.Drawing.Point(272, 263)
        Me.cmbTime1.Name = "cmbTime1"
        Me.cmbTime1.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime1.TabIndex = 291
        '
        'cmbTime2
        '
        Me.cmbTime2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime2.FormattingEnabled = True
        Me.cmbTime2.Location = New System.Drawing.Point(272, 303)
        Me.cmbTime2.Name = "cmbTime2"
        Me.cmbTime2.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime2.TabIndex = 292
        '
        'cmbTime3
        '
        Me.cmbTime3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime3.FormattingEnabled = True
        Me.cmbTime3.Location = New System.Drawing.Point(272, 340)
        Me.cmbTime3.Name = "cmbTime3"
        Me.cmbTime3.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime3.TabIndex = 293
        '
        'cmbTime4
        '
        Me.cmbTime4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime4.FormattingEnabled = True
        Me.cmbTime4.Location = New System.Drawing.Point(272, 385)
        Me.cmbTime4.Name = "cmbTime4"
        Me.cmbTime4.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime4.TabIndex = 294
        '
        'cmbTime5
        '
        Me.cmbTime5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime5.FormattingEnabled = True
        Me.cmbTime5.Location = New System.Drawing.Point(272, 434)
        Me.cmbTime5.Name = "cmbTime5"
        Me.cmbTime5.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime5.TabIndex = 295
        '
        'cmbTime6
        '
        Me.cmbTime6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime6.FormattingEnabled = True
        Me.cmbTime6.Location = New System.Drawing.Point(272, 478)
        Me.cmbTime6.Name = "cmbTime6"
        Me.cmbTime6.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime6.TabIndex = 296
        '
        'cmbTime7
        '
        Me.cmbTime7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime7.FormattingEnabled = True
        Me.cmbTime7.Location = New System.Drawing.Point(593, 227)
        Me.cmbTime7.Name = "cmbTime7"
        Me.cmbTime7.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime7.TabIndex = 297
        '
        'cmbTime8
        '
        Me.cmbTime8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime8.FormattingEnabled = True
        Me.cmbTime8.Location = New System.Drawing.Point(593, 278)
        Me.cmbTime8.Name = "cmbTime8"
        Me.cmbTime8.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime8.TabIndex = 298
        '
        'cmbTime9
        '
        Me.cmbTime9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime9.FormattingEnabled = True
        Me.cmbTime9.Location = New System.Drawing.Point(593, 327)
        Me.cmbTime9.Name = "cmbTime9"
        Me.cmbTime9.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime9.TabIndex = 299
        '
        'cmbTime10
        '
        Me.cmbTime10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime10.FormattingEnabled = True
        Me.cmbTime10.Location = New System.Drawing.Point(593, 375)
        Me.cmbTime10.Name = "cmbTime10"
        Me.cmbTime10.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime10.TabIndex = 300
        '
        'cmbTime11
        '
        Me.cmbTime11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime11.FormattingEnabled = True
        Me.cmbTime11.Location = New System.Drawing.Point(593, 427)
        Me.cmbTime11.Name = "cmbTime11"
        Me.cmbTime11.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime11.TabIndex = 301
        '
        'cmbTime12
        '
        Me.cmbTime12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime12.FormattingEnabled = True
        Me.cmbTime12.Location = New System.Drawing.Point(913, 228)
        Me.cmbTime12.Name = "cmbTime12"
        Me.cmbTime12.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime12.TabIndex = 302
        '
        'cmbTime13
        '
        Me.cmbTime13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime13.FormattingEnabled = True
        Me.cmbTime13.Location = New System.Drawing.Point(913, 274)
        Me.cmbTime13.Name = "cmbTime13"
        Me.cmbTime13.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime13.TabIndex = 303
        '
        'cmbTime14
        '
        Me.cmbTime14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime14.FormattingEnabled = True
        Me.cmbTime14.Location = New System.Drawing.Point(913, 322)
        Me.cmbTime14.Name = "cmbTime14"
        Me.cmbTime14.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime14.TabIndex = 304
        '
        'cmbTime15
        '
        Me.cmbTime15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime15.FormattingEnabled = True
        Me.cmbTime15.Location = New System.Drawing.Point(913, 372)
        Me.cmbTime15.Name = "cmbTime15"
        Me.cmbTime15.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime15.TabIndex = 305
        '
        'cmbTime16
        '
        Me.cmbTime16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime16.FormattingEnabled = True
        Me.cmbTime16.Location = New System.Drawing.Point(913, 418)
        Me.cmbTime16.Name = "cmbTime16"
        Me.cmbTime16.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime16.TabIndex = 306
        '
        'cmbTime17
        '
        Me.cmbTime17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbTime17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTime17.FormattingEnabled = True
        Me.cmbTime17.Location = New System.Drawing.Point(913, 466)
        Me.cmbTime17.Name = "cmbTime17"
        Me.cmbTime17.Size = New System.Drawing.Size(53, 22)
        Me.cmbTime17.TabIndex = 307
        '
        'frmTrainingCamp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbTime17)
        Me.Controls.Add(Me.cmbTime16)
        Me.Controls.Add(Me.cmbTime15)
        Me.Controls.Add(Me.cmbTime14)
        Me.Controls.Add(Me.cmbTime13)
        Me.Controls.Add(Me.cmbTime12)
        Me.Controls.Add(Me.cmbTime11)
        Me.Controls.Add(Me.cmbTime10)
        Me.Controls.Add(Me.cmbTime9)
        Me.Controls.Add(Me.cmbTime8)
        Me.Controls.Add(Me.cmbTime7)
        Me.Controls.Add(Me.cmbTime6)
        Me.Controls.Add(Me.cmbTime5)
        Me.Controls.Add(Me.cmbTime4)
        Me.Controls.Add(Me.cmbTime3)
        Me.Controls.Add(Me.cmbTime2)
        Me.Controls.Add(Me.cmbTime1)
        Me.Controls.Add(Me.cmbTime0)
        Me.Controls.Add(Me.imgLogo)
        Me.Controls.Add(Me.labTTimeLeft)
        Me.Controls.Add(Me.labPTimeLeft)
        Me.Controls.Add(Me.labITimeLeft)
        Me.Controls.Add(Me.labTeam)
        Me.Controls.Add(Me.cmbPlayer)
        Me.Controls.Add(Me.cmbPosition)
        Me.Controls.Add(Me.butViewCard)
        Me.Controls.Add(Me.butAISuggest)
        Me.Controls.Add(Me.butExportCamp)
        Me.Controls.Add(Me.cmbLeagues)
        Me.Controls.Add(Me.cmbTeams)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrainingCamp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbLeagues As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTeams As System.Windows.Forms.ComboBox
    Friend WithEvents butAISuggest As System.Windows.Forms.Button
    Friend WithEvents butExportCamp As System.Windows.Forms.Button
    Friend WithEvents butViewCard As System.Windows.Forms.Button
    Friend WithEvents cmbPlayer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPosition As System.Windows.Forms.ComboBox
    Friend WithEvents labTeam As System.Windows.Forms.Label
    Friend WithEvents labITimeLeft As System.Windows.Forms.Label
    Friend WithEvents labPTimeLeft As System.Windows.Forms.Label
    Friend WithEvents labTTimeLeft As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmbTime0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime5 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime11 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime12 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime13 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime14 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime15 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime16 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime17 As System.Windows.Forms.ComboBox
End Class
