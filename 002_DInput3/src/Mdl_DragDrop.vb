' Helpers for Windows Forms drag and drop that accept dropped files or folders and hand back a
' path, a file's text, or a filled ListBox. DragEnterFileName runs during the drag. It saves the
' chosen FileOrFolder mode and extension list in module fields and sets the cursor effect.
' DragDropFileContents and DragDropContentsList later read those same fields, so the enter call
' must come first. Text is read through ReadFileContents, and ListBox rows are strcFileListItem
' values that GetDropListItem reads back by index. Every public function turns a failure into a
' False or Nothing result instead of raising it.
Option Explicit On

Imports System.IO

Module Mdl_DragDrop

    ''' <summary>拡張子のデリミリ文字</summary>
    Public Const CstPub_ExtensionMark = ":"
    ''' <summary>
    ''' Selects which dropped entries qualify. DragEnterFileName stores it, and both drop functions
    ''' branch on the stored value.
    ''' </summary>
    Enum FileOrFolder
        ''' <summary>通常ファイル</summary>
        File
        ''' <summary>通常フォルダ</summary>
        Folder
        ''' <summary>上記のいずれか</summary>
        FileAndFolder
    End Enum
    Enum GetCount
        One
        Plural
    End Enum
    Enum GetPath
        NotPath
        FullPath
    End Enum
    ''' <summary>
    ''' Written only by DragEnterFileName. Before that first call it holds the enum default 0, which
    ''' is File.
    ''' </summary>
    Private IntMdl_FileOrFolder As FileOrFolder
    ''' <summary>
    ''' Uppercase extensions without the leading dot, split from the caller's list. Nothing means
    ''' any extension is accepted.
    ''' </summary>
    Private StrMdl_SetExtension As String()
    ''' <summary>
    ''' ファイルをドラッグ中にドラッグデータを確認する
    ''' </summary>
    ''' <param name="e">イベントパラメータ</param>
    ''' <returns>True:処理判定続行可能 / False:処理を停止</returns>
    Public Function DragEnterFileName(
    ByVal IntVal_FileOrFolder As FileOrFolder,
    ByRef e As System.Windows.Forms.DragEventArgs,
    Optional ByVal StrVal_SetExtension As String = "") As Boolean
        Dim BlnRet_Func As Boolean = False
        Dim BlnWork_OK As Boolean
        Dim ObjWork_Datas As Object
        Dim StrWork_Set As String
        Dim StrWork_Check As String

        Try
            ' Saved before the drag data is inspected, so the later drop handlers see this mode
            ' even when the effect ends up None.
            IntMdl_FileOrFolder = IntVal_FileOrFolder
            '拡張子：未設定の場合はブランク設定
            StrWork_Set = UCase(Trim(StrVal_SetExtension))
            If "" = StrWork_Set Then
                StrMdl_SetExtension = Nothing
            Else
                ' For example, " txt:Csv " is trimmed and uppercased to "TXT:CSV", then split into
                ' {"TXT","CSV"}.
                StrMdl_SetExtension = Split(StrWork_Set, CstPub_ExtensionMark)
            End If
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' In combined mode any file drop is accepted without looking at the paths or
                ' extensions.
                If IntVal_FileOrFolder = FileOrFolder.FileAndFolder Then
                    e.Effect = DragDropEffects.Copy
                Else
                    ' The FileDrop data is an array of path strings. Passing True allows
                    ' conversion from other formats.
                    ObjWork_Datas = e.Data.GetData("FileDrop", True)
                    '通常ファイル/通常フォルダ
                    BlnWork_OK = False
                    ' One qualifying entry is enough to accept the whole drop. For example,
                    ' dropping a folder together with a.txt under a "txt" filter in File mode
                    ' still shows Copy.
                    For Each StrWork_Check In CType(ObjWork_Datas, System.Collections.IEnumerable)
                        Select Case IntVal_FileOrFolder
                            Case FileOrFolder.File
                                If File.Exists(StrWork_Check) Then
                                    If "" <> StrWork_Set Then
                                        For Each StrWork_Set In StrMdl_SetExtension
                                            ' Path.GetExtension returns ".txt". Mid$ from position
                                            ' 2 drops the dot, giving "TXT". A file without an
                                            ' extension yields "" and matches no entry.
                                            If UCase(StrWork_Set) = Mid$(UCase(Path.GetExtension(StrWork_Check)), 2) Then
                                                BlnWork_OK = True
                                                Exit For
                                            End If
                                        Next
                                        ' Sits outside the inner extension loop, so it moves on to
                                        ' the next dropped path.
                                        If False = BlnWork_OK Then Continue For
                                    Else
                                        BlnWork_OK = True
                                    End If
                                    ' Leaves the loop over dropped paths, because an accepted file
                                    ' has been found.
                                    Exit For
                                End If
                            Case FileOrFolder.Folder
                                If Directory.Exists(StrWork_Check) Then
                                    BlnWork_OK = True
                                    Exit For
                                End If
                        End Select
                    Next StrWork_Check
                    '----------------------------------------------------------------
                    If BlnWork_OK Then
                        e.Effect = DragDropEffects.Copy
                    Else
                        ' None makes Windows show the no-drop cursor, and the DragDrop event is
                        ' not raised for this drag.
                        e.Effect = DragDropEffects.None
                    End If
                End If
            Else
                e.Effect = DragDropEffects.None
            End If
            'OKで戻るときはここを通る
            BlnRet_Func = True
        Catch ex As Exception

            '---------------------------------------
            ' 2020/12/03
            'このままでは、BlnRet_Func:初期値 False が戻る
            '---------------------------------------

        End Try
        Return BlnRet_Func

    End Function
    ''' <summary>
    ''' ドラッグ＆ドロップのデータ受取
    ''' </summary>
    ''' <param name="e">イベントパラメータ</param>
    ''' <returns>True:処理判定続行可能 / False:処理を停止</returns>
    Public Function DragDropFileName(
    ByRef e As System.Windows.Forms.DragEventArgs,
    ByRef StrRef_ReadData As String) As Boolean

        Dim BlnRet_Func As Boolean = False
        Dim ObjWork_Datas As Object

        Try
            '-----------------------------------------------------------
            ' 2021/02/01
            '1ファイルなら 1ファイルとして受ける
            '-----------------------------------------------------------
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                ' Get the data for passing this drop on
                'ファイル名一覧１個目------------------------------------------
                ObjWork_Datas = e.Data.GetData("FileNameW")
                ' Takes only the first dropped name. If the FileNameW format is absent, GetData
                ' yields Nothing, indexing it throws, and the function returns False with the
                ' reference argument left unchanged.
                StrRef_ReadData = CType(ObjWork_Datas(0), String)
                '----------------------------------------------------------------
                'OKで戻るときはここを通る
                BlnRet_Func = True
            End If
        Catch ex As Exception

            '---------------------------------------
            ' 2021/02/01
            'このままでは、BlnRet_Func:初期値 False が戻る
            '---------------------------------------

        End Try
        Return BlnRet_Func

    End Function
    ''' <summary>
    ''' ファイルをドロップ時にファイル内容を取得する [先頭ファイル]
    ''' </summary>
    ''' <param name="e">イベントパラメータ</param>
    ''' <returns>True:処理判定続行可能 / False:処理を停止</returns>
    Public Function DragDropFileContents(
    ByRef e As System.Windows.Forms.DragEventArgs,
    ByRef StrRef_ReadData As String) As Boolean

        ' Any error, including one raised by ReadFileContents, jumps to the handler and returns
        ' False.
        On Error GoTo ErrorHandller

        Dim BlnWork_OK As Boolean
        Dim BlnRet_Func As Boolean = False
        Dim ObjWork_Datas As Object
        Dim StrWork_Set As String
        Dim StrWork_Check As String = ""

        ' Depends on the mode saved by DragEnterFileName. In Folder mode nothing is read, yet True
        ' is still returned.
        Select Case IntMdl_FileOrFolder
            Case FileOrFolder.File, FileOrFolder.FileAndFolder

                ObjWork_Datas = e.Data.GetData("FileDrop", True)

                BlnWork_OK = False
                ' Reads only the first dropped file whose extension passes the saved list. Later
                ' files are ignored.
                For Each StrWork_Check In CType(ObjWork_Datas, System.Collections.IEnumerable)
                    ' Folders in the drop fail File.Exists and are skipped.
                    If File.Exists(StrWork_Check) Then
                        If Not StrMdl_SetExtension Is Nothing Then
                            For Each StrWork_Set In StrMdl_SetExtension
                                If UCase(StrWork_Set) = Mid$(UCase(Path.GetExtension(StrWork_Check)), 2) Then
                                    BlnWork_OK = True
                                    Exit For
                                End If
                            Next
                        Else
                            BlnWork_OK = True
                        End If
                        '----------------------------------------------------------------
                        If BlnWork_OK Then
                            '-----------------------------------------------------------
                            '内容読込
                            StrRef_ReadData = ReadFileContents(StrWork_Check)
                            Exit For
                            '----------------------------------------------------------------
                        End If
                    End If
                Next StrWork_Check

        End Select
        ' True also when no file matched; in that case the reference argument keeps its prior
        ' value.
        BlnRet_Func = True
ExitHandller:
        DragDropFileContents = BlnRet_Func
        Exit Function

ErrorHandller:
        Resume ExitHandller

    End Function
    ''' <summary>
    ''' (複数)ファイルをリストボックスに登録する
    ''' </summary>
    ''' <param name="e">イベントパラメータ</param>
    ''' <returns>True:処理判定続行可能 / False:処理を停止</returns>
    Public Function DragDropContentsList(
    ByRef e As System.Windows.Forms.DragEventArgs,
    ByRef CtrlRef_LBox As System.Windows.Forms.ListBox,
    Optional ByVal BlnVal_SpaceLineCout As Boolean = False,
    Optional ByVal StrVal_Extension As String = "",
    Optional ByVal BlnVal_FullPath As Boolean = True) As Boolean

        ' An error returns False. In Folder mode the ListBox may then already be cleared and
        ' partly filled.
        On Error GoTo ErrorHandller

        Dim BlnWork_OK As Boolean
        Dim BlnRet_Func As Boolean = False
        Dim IntWork_Loop As Integer
        Dim ObjWork_Datas As Object
        Dim StrWork_Set As String
        Dim StrWork_Check As String = ""
        Dim StrWork_Get As String
        Dim StrWork_Folder As String
        Dim StrWork_Line() As String
        Dim workDirInfo As DirectoryInfo
        Dim fileInfo As FileInfo

        Select Case IntMdl_FileOrFolder
            ' File mode puts the lines of one file into the ListBox. The first file that passes
            ' the extension list set at drag enter is used.
            Case FileOrFolder.File, FileOrFolder.FileAndFolder
                '-----------------------------------------------------------
                ' 2020/11/10
                'ドラッグ＆ドロップで複数ファイルを受け取る
                '-----------------------------------------------------------
                ObjWork_Datas = e.Data.GetData("FileDrop", True)
                '通常ファイル/通常フォルダ
                BlnWork_OK = False
                For Each StrWork_Check In CType(ObjWork_Datas, System.Collections.IEnumerable)
                    If File.Exists(StrWork_Check) Then
                        If Not StrMdl_SetExtension Is Nothing Then
                            For Each StrWork_Set In StrMdl_SetExtension
                                If UCase(StrWork_Set) = Mid$(UCase(Path.GetExtension(StrWork_Check)), 2) Then
                                    BlnWork_OK = True
                                    Exit For
                                End If
                            Next
                        Else
                            BlnWork_OK = True
                        End If
                        '----------------------------------------------------------------
                        If BlnWork_OK Then
                            '-----------------------------------------------------------
                            '内容読込
                            StrWork_Get = ReadFileContents(StrWork_Check)
                            '-----------------------------------------------------------
                            StrWork_Line = Split(StrWork_Get, vbCrLf)
                            ' The list is cleared only after a matching file has been read, so a
                            ' drop with no match leaves the old rows in place.
                            With CtrlRef_LBox.Items
                                'リストボックスが有れば消去して
                                .Clear()
                                'ドロップしたファイルの中身を取ります！
                                For IntWork_Loop = StrWork_Line.GetLowerBound(0) To StrWork_Line.GetUpperBound(0)
                                    ' When the flag is set, blank or whitespace-only lines are
                                    ' skipped. Each kept line becomes a row with empty Name and
                                    ' FullPath fields. Split cuts only at CR+LF, so lines ending
                                    ' in a bare LF stay joined in one row.
                                    If BlnVal_SpaceLineCout Then
                                        If "" <> StrWork_Line(IntWork_Loop).Trim _
                                        Then
                                            .Add(
                                            New strcFileListItem(
                                            StrWork_Line(IntWork_Loop),
                                            "",
                                            ""))
                                        End If
                                    Else
                                        .Add(
                                        New strcFileListItem(
                                        StrWork_Line(IntWork_Loop),
                                        "",
                                        ""))
                                    End If
                                Next IntWork_Loop
                            End With
                            Exit For
                            '----------------------------------------------------------------

                        End If
                    End If
                Next StrWork_Check

            ' Folder mode filters with this call's extension argument instead of the saved list.
            ' It ignores the blank-line flag.
            Case FileOrFolder.Folder
                '-----------------------------------------------------------
                ' 2021/01/31
                '-----------------------------------------------------------

                ObjWork_Datas = e.Data.GetData("FileDrop", True)
                '通常ファイル/通常フォルダ
                BlnWork_OK = False
                With CtrlRef_LBox.Items
                    'リストボックスが有れば消去して
                    .Clear()
                    For Each StrWork_Folder In CType(ObjWork_Datas, System.Collections.IEnumerable)
                        If Directory.Exists(StrWork_Folder) Then
                            '-------------------------------------------
                            '指定拡張子リスト
                            workDirInfo = New DirectoryInfo(StrWork_Folder)
                            ' Here the extensions must include their dots. For ".txt:.csv" the
                            ' search string is ":.TXT:.CSV:", and a file whose Extension is ".csv"
                            ' is found as ":.CSV:".
                            StrWork_Set = CstPub_ExtensionMark & StrVal_Extension.ToUpper & CstPub_ExtensionMark
                            '-------------------------------------------
                            'フォルダ内のファイル情報を取得し、登録
                            For Each fileInfo In workDirInfo.GetFiles()
                                BlnWork_OK = False
                                ' A blank or whitespace-only extension argument accepts every
                                ' file.
                                If "" = StrVal_Extension.Trim Then
                                    BlnWork_OK = True
                                Else
                                    If 0 <>
                                    InStr(StrWork_Set,
                                    CstPub_ExtensionMark & fileInfo.Extension.ToUpper & CstPub_ExtensionMark) Then
                                        BlnWork_OK = True
                                    End If
                                End If
                                '--------------------------------------------
                                If BlnWork_OK Then
                                    ' The flag changes only the displayed text. Both branches
                                    ' store the bare name and the full path.
                                    If BlnVal_FullPath Then
                                        'フルパス
                                        .Add(New strcFileListItem(
                                        fileInfo.FullName,
                                        fileInfo.Name,
                                        fileInfo.FullName))
                                    Else
                                        'ファイル名のみ
                                        .Add(New strcFileListItem(
                                        fileInfo.Name,
                                        fileInfo.Name,
                                        fileInfo.FullName))
                                    End If
                                End If
                            Next fileInfo
                        End If
                    Next StrWork_Folder
                End With
        End Select
        'OKで戻るときはここを通る
        BlnRet_Func = True
