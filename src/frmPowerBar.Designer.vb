<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPowerBar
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.labDay = New System.Windows.Forms.Label()
        Me.labGame = New System.Windows.Forms.Label()
        Me.labHighVisitor = New System.Windows.Forms.Label()
        Me.labHighHome = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'labDay
        '
        Me.labDay.AutoSize = True
        Me.labDay.BackColor = System.Drawing.Color.Transparent
        Me.labDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDay.ForeColor = System.Drawing.Color.White
        Me.labDay.Location = New System.Drawing.Point(66, 12)
        Me.labDay.Name = "labDay"
        Me.labDay.Size = New System.Drawing.Size(43, 14)
        Me.labDay.TabIndex = 0
        Me.labDay.Text = "Label1"
        '
        'labGame
        '
        Me.labGame.AutoSize = True
        Me.labGame.BackColor = System.Drawing.Color.Transparent
        Me.labGame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGame.ForeColor = System.Drawing.Color.White
        Me.labGame.Location = New System.Drawing.Point(217, 12)
        Me.labGame.Name = "labGame"
        Me.labGame.Size = New System.Drawing.Size(43, 14)
        Me.labGame.TabIndex = 1
        Me.labGame.Text = "Label2"
        '
        'labHighVisitor
        '
        Me.labHighVisitor.AutoSize = True
        Me.labHighVisitor.BackColor = System.Drawing.Color.Transparent
        Me.labHighVisitor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labHighVisitor.Location = New System.Drawing.Point(639, 12)
        Me.labHighVisitor.Name = "labHighVisitor"
        Me.labHighVisitor.Size = New System.Drawing.Size(43, 14)
        Me.labHighVisitor.TabIndex = 2
        Me.labHighVisitor.Text = "Label3"
        '
        'labHighHome
        '
        Me.labHighHome.AutoSize = True
        Me.labHighHome.BackColor = System.Drawing.Color.Transparent
        Me.labHighHome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHighHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.labHighHome.Location = New System.Drawing.Point(821, 12)
        Me.labHighHome.Name = "labHighHome"
        Me.labHighHome.Size = New System.Drawing.Size(43, 14)
        Me.labHighHome.TabIndex = 3
        Me.labHighHome.Text = "Label4"
        '
        'frmPowerBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1014, 38)
        Me.ControlBox = False
        Me.Controls.Add(Me.labHighHome)
        Me.Controls.Add(Me.labHighVisitor)
        Me.Controls.Add(Me.labGame)
        Me.Controls.Add(Me.labDay)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(-1000, -1000)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPowerBar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents labDay As System.Windows.Forms.Label
    Friend WithEvents labGame As System.Windows.Forms.Label
    Friend WithEvents labHighVisitor As System.Windows.Forms.Label
    Friend WithEvents labHighHome As System.Windows.Forms.Label
End Class
