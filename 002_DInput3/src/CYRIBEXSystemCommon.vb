' Groups five public string fields, each Nothing until a caller assigns it.
Option Explicit On
Option Strict On
Imports System.Data.SqlClient
Public Class NSDSystemCommon
    Public SystemName As String = Nothing
    ''' <summary>
    ''' Version parts are strings, so no numeric format or range is enforced here.
    ''' </summary>
    Public VersionMajorNo As String = Nothing
    Public VersionMinorNo As String = Nothing
    Public VersionRevisionNo As String = Nothing
    Public PGName As String = Nothing
End Class
