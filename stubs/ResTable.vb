' Stand-in for the program's hidden string and number table, which the source does not hold.
' It decodes nothing: ResString gives the id as text, except the ids that the main window uses
' as registry key paths (a key of their own) and as a folder name under the documents folder;
' ResInt gives the id.
Public Module ResTable

    Public Function ResString(id As Integer) As String
        Select Case id
            Case 40002, 40276, 39106
                Return "HKEY_CURRENT_USER\Software\RenteVan\" & id
            Case 40734
                Return "\" & id
        End Select
        Return id.ToString()
    End Function

    Public Function ResInt(id As Integer) As Integer
        Return id
    End Function

End Module
