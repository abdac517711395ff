''' <summary>
''' Wraps the winmm PlaySound call. Declare Auto lets the runtime choose the ANSI or Unicode entry
''' point.
''' </summary>
Public Class A_SountUt
    ''' <summary>
    ''' Values combine with Or, so SND_FILENAME Or SND_ASYNC gives &amp;H20001 and plays a file
    ''' without blocking.
    ''' </summary>
    <Flags>
    Public Enum PlaySoundFlags As Integer
        SND_SYNC = &H0            '// play synchronously (default)
        SND_ASYNC = &H1           '// play asynchronously
        SND_NODEFAULT = &H2       '// silence (!default) if sound not found
        SND_MEMORY = &H4          '// pszSound points to a memory file
        SND_LOOP = &H8            '// loop the sound until next sndPlaySound
        SND_NOSTOP = &H10         '// don't stop any currently playing sound
        SND_NOWAIT = &H2000       '// don't wait if the driver is busy
        SND_ALIAS = &H10000       '// name is a registry alias
        SND_ALIAS_ID = &H110000   '// alias is a predefined ID
        SND_FILENAME = &H20000    '// name is file name
        SND_RESOURCE = &H40004    '// name is resource name or atom
        SND_PURGE = &H40          '// purge non-static events for task
        SND_APPLICATION = &H80    '// look for application specific association
    End Enum

    '宣言文 
    Public Declare Auto Function PlaySound Lib "winmm.dll" (ByVal pszSound As String,
       ByVal hmod As IntPtr, ByVal fdwSound As PlaySoundFlags) As Boolean
End Class
