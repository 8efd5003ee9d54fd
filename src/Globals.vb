Public Module Globals
    ''' <summary>
    ''' The level of a LibraryFileInfo; 0 until a caller assigns one.
    ''' </summary>
    Public Enum Modules
        None = 0
    End Enum
End Module
