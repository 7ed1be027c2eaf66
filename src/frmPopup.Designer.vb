<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopup))
        Me.labMessage = New System.Windows.Forms.Label
        Me.imgProgressBar = New System.Windows.Forms.PictureBox
        Me.imgProgressBase = New System.Windows.Forms.PictureBox
        CType(Me.imgProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgProgressBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labMessage
        '
        Me.labMessage.BackColor = System.Drawing.Color.Transparent
        Me.labMessage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMessage.ForeColor = System.Drawing.Color.White
        Me.labMessage.Location = New System.Drawing.Point(34, 118)
        Me.labMessage.Name = "labMessage"
        Me.labMessage.Size = New System.Drawing.Size(481, 26)
        Me.labMessage.TabIndex = 5
        Me.labMessage.Text = "Label1"
        Me.labMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgProgressBar
        '
        Me.imgProgressBar.Image = CType(resources.GetObject("imgProgressBar.Image"), System.Drawing.Image)
        Me.imgProgressBar.Location = New System.Drawing.Point(34, 248)
        Me.imgProgressBar.Name = "imgProgressBar"
        Me.imgProgressBar.Size = New System.Drawing.Size(481, 10)
        Me.imgProgressBar.TabIndex = 4
        Me.imgProgressBar.TabStop = False
        '
        'imgProgressBase
        '
        Me.imgProgressBase.Image = CType(resources.GetObject("imgProgressBase.Image"), System.Drawing.Image)
        Me.imgProgressBase.Location = New System.Drawing.Point(34, 248)
        Me.imgProgressBase.Name = "imgProgressBase"
        Me.imgProgressBase.Size = New System.Drawing.Size(481, 10)
        Me.imgProgressBase.TabIndex = 6
        Me.imgProgressBase.TabStop = False
        '
        'frmPopup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(553, 341)
        Me.ControlBox = False
        Me.Controls.Add(Me.labMessage)
        Me.Controls.Add(Me.imgProgressBar)
        Me.Controls.Add(Me.imgProgressBase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPopup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Working..."
        CType(Me.imgProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgProgressBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labMessage As System.Windows.Forms.Label
    Friend WithEvents imgProgressBar As System.Windows.Forms.PictureBox
    Friend WithEvents imgProgressBase As System.Windows.Forms.PictureBox
End Class
