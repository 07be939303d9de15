Public NotInheritable Class AboutBox

  Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' If the assembly title is empty, the title falls back to the assembly name.
    If My.Application.Info.Title <> "" Then
      Me.ApplicationTitleLabel.Text = My.Application.Info.Title
    Else
      Me.ApplicationTitleLabel.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
    End If
    Me.VersionLabel.Text = String.Format("Ver {0}.{1}.{2}.{3}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
    Me.CopyrightLabel.Text = My.Application.Info.Copyright
  End Sub

End Class
