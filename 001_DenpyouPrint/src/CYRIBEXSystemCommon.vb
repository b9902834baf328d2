''' <summary>
''' Holds the system name, three version parts and a program name as public strings, each Nothing
''' until assigned.
''' </summary>
Public Class NSDSystemCommon

    ''' <summary>
    ''' システム名
    ''' </summary>
    Public SystemName As String = Nothing
    Public VersionMajorNo As String = Nothing
    Public VersionMinorNo As String = Nothing
    Public VersionRevisionNo As String = Nothing

    Public PGName As String = Nothing

End Class
