Namespace RenteVan
''' <summary>
''' Shown by the start while the main window loads; its labels and layout panels are created in
''' the designer half.
''' </summary>
Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Fills the labels from the assembly's title, version and copyright.
    ''' </summary>
    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Application.Info.Title <> "" Then
            ProductName.Text = My.Application.Info.Title
        Else
            ProductName.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Version.Text = String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
End Namespace
