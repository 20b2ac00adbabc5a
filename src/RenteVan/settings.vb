' Declares a class whose only state is two private fields.
Namespace RenteVan
Public Class settings
    ''' <summary>
    ''' Starts False, and led_m starts Nothing, until assigned.
    ''' </summary>
    Dim trig_order As Boolean
    Dim led_m As String
End Class
End Namespace
