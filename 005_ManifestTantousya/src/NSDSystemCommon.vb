''' <summary>
''' Holds system-wide information as public string fields: a system name, a program name and a
''' three-part version, each Nothing until assigned.
''' </summary>
Public Class NSDSystemCommon
    'システム共通情報のインスタンス
    Public SystemName As String = Nothing              'システム名
    Public VersionMajorNo As String = Nothing          'バージョン情報(第一世代管理No.)
    Public VersionMinorNo As String = Nothing          'バージョン情報(第二世代管理No.)
    Public VersionRevisionNo As String = Nothing       'バージョン情報(第三世代管理No.)
    Public PGName As String = Nothing                  'プログラム名

End Class
