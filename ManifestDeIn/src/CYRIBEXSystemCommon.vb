' Public string fields hold a system name, three version parts and PGName; all start as Nothing.
Option Explicit On
Public Class CYRIBEXSystemCommon
    Public SystemName As String = Nothing
    Public VersionMajorNo As String = Nothing
    Public VersionMinorNo As String = Nothing
    Public VersionRevisionNo As String = Nothing

    Public PGName As String = Nothing

End Class
