Namespace RenteVan
''' <summary>
''' Holds the three combo boxes that the main window's start modes disable.
''' </summary>
Public Class DualUS_EU
End Class
End Namespace
