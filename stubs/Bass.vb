' Stand-in for the Un4seen.Bass sound library, which can't be had here. A sound device is not
' rebuilt: BASS_Init succeeds once and answers False while the device is already initialised,
' until BASS_Free; BassNet.Registration accepts its call and does nothing else.
Namespace Un4seen.Bass

    <Flags>
    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    Public NotInheritable Class BassNet
        Public Shared Sub Registration(eMail As String, registrationKey As String)
        End Sub
    End Class

    Public NotInheritable Class Bass
        Private Shared initialised As Boolean

        Public Shared Function BASS_Init(device As Integer, freq As Integer, flags As BASSInit, win As IntPtr) As Boolean
            If initialised Then Return False
            initialised = True
            Return True
        End Function

        Public Shared Function BASS_Stop() As Boolean
            Return initialised
        End Function

        Public Shared Function BASS_Free() As Boolean
            Dim wasInitialised As Boolean = initialised
            initialised = False
            Return wasInitialised
        End Function
    End Class

End Namespace
