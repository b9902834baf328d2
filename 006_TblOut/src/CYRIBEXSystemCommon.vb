' Plain holder for a system name and its version numbers, all strings that start as Nothing.
Option Strict Off
Option Explicit On

Public Class NSDSystemCommon
    '■システム名称
    Public SystemName As String = Nothing
    '■メジャーバージョン番号
    Public VersionMajorNo As String = Nothing
    '■マイナーバージョン番号
    Public VersionMinorNo As String = Nothing
    '■リビジョン番号
    Public VersionRevisionNo As String = Nothing

    ''' <summary>
    ''' Not part of the version; also stays Nothing until a caller assigns it.
    ''' </summary>
    Public PGName As String = Nothing
End Class
