Namespace RenteVan
''' <summary>
''' Holds no code here; its labels and layout panels are declared in the designer half.
''' </summary>
Public NotInheritable Class SplashScreen1

End Class
End Namespace