ExitHandller:
        DragDropContentsList = BlnRet_Func
        Exit Function

ErrorHandller:
        Resume ExitHandller
    End Function
    ''' <summary>ドロップデータの取得</summary>
    ''' <param name="CtrlRef_LBox">ドロップ先リストボックス</param>
    ''' <param name="IntVal_Index">取得項目番号</param>
    ''' <returns>ファイル名構造体</returns>
    ''' <remarks>空構造体でerror</remarks>
    Public Function GetDropListItem(
    ByRef CtrlRef_LBox As System.Windows.Forms.ListBox,
    ByVal IntVal_Index As Integer) _
    As strcFileListItem

        ' Any index error, such as a negative index, jumps to the handler.
        On Error GoTo ErrorHandller
        '-------------------------------------------------------
        If CtrlRef_LBox.Items.Count > IntVal_Index Then
            '選択されたファイル
            GetDropListItem = CType(CtrlRef_LBox.Items(IntVal_Index), strcFileListItem)
        Else
            '空
            GetDropListItem = Nothing
        End If

ExitHandller:
        Exit Function

' Nothing on a Structure gives a default value whose three string fields are all Nothing, which is
' the "empty structure" callers test for.
ErrorHandller:
        '空
        GetDropListItem = Nothing
        Resume ExitHandller

    End Function
    ''' <summary>ファイル内容を取得する</summary>
    ''' <param name="StrVal_FileName">データ取得元ファイル名</param>
    ''' <returns>正常取得時は文字列データ / エラー発生時は呼出元へ例外を送出</returns>
    Private Function ReadFileContents(ByVal StrVal_FileName As String) As String

        ' Uses Encoding.Default unless the file starts with a byte order mark, which this
        ' StreamReader constructor honours.
        On Error GoTo ErrorHandller

        Dim BlnWork_end As Boolean = False
        '------------------------------------------------
        '読込ストリームのインスタンスを生成する
        Dim objReader As StreamReader
        Dim StrRet_Func As String = ""
        Dim ObjWork_Err As Exception = Nothing
        '読込の場合
        objReader =
        New System.IO.StreamReader(StrVal_FileName,
        System.Text.Encoding.Default)
        '末尾までテキストを読み込む
        StrRet_Func = objReader.ReadToEnd()

