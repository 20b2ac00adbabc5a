Namespace ralravo

    Friend MustInherit Class SymbolBase
        Public Name As String

        Protected Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Friend NotInheritable Class ParameterSymbol
    End Class

    Friend NotInheritable Class LocalSymbol
    End Class

    Friend NotInheritable Class ModuleSymbol
    End Class

End Namespace
