' Holds a system name, three version number strings and PGName, each starting as Nothing.
Imports System.Windows.Forms

Public Class NSDSystemCommon
    Public SystemName As String = Nothing
    Public VersionMajorNo As String = Nothing
    Public VersionMinorNo As String = Nothing
    Public VersionRevisionNo As String = Nothing
    Public PGName As String = Nothing
End Class