LbErrorResume:
        ' The flag ensures Close runs at most once. This matters if Close itself errors and the
        ' handler resumes here again.
        If False = BlnWork_end Then
            If Not objReader Is Nothing Then
                BlnWork_end = True
                'Close()を必ず実行する
                objReader.Close()
            End If
        End If

ExitHandller:
        ReadFileContents = StrRet_Func
        If Not ObjWork_Err Is Nothing Then
            ' Turns the handler off first; otherwise the Throw would be caught by ErrorHandller
            ' and resume back here in an endless loop.
            On Error GoTo 0
            Throw ObjWork_Err
        End If
        Exit Function

' Any error after the reader opens resumes at LbErrorResume so the reader is still closed. If the
' constructor fails, objReader is Nothing. The first error is raised to the caller afterwards.
ErrorHandller:
        If ObjWork_Err Is Nothing Then ObjWork_Err = Err.GetException()
        Resume LbErrorResume

    End Function

    ''' <summary>
    ''' Listbox上のデータ
    ''' </summary>
    Public Structure strcFileListItem

        ''' <summary>
        ''' Sets all three fields. Rows built from file lines pass empty strings for the name and
        ''' path.
        ''' </summary>
        Sub New(
        ByVal StrVal_RetName As String,
        ByVal StrVal_Name As String,
        ByVal StrVal_FullPath As String)
            Me.Str_RetName = StrVal_RetName
            Me.Str_Name = StrVal_Name
            Me.Str_FullPath = StrVal_FullPath
        End Sub

        ''' <summary>
        ''' Listboxに表示する関数
        ''' </summary>
        Public Overrides Function ToString() As String
            ' ListBox calls ToString to show each item, so the display text is the only field
            ' visible in the control.
            Return Me.Str_RetName
        End Function

        ''' <summary>
        ''' 表示名称
        ''' </summary>
        Dim Str_RetName As String

        ''' <summary>
        ''' ファイルの場合アイコンのテキスト
        ''' </summary>
        Dim Str_Name As String

        ''' <summary>
        ''' 全パス
        ''' </summary>
        Dim Str_FullPath As String

    End Structure

End Module
