<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fraLicense = New System.Windows.Forms.Panel
        Me.butLicense = New System.Windows.Forms.Button
        Me.txtSerialNumber = New System.Windows.Forms.TextBox
        Me.butDemo = New System.Windows.Forms.Button
        Me.butStore = New System.Windows.Forms.Button
        Me.fraLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 700
        '
        'fraLicense
        '
        Me.fraLicense.BackColor = System.Drawing.Color.Silver
        Me.fraLicense.BackgroundImage = CType(resources.GetObject("fraLicense.BackgroundImage"), System.Drawing.Image)
        Me.fraLicense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.fraLicense.Controls.Add(Me.butLicense)
        Me.fraLicense.Controls.Add(Me.txtSerialNumber)
        Me.fraLicense.Controls.Add(Me.butDemo)
        Me.fraLicense.Controls.Add(Me.butStore)
        Me.fraLicense.Location = New System.Drawing.Point(182, 68)
        Me.fraLicense.Name = "fraLicense"
        Me.fraLicense.Size = New System.Drawing.Size(553, 331)
        Me.fraLicense.TabIndex = 95
        Me.fraLicense.Visible = False
        '
        'butLicense
        '
        Me.butLicense.FlatAppearance.BorderSize = 0
        Me.butLicense.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butLicense.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butLicense.Location = New System.Drawing.Point(370, 236)
        Me.butLicense.Name = "butLicense"
        Me.butLicense.Size = New System.Drawing.Size(101, 21)
        Me.butLicense.TabIndex = 111
        Me.butLicense.Text = "License Game"
        Me.butLicense.UseVisualStyleBackColor = True
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSerialNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerialNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialNumber.Location = New System.Drawing.Point(55, 237)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(214, 20)
        Me.txtSerialNumber.TabIndex = 110
        '
        'butDemo
        '
        Me.butDemo.FlatAppearance.BorderSize = 0
        Me.butDemo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butDemo.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butDemo.Location = New System.Drawing.Point(370, 168)
        Me.butDemo.Name = "butDemo"
        Me.butDemo.Size = New System.Drawing.Size(101, 21)
        Me.butDemo.TabIndex = 109
        Me.butDemo.Text = "Try Demo"
        Me.butDemo.UseVisualStyleBackColor = True
        '
        'butStore
        '
        Me.butStore.FlatAppearance.BorderSize = 0
        Me.butStore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butStore.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butStore.Location = New System.Drawing.Point(370, 132)
        Me.butStore.Name = "butStore"
        Me.butStore.Size = New System.Drawing.Size(101, 21)
        Me.butStore.TabIndex = 108
        Me.butStore.Text = "Webstore"
        Me.butStore.UseVisualStyleBackColor = True
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1014, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraLicense)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.fraLicense.ResumeLayout(False)
        Me.fraLicense.PerformLayout()
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents fraLicense As System.Windows.Forms.Panel
    Friend WithEvents butStore As System.Windows.Forms.Button
    Friend WithEvents butDemo As System.Windows.Forms.Button
    Friend WithEvents butLicense As System.Windows.Forms.Button
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox
End Class
