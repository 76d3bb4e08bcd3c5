''' <summary>
''' Holds a system name and three version parts as strings, each Nothing until set.
''' </summary>
Public Class NSDSystemCommon
    Public SystemName As String = Nothing
    Public VersionMajorNo As String = Nothing
    Public VersionMinorNo As String = Nothing
    Public VersionRevisionNo As String = Nothing
End Class
