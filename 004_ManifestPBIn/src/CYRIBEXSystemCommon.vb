' Holds a system's name, its major, minor and revision version parts, and a program name as public
' strings.
Option Strict Off
Option Explicit On

''' <summary>
''' Each field stays Nothing until a caller assigns it directly.
''' </summary>
Public Class NSDSystemCommon
	
	'システム名
	Public SystemName As String = Nothing
	
	'メジャーバージョン
	Public VersionMajorNo As String = Nothing
	
	'マイナーバージョン
	Public VersionMinorNo As String = Nothing
	
	'システムリビジョン
	Public VersionRevisionNo As String = Nothing
	
	'プログラム名称
	Public PGName As String = Nothing
	
End Class
