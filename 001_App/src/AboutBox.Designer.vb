<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
  Inherits System.Windows.Forms.Form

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

  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
    Me.ApplicationTitleLabel = New System.Windows.Forms.Label()
    Me.VersionLabel = New System.Windows.Forms.Label()
    Me.CopyrightLabel = New System.Windows.Forms.Label()
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LogoPictureBox
    '
    Me.LogoPictureBox.Image = Global.Resources.ImageResources.Splash
    Me.LogoPictureBox.Location = New System.Drawing.Point(12, 12)
    Me.LogoPictureBox.Name = "LogoPictureBox"
    Me.LogoPictureBox.Size = New System.Drawing.Size(376, 160)
    Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.LogoPictureBox.TabIndex = 0
    Me.LogoPictureBox.TabStop = False
    '
    'ApplicationTitleLabel
    '
    Me.ApplicationTitleLabel.Location = New System.Drawing.Point(12, 180)
    Me.ApplicationTitleLabel.Name = "ApplicationTitleLabel"
    Me.ApplicationTitleLabel.Size = New System.Drawing.Size(376, 20)
    Me.ApplicationTitleLabel.TabIndex = 1
    '
    'VersionLabel
    '
    Me.VersionLabel.Location = New System.Drawing.Point(12, 204)
    Me.VersionLabel.Name = "VersionLabel"
    Me.VersionLabel.Size = New System.Drawing.Size(376, 20)
    Me.VersionLabel.TabIndex = 2
    '
    'CopyrightLabel
    '
    Me.CopyrightLabel.Location = New System.Drawing.Point(12, 228)
    Me.CopyrightLabel.Name = "CopyrightLabel"
    Me.CopyrightLabel.Size = New System.Drawing.Size(376, 20)
    Me.CopyrightLabel.TabIndex = 3
    '
    'AboutBox
    '
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(400, 260)
    Me.Controls.Add(Me.LogoPictureBox)
    Me.Controls.Add(Me.ApplicationTitleLabel)
    Me.Controls.Add(Me.VersionLabel)
    Me.Controls.Add(Me.CopyrightLabel)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Name = "AboutBox"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents ApplicationTitleLabel As System.Windows.Forms.Label
  Friend WithEvents VersionLabel As System.Windows.Forms.Label
  Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
  Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox

End Class
