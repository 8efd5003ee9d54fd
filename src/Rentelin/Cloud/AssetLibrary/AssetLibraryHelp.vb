' Plain data holders with public fields for a library file, a tree node and an update report
' entry; none has logic or checks its values.
Namespace Rentelin.Cloud.AssetLibrary
Public Class LibraryFileInfo
    Public Name As String
    Public Filename As IO.FileInfo
    ''' <summary>
    ''' Starts as Globals.Modules.None unless a caller assigns another level.
    ''' </summary>
    Public Level As Globals.Modules = Globals.Modules.None
    Public LibraryGUID As String
    Public LastChange As DateTime
End Class
Public Class TreeNodeInfo
    Public NodeType As NodeType
    Public GUID As String
    Public Folder As IO.DirectoryInfo
End Class
Public Class UpdateReportItem
    Public Name As String
    Public File As IO.FileInfo
    Public Updated As Boolean
    Public AssetDate As DateTime
End Class
End Namespace
