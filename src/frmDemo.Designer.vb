<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDemo))
        Me.butWebstore = New System.Windows.Forms.Button
        Me.butReturn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'butWebstore
        '
        Me.butWebstore.FlatAppearance.BorderSize = 0
        Me.butWebstore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butWebstore.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butWebstore.Location = New System.Drawing.Point(368, 292)
        Me.butWebstore.Name = "butWebstore"
        Me.butWebstore.Size = New System.Drawing.Size(101, 21)
        Me.butWebstore.TabIndex = 73
        Me.butWebstore.Text = "Webstore"
        Me.butWebstore.UseVisualStyleBackColor = True
        '
        'butReturn
        '
        Me.butReturn.FlatAppearance.BorderSize = 0
        Me.butReturn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.butReturn.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.butReturn.Location = New System.Drawing.Point(249, 292)
        Me.butReturn.Name = "butReturn"
        Me.butReturn.Size = New System.Drawing.Size(101, 21)
        Me.butReturn.TabIndex = 72
        Me.butReturn.Text = "Return"
        Me.butReturn.UseVisualStyleBackColor = True
        '
        'frmDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(553, 341)
        Me.Controls.Add(Me.butWebstore)
        Me.Controls.Add(Me.butReturn)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDemo"
        ' Mono: an MdiParent first set in Load makes a second window that is painted after Close.
        Me.MdiParent = frmBackground
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butWebstore As System.Windows.Forms.Button
    Friend WithEvents butReturn As System.Windows.Forms.Button
End Class
