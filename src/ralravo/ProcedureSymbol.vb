' Describes one procedure as a symbol: its parameters, locals, stack size, address, return type
' name and the owning module and reflected method. The Boolean properties are views over bits of
' the shared Flags field, so setting a property or assigning Flags directly changes the same
' state.
Namespace ralravo
    Friend NotInheritable Class ProcedureSymbol
        Inherits SymbolBase

        ''' <summary>
        ''' Bit field behind the six Boolean properties: 16 shared, 32 public, 64 private, 128
        ''' function, 256 overridable, 512 external; other bits are kept as they are by every
        ''' property setter.
        ''' </summary>
        Public Flags As Integer
        Public Parameters As ParameterSymbol()
        Public Locals As LocalSymbol()
        Public StackSize As Integer
        Public Address As Long
        Public Tag As Object
        Public ResultValue As Object
        Public ReturnTypeName As String
        Public IsResolved As Boolean
        Friend Owner As ModuleSymbol
        Friend Method As System.Reflection.MethodBase

        ''' <summary>
        ''' Each setter changes only its own bit, e.g. from Flags = 0, IsPublic = True gives 32,
        ''' then IsFunction = True gives 160, then IsPublic = False gives 128.
        ''' </summary>
        Public Property IsPublic As Boolean
            Get
                Return (Me.Flags And 32) = 32
            End Get
            Set(value As Boolean)
                If value Then
                    Me.Flags = Me.Flags Or 32
                Else
                    Me.Flags = Me.Flags And Not 32
                End If
            End Set
        End Property

        ''' <summary>
        ''' Uses a different bit from IsPublic, and neither setter clears the other, so both can
        ''' read True at once.
        ''' </summary>
        Public Property IsPrivate As Boolean
            Get
                Return (Me.Flags And 64) = 64
            End Get
            Set(value As Boolean)
                If value Then
                    Me.Flags = Me.Flags Or 64
                Else
                    Me.Flags = Me.Flags And Not 64
                End If
            End Set
        End Property

        Public Property IsShared As Boolean
            Get
                Return (Me.Flags And 16) = 16
            End Get
            Set(value As Boolean)
                If value Then
                    Me.Flags = Me.Flags Or 16
                Else
                    Me.Flags = Me.Flags And Not 16
                End If
            End Set
        End Property

        Public Property IsOverridable As Boolean
            Get
                Return (Me.Flags And 256) = 256
            End Get
            Set(value As Boolean)
                If value Then
                    Me.Flags = Me.Flags Or 256
                Else
                    Me.Flags = Me.Flags And Not 256
                End If
            End Set
        End Property

        Public Property IsExternal As Boolean
            Get
                Return (Me.Flags And 512) = 512
            End Get
            Set(value As Boolean)
                If value Then
                    Me.Flags = Me.Flags Or 512
                Else
                    Me.Flags = Me.Flags And Not 512
                End If
            End Set
        End Property

        Public Property IsFunction As Boolean
            Get
                Return (Me.Flags And 128) = 128
            End Get
            Set(value As Boolean)
                If value Then
                    Me.Flags = Me.Flags Or 128
                Else
                    Me.Flags = Me.Flags And Not 128
                End If
            End Set
        End Property

        ''' <summary>
        ''' Flags starts at 0, so every flag property reads False until set; StackSize starts at 8
        ''' rather than 0.
        ''' </summary>
        Public Sub New(name As String)
            MyBase.New(name)
            Me.StackSize = 8
        End Sub
    End Class
End Namespace
