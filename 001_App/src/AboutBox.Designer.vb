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

  Friend WithEvents ApplicationTitleLabel As System.Windows.Forms.Label
  Friend WithEvents VersionLabel As System.Windows.Forms.Label
  Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
  Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox

End Class
