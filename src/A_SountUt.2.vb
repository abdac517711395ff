''' <summary>
''' Wraps the Windows PlaySound function from winmm.dll. The Flags enum lets values combine with Or
''' to pick the sound source (alias, file, memory or resource) and the playback mode, such as async
''' or looping. A Declare is implicitly Shared, so it is called without an instance, and the empty
''' constructor holds no state.
''' </summary>
Public Class A_SountUt

    <Flags()>
    Public Enum PlaySoundFlags
        SND_SYNC = &H0
        SND_ASYNC = &H1
        SND_NODEFAULT = &H2
        SND_MEMORY = &H4
        SND_LOOP = &H8
        SND_NOSTOP = &H10
        SND_NOWAIT = &H2000
        SND_ALIAS = &H10000
        SND_ALIAS_ID = &H110000
        SND_FILENAME = &H20000
        SND_RESOURCE = &H40004
        SND_PURGE = &H40
        SND_APPLICATION = &H80
    End Enum

    Public Declare Auto Function PlaySound Lib "winmm.dll" (ByVal pszSound As String,
                                                            ByVal hmod As IntPtr,
                                                            ByVal fdwSound As PlaySoundFlags) As Boolean

    Public Sub New()
    End Sub

End Class
