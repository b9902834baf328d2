' Holds plain public string fields describing the currently connected system: its name, its major,
' minor and revision version numbers, and a program name.
Imports System.Data.OleDb
''' <summary>
''' Has no methods, so every field stays Nothing until a caller assigns it, and any caller can
''' overwrite a field at any time.
''' </summary>
Public Class NSDSystemCommon

    '############################################################################################
    '#　プロジェクト　：　NSD
    '#　クラス名称　　：　NSDSystemCommon
    '############################################################################################


    'クラス内部で使用宣言

    '**************************************************
    '現在接続中の情報保持
    '**************************************************
    'システム名称
    Public SystemName As String = Nothing

    'システムバージョンメジャー番号
    Public VersionMajorNo As String = Nothing
    'システムバージョンマイナー番号
    Public VersionMinorNo As String = Nothing
    'システムバージョンリビジョン番号
    Public VersionRevisionNo As String = Nothing

    'PG名称
    Public PGName As String = Nothing


End Class
