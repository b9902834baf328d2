' Builds the per-user data folder path from the roaming application-data folder, a fixed vendor
' folder, the current system name and an optional subfolder. It also holds system-name strings and
' folder-selection flags shared with the rest of the program. Get_MyDataFolder reads
' CstClsStr_SystemName on every call, so changing that field changes the returned path.
Option Explicit On
Option Strict On

Imports System.IO


Module Mdl_NSDSystemCommon

    ''' <summary>
    ''' This is a Friend field rather than a constant, so it can be reassigned at run time, and
    ''' Get_MyDataFolder picks up the new value.
    ''' </summary>
    Friend CstClsStr_SystemName As String = "マニフェスト伝票印刷3"

    Friend CstClsStr_SystemNameVer2 As String = "マニフェスト伝票印刷2"

    Friend CstClsStr_SystemNameVer2s As String = "マニフェスト伝票印刷簡易版2"

    Friend CstClsStr_SystemNameVer1 As String = "マニフェスト伝票印刷"

    Friend CstClsStr_SystemNameVer1s As String = "マニフェスト伝票印刷簡易版"

    '   システムサーバーフォルダの指定フォルダがMyDataでなければならないかのフラグ
    Friend BlnCls_SystemServerDataFolderMyData As Boolean = True

    '   指定フォルダの選択が直接かのフラグ
    Friend BlnCls_DataFolder_SelectDirect As Boolean = True


    '''=========================================================================
    ''' <summary>
    ''' マイデータファルダのパス名を取得する
    ''' </summary>
    ''' <param name="StrVal_AddFolder">パス名に加えるフォルダパスを示す文字列</param>
    ''' <returns>文字列 - マイデータフォルダのパス名と追加するフォルダパスとしたフォルダのパス名</returns>
    Friend Function Get_MyDataFolder( _
        Optional ByVal StrVal_AddFolder As String = Nothing) As String

        ' Example: "Data" gives <ApplicationData>\ZENVAVEX\マニフェスト伝票印刷3\Data\. Nothing gives the
        ' folder up to the system name. On failure the result is Nothing.
        Get_MyDataFolder = CStr(Nothing)

        Try

            ' Starts from the current user's roaming application-data folder as reported by the
            ' platform.
            Get_MyDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)

            Get_MyDataFolder = Get_MyDataFolder + CStr(System.IO.Path.DirectorySeparatorChar)
            Get_MyDataFolder = Get_MyDataFolder + "ZENVAVEX"

            Get_MyDataFolder = Get_MyDataFolder + CStr(System.IO.Path.DirectorySeparatorChar)
            Get_MyDataFolder = Get_MyDataFolder + CstClsStr_SystemName

            Get_MyDataFolder = Get_MyDataFolder + CStr(System.IO.Path.DirectorySeparatorChar)
            ' VB string concatenation treats Nothing as empty, so the default argument leaves the
            ' path ending at the system-name folder plus a separator.
            Get_MyDataFolder = Get_MyDataFolder + StrVal_AddFolder

            ' A separator is added only when missing, so "Data" and "Data\" give the same path
            ' ending in exactly one separator.
            If Get_MyDataFolder.EndsWith(CStr(System.IO.Path.DirectorySeparatorChar)) = False Then
                Get_MyDataFolder = Get_MyDataFolder + CStr(System.IO.Path.DirectorySeparatorChar)
            End If

        Catch ex As Exception

        End Try

    End Function

End Module
