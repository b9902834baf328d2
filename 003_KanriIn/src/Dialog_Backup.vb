' Backs up or restores either the system data folder or the client data folder, copying every
' listed file to or from a subfolder named BK-DataFolder or BK-ClientData inside a folder the user
' picks. A single press of OK runs the whole job on the UI thread: it confirms, builds the target
' path, lists files through SearchFile and its callbacks into Cls_FileList, maps each file to a
' target path, then either gzips it inline or hands it to an NSDCopyFile kept in Cls_CopyFileList.
' Application.DoEvents keeps the form responsive, so a second press of the same button arrives
' during the run; that press only raises BlnCls_BackUpRestore_StopCheck, and IsStop, polled
' throughout, turns it into a confirmed stop. Every Select Case relies on the combo item order set
' in Load: 0 is backup and 1 is restore, and 0 is data and 1 is client data.
Imports System.IO

Public Class Dialog_Backup
    'データ構成
    '[管理インシステムフォルダ]
    '  |--LIST-X
    '  |--[DataFolder]
    '  |--[Client]

    ''' <summary>検索開始フラグ</summary>
    ''' <remarks></remarks>
    Private BlnCls_SearchStartFlag As Boolean = False

    ''' <summary>中止フラグ</summary>
    ''' <remarks></remarks>
    Private BlnCls_StopFlag As Boolean = False

    ''' <summary>バックアップ実行フラグ</summary>
    ''' <remarks></remarks>
    Private BlnCls_BackUpRestore_Start As Boolean = False

    ''' <summary>中止のテストをするフラグ</summary>
    ''' <remarks></remarks>
    Private BlnCls_BackUpRestore_StopCheck As Boolean = False

    ''' <summary>中止判定フラグ</summary>
    ''' <remarks></remarks>
    Private BlnCls_BackUpRestore_Stop As Boolean = False


    ''' <summary>検索クラスのフォルダ内のファイル一覧取得コールバックイベントハンドラ</summary>
    ''' <remarks></remarks>
    Private IntCls_EventVal_GetFileListOneAdd As NSDFile.FileListEventHandler = Nothing
    ''' <summary>検索クラスの一つのフォルダ内のファイル検索終了コールバックイベントハンドラ</summary>
    ''' <remarks></remarks>
    Private IntCls_EventVal_GetFileListOneFolderEnd As NSDFile.FileListEventHandler = Nothing
    ''' <summary>検索クラスのファイル検索終了コールバックイベントハンドラ</summary>
    ''' <remarks></remarks>
    Private IntCls_EventVal_GetFileListEnd As NSDFile.FileListEventHandler = Nothing


    ''' <summary>コピークラス</summary>
    ''' <remarks></remarks>
    Private Cls_CopyFileList As ArrayList = Nothing
    ''' <summary>ファイルコピーのファイル書き込みイベント</summary>
    ''' <remarks></remarks>
    Private IntCls_Event_CopyFileDataWrite As NSDFile.NSDCopyFile.FileCopyEventHandler = Nothing
    ''' <summary>ファイルコピー終了イベント</summary>
    ''' <remarks></remarks>
    Private IntCls_Event_CopyFileEnd As NSDFile.NSDCopyFile.FileCopyEventHandler = Nothing

    ''' <summary>ファイルコピー時の表示管理クラス</summary>
    ''' <remarks></remarks>
    Private Cls_CopyFileDispControl As New NSDFile.NSD_Asynchronization_DispControl

    ''' <summary>ファイルオブジェクトリスト</summary>
    ''' <remarks></remarks>
    Private Cls_FileList As ArrayList = Nothing

    ''' <summary>サーバー側で使用するフォルダー名(大文字)</summary>
    ''' <remarks></remarks>
    Private CstStr_ServerDataFolder As String = "BK-DataFolder"

    ''' <summary>クライアント側で使用するフォルダー名(大文字)</summary>
    ''' <remarks></remarks>
    Private CstStr_ClientDataFolder As String = "BK-ClientData"

    ''' <summary>
    ''' OKボタン押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Wraps the real handler so that no exception reaches WinForms; the write key in
        ' Dialog_Backup_KeyDown calls OK_Button_Click_Sub directly and goes through the same
        ' logic.
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' OK_Button_Click処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click_Sub()
        ' Works as a toggle: with no job running it performs a whole backup or restore, and when
        ' re-entered through DoEvents during a job it only records a stop request. CstErrValue is
        ' just True, so the ElseIf branch is the plain "already running" case.
        Try
            Const CstErrValue As Boolean = True

            ' The start flag stays True across every DoEvents inside the job, so a click processed
            ' mid-run takes the ElseIf branch instead of starting a nested job. Both stop flags
            ' are reset here so a stop confirmed in an earlier run does not end this one.
            If BlnCls_BackUpRestore_Start = False Then
                'バックアップ走行中でない時
                'バックアップ走行中フラグON
                BlnCls_BackUpRestore_Start = True
                'バックアップ停止判定フラグOFF
                BlnCls_BackUpRestore_Stop = False
                'バックアップ停止チェックフラグOFF
                BlnCls_BackUpRestore_StopCheck = False
                Try
                    ' Do ... Loop While False runs once; each Exit Do below abandons the job and
                    ' falls through to the stop message and control reset after the loop, leaving
                    ' the dialog open for another try.
                    Do
                        ' The OK button keeps working while relabelled, because SetControlEnabled
                        ' leaves it out; pressing it now reaches the stop-request branch.
                        Me.OK_Button.Text = "中止"
                        'コントロール使用不能
                        SetControlEnabled(False)

                        '確認メッセージ
                        Dim StrLocal_Msg As String = Nothing
                        Select Case Cmb_Kind.SelectedIndex
                            Case 0
                                'バックアップ
                                Select Case Cmb_Contents.SelectedIndex
                                    Case 0
                                        'データ
                                        StrLocal_Msg = "データのバックアップを、" & vbCrLf
                                    Case 1
                                        'クライアントデータ
                                        StrLocal_Msg = "クライアントデータのバックアップを、" & vbCrLf
                                End Select
                                StrLocal_Msg = StrLocal_Msg & _
                                                "「" & Txt_Folder.Text & "」フォルダに作成します。"
                            Case 1
                                '復元
                                StrLocal_Msg = "「" & Txt_Folder.Text & "」フォルダから、" & vbCrLf
                                Select Case Cmb_Contents.SelectedIndex
                                    Case 0
                                        'データ
                                        StrLocal_Msg = StrLocal_Msg & _
                                                        "データを復元します。"
                                    Case 1
                                        'クライアントデータ
                                        StrLocal_Msg = StrLocal_Msg & _
                                                        "クライアントデータを復元します。"
                                End Select
                        End Select
                        StrLocal_Msg = StrLocal_Msg & _
                                        vbCrLf & vbCrLf & _
                                        "よろしいですか？"
                        ' Declining the first prompt shows the cancel message and leaves the
                        ' block; no stop flag is set, so the stop message after the loop is not
                        ' shown a second time.
                        If NSDMsgBox(StrLocal_Msg, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                            Select Case Cmb_Kind.SelectedIndex
                                Case 0
                                    'バックアップ
                                    'バックアップ中止
                                    NSDMsgBox("バックアップを中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                    Exit Do
                                Case 1
                                    '復元
                                    '中止メッセージ
                                    NSDMsgBox("復元を中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                    Exit Do
                            End Select
                        End If

                        'バックアップ/復元フォルダ取得
                        Dim StrLocl_Folder As String = Txt_Folder.Text
                        ' The trailing separator is trimmed first so the suffix test and the join
                        ' below work on a bare folder; for example "D:\Save\" becomes "D:\Save".
                        If StrLocl_Folder.EndsWith(System.IO.Path.DirectorySeparatorChar) = True Then
                            StrLocl_Folder = StrLocl_Folder.Substring(0, StrLocl_Folder.Length - 1)
                        End If

                        'データフォルダ(サーバー側:データフォルダ)
                        'データフォルダ(クライアント側:クライアントデータフォルダ)
                        Dim StrLocal_BackupFolder As String = Nothing
                        Select Case Cmb_Contents.SelectedIndex
                            Case 0
                                'データ
                                StrLocal_BackupFolder = CstStr_ServerDataFolder
                            Case 1
                                'クライアントデータ
                                StrLocal_BackupFolder = CstStr_ClientDataFolder
                        End Select
                        'フォルダー名を大文字に変換
                        Dim StrLocal_Caption As String = Path.DirectorySeparatorChar & StrLocal_BackupFolder.ToUpper

                        '指定されたフォルダがデータフォルダ名でない場合
                        If StrLocl_Folder.ToUpper.EndsWith(StrLocal_Caption) = False Then
                            ' The fixed subfolder name is appended only when the path does not
                            ' already end in it, compared in upper case. With data selected,
                            ' "D:\Save" becomes "D:\Save\BK-DataFolder", while
                            ' "D:\Save\bk-datafolder" is kept as typed, so choosing either the
                            ' parent or the subfolder leads to the same place.
                            If StrLocl_Folder.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                                StrLocl_Folder = StrLocl_Folder & System.IO.Path.DirectorySeparatorChar
                            End If
                            StrLocl_Folder = StrLocl_Folder & StrLocal_BackupFolder
                        End If
                        If StrLocl_Folder.EndsWith(System.IO.Path.DirectorySeparatorChar) = True Then
                            StrLocl_Folder = StrLocl_Folder.Substring(0, StrLocl_Folder.Length - 1)
                        End If

                        '判定
                        If 200 < StrLocl_Folder.Length Then
                            '200文字を超えた場合
                            Select Case Cmb_Kind.SelectedIndex
                                Case 0
                                    'バックアップ
                                    NSDMsgBox("バックアップ先フォルダの文字数は" & 200 & "文字以内で指定してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                Case 1
                                    '復元
                                    NSDMsgBox("復元もとフォルダの文字数は" & 200 & "文字以内で指定してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                            End Select
                            ' The 200-character limit is checked after the subfolder name is
                            ' added; a 190-character folder plus "\BK-DataFolder" (14 characters)
                            ' gives 204 and is refused here.
                            Exit Do
                        End If

                        ' One NSDFile instance serves the folder and path helpers for the whole
                        ' job and is disposed when the Using ends, including after any Exit Do.
                        Using Cls_File As New NSDFile
                            'ファイルリスト取得フラグ
                            Dim BlnLocal_GetFileListFlag As Boolean = False

                            Select Case Cmb_Kind.SelectedIndex
                                Case 0
                                    'バックアップ

                                    'フォルダ取得
                                    Dim StrLocal_BackupFolder2 As String = Nothing
                                    ' The source root is the system data folder, or for client
                                    ' data the client data folder passed through CutLastPath. This
                                    ' same root is later cut off the front of every file's full
                                    ' path, so it has to be the prefix under which SearchFile
                                    ' reports those files.
                                    Select Case Cmb_Contents.SelectedIndex
                                        Case 0
                                            'データフォルダ(サーバー側:データフォルダ)
                                            StrLocal_BackupFolder2 = ClsPub_PgInfo.Str_SystemDataFolder
                                        Case 1
                                            'データフォルダ(クライアント側:クライアントデータフォルダ)
                                            StrLocal_BackupFolder2 = ClsPub_PgInfo.Str_SystemClientDataFolder
                                            StrLocal_BackupFolder2 = Cls_File.CutLastPath(StrLocal_BackupFolder2)
                                    End Select

                                    'その下のファイル一覧取得
                                    BlnLocal_GetFileListFlag = SearchFile(StrLocal_BackupFolder2)
                                    If BlnLocal_GetFileListFlag = False Then
                                        NSDMsgBox("ファイルの取得に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                        Exit Do
                                    End If
                                    ' An empty list ends the job with its own message before
                                    ' anything is created at the target.
                                    If Cls_FileList Is Nothing OrElse Cls_FileList.Count = 0 Then
                                        NSDMsgBox("バックアップするファイルが存在しません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                        Exit Do
                                    End If

                                    'コピーファイルのリスト
                                    'ファイルの変更/コピーに使用
                                    Dim StrLocal_CopyFileList() As String = Nothing
                                    ' Each target path is the file path with the source root cut
                                    ' off, a leading separator ensured, and the backup folder put
                                    ' in front. Root "C:\Sys\Data" and file "C:\Sys\Data\a\b.dat"
                                    ' give "D:\Save\BK-DataFolder\a\b.dat"; with root
                                    ' "C:\Sys\Data\" the cut leaves "a\b.dat" and the separator is
                                    ' added back. Indexes match Cls_FileList, which the copy loop
                                    ' relies on.
                                    ReDim StrLocal_CopyFileList(Cls_FileList.Count - 1)
                                    For Ira_File As Integer = 0 To StrLocal_CopyFileList.Length - 1
                                        StrLocal_CopyFileList(Ira_File) = CType(Cls_FileList(Ira_File), IO.FileInfo).FullName.Substring(StrLocal_BackupFolder2.Length)
                                        If StrLocal_CopyFileList(Ira_File).StartsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                                            StrLocal_CopyFileList(Ira_File) = System.IO.Path.DirectorySeparatorChar & StrLocal_CopyFileList(Ira_File)
                                        End If
                                        StrLocal_CopyFileList(Ira_File) = StrLocl_Folder & StrLocal_CopyFileList(Ira_File)
                                    Next

                                    'バックアップ先フォルダの存在チェック
                                    If Cls_File.IsFolder(StrLocl_Folder) = False Then
                                        'フォルダが存在しない場合、
                                        'フォルダ作成
                                        If CreateFolder(StrLocl_Folder) = False Then
                                            NSDMsgBox("バックアップ先のフォルダ作成に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                            Exit Do
                                        End If
                                    Else
                                        'バックアップ先は、空のフォルダ必須
                                        Dim BlnLocal_CheckFolderFlag As Boolean = True
                                        ' An existing target is accepted only when it holds no
                                        ' files and no subfolders; subfolders are looked up only
                                        ' if no file was found, and either result blocks the
                                        ' backup so it is not written over an earlier one.
                                        Dim StrLocal_GetFilelist() As String = Nothing
                                        Dim StrLocal_GetFolderlist() As String = Nothing
                                        StrLocal_GetFilelist = GetFileList(StrLocl_Folder, FileAttribute.Normal, False, "", False, False)
                                        If StrLocal_GetFilelist IsNot Nothing AndAlso 0 < StrLocal_GetFilelist.Length Then
                                            'ファイル存在
                                            BlnLocal_CheckFolderFlag = False
                                        Else
                                            StrLocal_GetFolderlist = GetSubFolder(StrLocl_Folder, FileAttribute.Normal, False, False, False)
                                            If StrLocal_GetFolderlist IsNot Nothing AndAlso 0 < StrLocal_GetFolderlist.Length Then
                                                'フォルダ存在
                                                BlnLocal_CheckFolderFlag = False
                                            End If
                                        End If
                                        If BlnLocal_CheckFolderFlag = False Then
                                            NSDMsgBox("バックアップ先にはファイルまたはフォルダーが存在します。" & vbCrLf & "バックアップできません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                            Exit Do
                                        End If
                                    End If

                                    'コピークラスの破棄
                                    Dispose_CopyFileList()

                                    ' This second prompt comes after every check has passed and
                                    ' before any file is written; answering No leaves at most the
                                    ' empty target folder that may have just been created.
                                    If NSDMsgBox("バックアップを開始します。" & vbCrLf & _
                                                    "[" & StrPub_SystemName & "]の他プログラムを全て終了してくだい。" & vbCrLf & _
                                                    "バックアップを開始しますか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.No Then
                                        NSDMsgBox("バックアップを中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                        Exit Do
                                    End If

                                    ' The overall bar runs from 0 to Count-1 and is set to the
                                    ' current index before each file, while the label uses
                                    ' (index+1)/Count. With 4 files the label reads "(25%)" for
                                    ' index 0 and "(100%)" for index 3, before that last file is
                                    ' copied.
                                    With PB_AllFile
                                        .Value = 0
                                        .Maximum = Cls_FileList.Count - 1
                                    End With

                                    ' Both the inline gzip loop and the asynchronous copies write
                                    ' into PB_Copy and Lbl_Parsent, the latter through
                                    ' Cls_CopyFileDispControl, so both are shown for backup.
                                    PB_Copy.Visible = True
                                    Lbl_Parsent.Visible = True
                                    For Ira_File As Integer = 0 To Cls_FileList.Count - 1
                                        ' An exception on one file is reported and ends the run
                                        ' there, so no success message follows. The files already
                                        ' written stay in the target folder.
                                        Try
                                            PB_AllFile.Value = Ira_File
                                            Lbl_PersentAllFile.Text = "(" & Fix(((Ira_File + 1) / Cls_FileList.Count) * 100).ToString & "%)"
                                            ' DoEvents repaints the bars and lets a pending click
                                            ' on the relabelled button set the stop request that
                                            ' IsStop checks next.
                                            System.Windows.Forms.Application.DoEvents()

                                            ' A confirmed stop leaves the loop before the next
                                            ' file is touched.
                                            If IsStop() = True Then Exit For

                                            Dim FilInfoLocal As IO.FileInfo = CType(Cls_FileList(Ira_File), IO.FileInfo)

                                            Dim BlnLocal_FileCopy As Boolean = False
                                            ' Only files with 1024 < length < 4294967296 (2^32), or
                                            ' under 4 GiB and already named ".gz", go through GZip
                                            ' and get ".gz" appended. Any other file of 1024 bytes
                                            ' or less, or of 4 GiB or more, is copied unchanged.
                                            ' Restore picks decompression by the ".gz" extension
                                            ' alone, so this rule and the check there must stay in
                                            ' step.
                                            If FilInfoLocal.Length < 4294967296 AndAlso (1024 < FilInfoLocal.Length OrElse FilInfoLocal.Extension.ToUpper = "." & "gz".ToUpper) Then
                                                '4GB未満のファイルは分割
                                                '4GB以上は、API制限で圧縮結果の縮小のカウントが戻るため
                                                BlnLocal_FileCopy = True
                                            End If
                                            ' Both the plain name and the ".gz" name are removed
                                            ' at the target first, so whichever form this file
                                            ' gets, no stale file of the other form sits beside it
                                            ' for restore to process as well.
                                            Cls_File.DeleteFile(StrLocal_CopyFileList(Ira_File))
                                            Cls_File.DeleteFile(StrLocal_CopyFileList(Ira_File) & ".gz")
                                            ' The file's folder is created on demand, since a
                                            ' mapped path can lie several levels below the backup
                                            ' root.
                                            Dim StrLocal_CopyFolder As String = Cls_File.GetFolderPath(StrLocal_CopyFileList(Ira_File), False)
                                            Cls_File.CreateFolder(StrLocal_CopyFolder)

                                            Dim StrLocal_CopyFilePath As String = Nothing
                                            If BlnLocal_FileCopy = True Then
                                                ' Compressed output keeps the full name and adds
                                                ' ".gz", so "b.dat" is stored as "b.dat.gz" and a
                                                ' file already named "x.gz" is stored as "x.gz.gz".
                                                StrLocal_CopyFilePath = StrLocal_CopyFileList(Ira_File) & ".gz"
                                                Lbl_CopySize.Text = "1ファイルのコピー状況"

                                                ' The chunk count is the length divided by 1024,
                                                ' rounded up, and becomes the per-file bar maximum.
                                                ' For 2500 bytes, Fix(2500/1024) is 2, and 2*1024 is
                                                ' not 2500, so the count is 3 and the label reads
                                                ' 33%, 66% and 100%.
                                                Dim Int_Write As Integer = 1024
                                                Dim Int_WriteSize As Long = Fix(FilInfoLocal.Length / Int_Write)
                                                If Int_WriteSize * Int_Write <> FilInfoLocal.Length Then
                                                    Int_WriteSize = Int_WriteSize + 1
                                                End If
                                                Dim Int_CopySize As Long = 0
                                                With PB_Copy
                                                    .Value = 0
                                                    .Maximum = CInt(Int_WriteSize)
                                                End With

                                                '分割してファイルをコピー
                                                Using StmLocal_FileData As New FileStream(StrLocal_CopyFilePath, FileMode.Create)
                                                    ' Bytes written to the GZipStream are compressed
                                                    ' into the .gz file through the FileStream it wraps.
                                                    Using Cls_GZipStream As New IO.Compression.GZipStream(StmLocal_FileData, IO.Compression.CompressionMode.Compress)
                                                        ' The source is opened read-only with
                                                        ' FileShare.ReadWrite, so a file that another
                                                        ' program has open for writing can still be read.
                                                        Using FilElictStreem As New System.IO.FileStream(FilInfoLocal.FullName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
                                                            Dim byteArray() As Byte = Nothing
                                                            ReDim byteArray(Int_Write - 1)
                                                            Dim Int_Read As Integer

                                                            Do
                                                                ' Read returns up to 1024 bytes, and 0 at the end of
                                                                ' the file; only Int_Read bytes are passed on, so
                                                                ' the last, shorter chunk adds no padding.
                                                                Int_Read = FilElictStreem.Read(byteArray, 0, byteArray.Length)
                                                                If Int_Read = 0 Then Exit Do

                                                                Cls_GZipStream.Write(byteArray, 0, Int_Read)
                                                                Int_CopySize = Int_CopySize + 1
                                                                PB_Copy.Value = CInt(Int_CopySize)
                                                                Lbl_Parsent.Text = "(" & Fix(Int_CopySize / Int_WriteSize * 100).ToString & "%)"
                                                                System.Windows.Forms.Application.DoEvents()

                                                                ' A stop here ends only this file's loop; the
                                                                ' streams still close, leaving a shorter compressed
                                                                ' file, and the IsStop check at the top of the next
                                                                ' iteration ends the run.
                                                                If IsStop() = True Then Exit Do
                                                            Loop
                                                            FilElictStreem.Close()
                                                        End Using
                                                        Cls_GZipStream.Close()
                                                    End Using
                                                    StmLocal_FileData.Close()
                                                End Using

                                                ' Compressed files are finished at this point and
                                                ' never enter Cls_CopyFileList.
                                                Continue For
                                            Else
                                                StrLocal_CopyFilePath = StrLocal_CopyFileList(Ira_File)
                                                ' Each uncompressed file gets its own NSDCopyFile,
                                                ' kept in Cls_CopyFileList so it can be waited for
                                                ' and disposed later. CopyFile receives the end
                                                ' callback, the shared display control, and the
                                                ' object itself as the callback object that
                                                ' Event_CopyFileEnd_CallBack reads back.
                                                Dim CopyFileObjectLocal As New NSDFile.NSDCopyFile
                                                If Cls_CopyFileList Is Nothing Then
                                                    Cls_CopyFileList = New ArrayList
                                                End If
                                                Cls_CopyFileList.Add(CopyFileObjectLocal)
                                                ' The loop moves on without waiting for this copy;
                                                ' completion is checked after the loop through
                                                ' IsCopyFileRunning.
                                                CopyFileObjectLocal.CopyFile(FilInfoLocal.FullName, StrLocal_CopyFilePath, True, True, Nothing, _
                                                                             New NSDFile.NSDCopyFile.FileCopyEventHandler(AddressOf Event_CopyFileEnd_CallBack), Cls_CopyFileDispControl, CopyFileObjectLocal)
                                            End If
                                        Catch ex As Exception
                                            ' This message appears in place of the success
                                            ' message; the stop message after the block appears
                                            ' only if a stop was also confirmed.
                                            NSDMsgBox("バックアップに失敗しました。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                            Exit Do
                                        End Try
                                    Next

                                    ' In backup, a confirmed stop skips waiting for copies still
                                    ' under way and skips the success message. Those copy objects
                                    ' stay in Cls_CopyFileList until the next Dispose_CopyFileList
                                    ' call, at the start of a later run or in FormClosed.
                                    If IsStop() = True Then Exit Do

                                    'コピー終了待ち
                                    If Cls_CopyFileList Is Nothing = False Then
                                        ' Each copy object is polled in turn until
                                        ' IsCopyFileRunning is False, with messages pumped
                                        ' meanwhile; IsStop is not consulted here, so this wait
                                        ' ends only when every listed copy has finished.
                                        For Ira As Integer = 0 To Cls_CopyFileList.Count - 1
                                            If Cls_CopyFileList(Ira) Is Nothing = False Then
                                                'コピーオブジェクト存在
                                                '完了確認
                                                Do
                                                    Dim LocalCopyFile As NSDFile.NSDCopyFile = CType(Cls_CopyFileList(Ira), NSDFile.NSDCopyFile)
                                                    If Not LocalCopyFile.IsCopyFileRunning Then
                                                        'コピー完了
                                                        Exit Do
                                                    End If
                                                    LocalCopyFile = Nothing

                                                    '停止指示チェック
                                                    System.Windows.Forms.Application.DoEvents()
                                                Loop
                                            End If
                                        Next
                                        ' Once all copies are finished, the objects are disposed
                                        ' and the list is set to Nothing, so the next run builds a
                                        ' fresh one.
                                        Dispose_CopyFileList()
                                    End If

                                    If IsStop() = False Then
                                        PB_AllFile.Value = PB_AllFile.Maximum
                                        Lbl_PersentAllFile.Text = "(100%)"
                                        'メッセージ
                                        NSDMsgBox("バックアップが成功しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                    End If

                                    ' The bar, label and file list are reset whether or not the
                                    ' run succeeded, so no FileInfo entries from this run remain
                                    ' for a later run or for close.
                                    PB_AllFile.Value = 0
                                    Lbl_PersentAllFile.Text = Nothing
                                    If Cls_FileList Is Nothing = False Then
                                        Cls_FileList.Clear()
                                        Cls_FileList = Nothing
                                    End If

                                Case 1
                                    '復元

                                    'その下のファイル一覧取得
                                    BlnLocal_GetFileListFlag = SearchFile(StrLocl_Folder)
                                    If BlnLocal_GetFileListFlag = False Then
                                        NSDMsgBox("ファイルの取得に失敗しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                        Exit Do
                                    End If
                                    If Cls_FileList Is Nothing OrElse Cls_FileList.Count = 0 Then
                                        NSDMsgBox("復元するファイルが存在しません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                        Exit Do
                                    End If

                                    '復元元のフォルダ
                                    Dim StrLocal_RestoreFolder As String = Nothing
                                    ' The restore target is chosen the same way as the backup
                                    ' source, including CutLastPath for client data, so paths
                                    ' relative to the two roots line up in both directions.
                                    Select Case Cmb_Contents.SelectedIndex
                                        Case 0
                                            'データフォルダ(サーバー側:データフォルダ)
                                            StrLocal_RestoreFolder = ClsPub_PgInfo.Str_SystemDataFolder
                                        Case 1
                                            'データフォルダ(クライアント側:クライアントデータフォルダ)
                                            StrLocal_RestoreFolder = ClsPub_PgInfo.Str_SystemClientDataFolder
                                            StrLocal_RestoreFolder = Cls_File.CutLastPath(StrLocal_RestoreFolder)
                                    End Select

                                    ' The trailing separator is removed so that joining the root
                                    ' with a relative path that starts with a separator does not
                                    ' double it.
                                    If StrLocal_RestoreFolder.EndsWith(System.IO.Path.DirectorySeparatorChar) = True Then
                                        StrLocal_RestoreFolder = StrLocal_RestoreFolder.Substring(0, StrLocal_RestoreFolder.Length - 1)
                                    End If

                                    'コピーファイルのリスト
                                    'ファイルの変更/コピーに使用
                                    Dim StrLocal_CopyFileList() As String = Nothing
                                    ReDim StrLocal_CopyFileList(Cls_FileList.Count - 1)
                                    For Ira_File As Integer = 0 To StrLocal_CopyFileList.Length - 1
                                        ' This mirrors the backup mapping:
                                        ' "D:\Save\BK-DataFolder\a\b.dat.gz" with root
                                        ' "C:\Sys\Data" becomes "C:\Sys\Data\a\b.dat.gz", and the
                                        ' ".gz" is dealt with when the file is copied.
                                        StrLocal_CopyFileList(Ira_File) = CType(Cls_FileList(Ira_File), IO.FileInfo).FullName.Substring(StrLocl_Folder.Length)
                                        If StrLocal_CopyFileList(Ira_File).StartsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                                            StrLocal_CopyFileList(Ira_File) = System.IO.Path.DirectorySeparatorChar & StrLocal_CopyFileList(Ira_File)
                                        End If
                                        StrLocal_CopyFileList(Ira_File) = StrLocal_RestoreFolder & StrLocal_CopyFileList(Ira_File)
                                    Next

                                    'コピークラスの破棄
                                    Dispose_CopyFileList()

                                    ' Restore writes over the live folder without emptying it
                                    ' first; files that are there but absent from the backup are
                                    ' left untouched.
                                    If NSDMsgBox("復元を行うと現在のデータはバックアップのデータで上書きされます。" & vbCrLf & _
                                                    "[" & StrPub_SystemName & "]の他プログラムを全て終了してくだい。" & vbCrLf & _
                                                    "復元を開始しますか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.No Then
                                        NSDMsgBox("復元を中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                        Exit Do
                                    End If

                                    With PB_AllFile
                                        .Value = 0
                                        .Maximum = Cls_FileList.Count - 1
                                    End With

                                    ' The per-file percent bar and label are hidden for restore
                                    ' because the decompressed size is not known in advance; the
                                    ' gzip loop reports a read count in Lbl_CopySize instead.
                                    PB_Copy.Visible = False
                                    Lbl_Parsent.Visible = False
                                    For Ira_File As Integer = 0 To Cls_FileList.Count - 1
                                        Try
                                            PB_AllFile.Value = Ira_File
                                            Lbl_PersentAllFile.Text = "(" & Fix(((Ira_File + 1) / Cls_FileList.Count) * 100).ToString & "%)"
                                            System.Windows.Forms.Application.DoEvents()

                                            If IsStop() = True Then Exit For

                                            Dim FilInfoLocal As IO.FileInfo = CType(Cls_FileList(Ira_File), IO.FileInfo)

                                            '圧縮ファイルか判定
                                            Dim BlnLocal_GzFile As Boolean = False
                                            ' Decompression is chosen only by the ".gz" extension,
                                            ' compared in upper case, which matches the name
                                            ' backup gives its compressed files.
                                            If FilInfoLocal.Extension.ToUpper = "." & "gz".ToUpper Then
                                                BlnLocal_GzFile = True
                                            End If
                                            ' The destination folder is created on demand, just as
                                            ' in backup.
                                            Dim StrLocal_CopyFolder As String = Cls_File.GetFolderPath(StrLocal_CopyFileList(Ira_File), False)
                                            Cls_File.CreateFolder(StrLocal_CopyFolder)

                                            Dim StrLocal_CopyFilePath As String = Nothing
                                            If BlnLocal_GzFile = True Then
                                                StrLocal_CopyFilePath = StrLocal_CopyFileList(Ira_File)
                                                ' The output path is the mapped ".gz" path passed
                                                ' through ChangeExName with Nothing as the new
                                                ' extension.
                                                StrLocal_CopyFilePath = Cls_File.ChangeExName(StrLocal_CopyFilePath, Nothing)
                                                Lbl_CopySize.Text = "1ファイルのコピー状況"

                                                Dim Int_Write As Integer = 1024
                                                Dim Int_CopySize As Long = 0

                                                '展開してファイルをコピー
                                                Using StmLocal_FileData As New FileStream(FilInfoLocal.FullName, FileMode.Open, FileAccess.Read)
                                                    ' The GZipStream decompresses what is read from the
                                                    ' backup file, and the loop below writes it out in
                                                    ' pieces of at most 1024 bytes.
                                                    Using Cls_GZipStream As New IO.Compression.GZipStream(StmLocal_FileData, IO.Compression.CompressionMode.Decompress)
                                                        Using FilElictStreem As New System.IO.FileStream(StrLocal_CopyFilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
                                                            FilElictStreem.SetLength(0)
                                                            Dim byteArray() As Byte = Nothing
                                                            ReDim byteArray(Int_Write - 1)
                                                            Dim Int_Read As Integer

                                                            Do
                                                                ' Read on a GZipStream may return fewer than 1024
                                                                ' bytes before the end, so Int_CopySize counts
                                                                ' reads, not kilobytes.
                                                                Int_Read = Cls_GZipStream.Read(byteArray, 0, byteArray.Length)
                                                                If Int_Read = 0 Then Exit Do

                                                                FilElictStreem.Write(byteArray, 0, Int_Read)
                                                                Int_CopySize = Int_CopySize + 1
                                                                ' After 37 reads the label shows the caption
                                                                ' followed by "(37)"; there is no total to compare
                                                                ' against.
                                                                Lbl_CopySize.Text = "1ファイルのコピー状況 (" & Int_CopySize.ToString & ")"
                                                                System.Windows.Forms.Application.DoEvents()

                                                                ' A stop here leaves this output file shorter than
                                                                ' the original, which is why the restore stop
                                                                ' message asks for a new restore.
                                                                If IsStop() = True Then Exit Do
                                                            Loop
                                                            FilElictStreem.Close()
                                                        End Using
                                                        Cls_GZipStream.Close()
                                                    End Using
                                                    StmLocal_FileData.Close()
                                                End Using

                                                Continue For
                                            Else
                                                StrLocal_CopyFilePath = StrLocal_CopyFileList(Ira_File)
                                                ' Plain files are copied asynchronously through
                                                ' NSDCopyFile, exactly as in backup, and waited for
                                                ' below.
                                                Dim CopyFileObjectLocal As New NSDFile.NSDCopyFile
                                                If Cls_CopyFileList Is Nothing Then
                                                    Cls_CopyFileList = New ArrayList
                                                End If
                                                Cls_CopyFileList.Add(CopyFileObjectLocal)
                                                CopyFileObjectLocal.CopyFile(FilInfoLocal.FullName, StrLocal_CopyFilePath, True, True, Nothing, _
                                                                             New NSDFile.NSDCopyFile.FileCopyEventHandler(AddressOf Event_CopyFileEnd_CallBack), Cls_CopyFileDispControl, CopyFileObjectLocal)
                                            End If
                                        Catch ex As Exception
                                            ' An exception on one file is reported and ends the
                                            ' restore; files already written stay in the live
                                            ' folder.
                                            NSDMsgBox("復元に失敗しました。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
                                            Exit Do
                                        End Try
                                    Next

                                    'コピー終了待ち
                                    If Cls_CopyFileList Is Nothing = False Then
                                        For Ira As Integer = 0 To Cls_CopyFileList.Count - 1
                                            If Cls_CopyFileList(Ira) Is Nothing = False Then
                                                'コピーオブジェクト存在
                                                '完了確認
                                                Do
                                                    Dim LocalCopyFile As NSDFile.NSDCopyFile = CType(Cls_CopyFileList(Ira), NSDFile.NSDCopyFile)
                                                    If Not LocalCopyFile.IsCopyFileRunning Then
                                                        'コピー完了
                                                        Exit Do
                                                    End If
                                                    LocalCopyFile = Nothing

                                                    '停止指示チェック
                                                    System.Windows.Forms.Application.DoEvents()
                                                Loop
                                            End If
                                        Next
                                        Dispose_CopyFileList()
                                    End If

                                    If IsStop() = False Then
                                        PB_AllFile.Value = PB_AllFile.Maximum
                                        Lbl_PersentAllFile.Text = "(100%)"
                                        'メッセージ
                                        NSDMsgBox("復元が成功しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                                    End If

                                    PB_AllFile.Value = 0
                                    Lbl_PersentAllFile.Text = Nothing
                                    If Cls_FileList Is Nothing = False Then
                                        Cls_FileList.Clear()
                                        Cls_FileList = Nothing
                                    End If

                            End Select
                        End Using

                        ' This line is reached only when the job ran to the end without an Exit
                        ' Do; the dialog then closes with OK unless a stop was confirmed.
                        If IsStop() = False Then
                            'ダイアログをOKで閉じる
                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Loop While False

                    '停止処理
                    If IsStop() = True Then
                        'バックアップ停止
                        Select Case Cmb_Kind.SelectedIndex
                            ' The stop message comes after the Do block, so every way out of it,
                            ' error exits included, shows it when a stop was confirmed. The
                            ' restore text warns that the live data may now be only partly
                            ' overwritten.
                            Case 0
                                'バックアップ
                                NSDMsgBox("バックアップを中止しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, Nothing)
                            Case 1
                                '復元
                                NSDMsgBox("復元を中止しました。" & vbCrLf & "復元を中止したので、再度復元を行ってから[" & StrPub_SystemName & "]を使用してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, Nothing)
                        End Select
                    End If

                Catch ex As Exception
                End Try

                'コントロール使用OK
                SetControlEnabled(True)
                'ボタンテキスト変更
                Me.OK_Button.Text = "OK"
                'バックアップ終了
                Me.BlnCls_BackUpRestore_Start = False

            ElseIf BlnCls_BackUpRestore_Start = CstErrValue Then
                'バックアップ走行中の時
                '中止のテストをするフラグON
                BlnCls_BackUpRestore_StopCheck = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' コントロール使用OK/NG設定
    ''' </summary>
    ''' <param name="BlnVal_Enabled">[in]ON/OFF値</param>
    ''' <remarks></remarks>
    Private Sub SetControlEnabled(ByVal BlnVal_Enabled As Boolean)
        ' Locks every input that picks kind, content or folder, plus Cancel. The job reads the
        ' combos again while it runs, so these must not change mid-job. OK_Button is not in the
        ' list, so it stays usable as the stop button.
        Try
            Lbl_Kind.Enabled = BlnVal_Enabled
            Cmb_Kind.Enabled = BlnVal_Enabled
            Lbl_Contents.Enabled = BlnVal_Enabled
            Cmb_Contents.Enabled = BlnVal_Enabled
            Btn_Folder.Enabled = BlnVal_Enabled
            Txt_Folder.Enabled = BlnVal_Enabled
            Cancel_Button.Enabled = BlnVal_Enabled
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' バックアップ停止チェック処理
    ''' </summary>
    ''' <returns>True:停止処理,False:継続処理</returns>
    ''' <remarks></remarks>
    Private Function IsStop() As Boolean
        ' DoEvents runs first so that a pending stop click is handled before the flags are read.
        ' Yes latches BlnCls_BackUpRestore_Stop until the next run resets it, so later calls
        ' return True without asking again. No clears the request, so a later press asks again.
        ' With no pending request, the latched flag is returned as it is.
        Try
            System.Windows.Forms.Application.DoEvents()
            If BlnCls_BackUpRestore_StopCheck = True Then
                If BlnCls_BackUpRestore_Stop = False Then
                    '確認する
                    '確認メッセージ
                    Dim StrLocal_Kind As String = Nothing
                    ' Only the wording of the prompt depends on the kind; the indexes follow the
                    ' item order set in Load.
                    Select Case Cmb_Kind.SelectedIndex
                        Case 0
                            'バックアップ
                            StrLocal_Kind = "バックアップ"
                        Case 1
                            '復元
                            StrLocal_Kind = "復元"
                    End Select
                    If NSDMsgBox(StrLocal_Kind & "を中止します。" & vbCrLf & _
                                    "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                        'バックアップ停止判定フラグON
                        BlnCls_BackUpRestore_Stop = True
                    Else
                        'バックアップ停止チェックフラグOFF
                        BlnCls_BackUpRestore_StopCheck = False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try

        Return BlnCls_BackUpRestore_Stop
    End Function

    ''' <summary>
    ''' ファイル一覧検索
    ''' </summary>
    ''' <param name="StrVal_Folder">[in]フォルダ</param>
    ''' <returns>True:一覧取得成功,False:一覧取得失敗</returns>
    ''' <remarks></remarks>
    Private Function SearchFile(ByVal StrVal_Folder As String) As Boolean
        '戻り値
        Dim BlnLoca_Return As Boolean = False

        ' Starts an NSDFile listing, waits for it by pumping messages, and relies on
        ' GetFileListEnd_Callback to store the result in Cls_FileList. It returns False when
        ' BlnCls_StopFlag is set after the wait or when an exception is thrown. If GetFileList
        ' returns False, the wait is skipped and True is still returned with an empty list, which
        ' the caller reports as no files.
        Try
            'キャンセルしたか
            BlnCls_StopFlag = False

            Using Cls_NSD_File As New NSDFile

                'イベント設定
                '一つのフォルダ内のファイル一覧取得イベント
                Me.IntCls_EventVal_GetFileListOneAdd = Nothing
                ' The delegates are kept in fields, so they stay referenced for the whole search
                ' and are cleared once it ends.
                Me.IntCls_EventVal_GetFileListOneAdd = New NSDFile.FileListEventHandler(AddressOf GetFileListOneAdd_Callback)
                '一つのフォルダ終了イベント
                Me.IntCls_EventVal_GetFileListOneFolderEnd = Nothing
                Me.IntCls_EventVal_GetFileListOneFolderEnd = New NSDFile.FileListEventHandler(AddressOf GetFileListOneFolderEnd_Callback)
                'ファイル一覧取得終了イベント
                Me.IntCls_EventVal_GetFileListEnd = Nothing
                Me.IntCls_EventVal_GetFileListEnd = New NSDFile.FileListEventHandler(AddressOf GetFileListEnd_Callback)

                'ファイルリストクリア
                If Me.Cls_FileList Is Nothing = False Then
                    Me.Cls_FileList.Clear()
                    Me.Cls_FileList = Nothing
                End If
                ' The list is replaced with an empty one before the search, so a search that ends
                ' without the end callback leaves an empty list and no entries from an earlier
                ' run.
                Me.Cls_FileList = New ArrayList

                'ファイルオブジェクト一覧を取得する
                If Cls_NSD_File.GetFileList(StrVal_Folder, True, Me.IntCls_EventVal_GetFileListOneAdd, _
                                            Me.IntCls_EventVal_GetFileListOneFolderEnd, _
                                            Me.IntCls_EventVal_GetFileListEnd, False) = False Then
                    '失敗時
                    Cls_NSD_File.StopGetFileList = True
                    ' When the listing could not be started, the search is told to stop and the
                    ' start flag stays False, so the wait loop below exits on its first pass.
                    BlnCls_SearchStartFlag = False
                Else
                    '成功時
                    BlnCls_SearchStartFlag = True
                End If
                '検索終了待ち
                Do
                    ' The loop keeps going only while the search was started and IsGetFileRunning
                    ' is True; DoEvents lets the callbacks and the form run in the meantime.
                    System.Windows.Forms.Application.DoEvents()
                    If BlnCls_SearchStartFlag Then
                        If Cls_NSD_File.IsGetFileRunning Then
                            Continue Do
                        End If
                    End If
                    Exit Do
                Loop

                'イベント削除
                Me.IntCls_EventVal_GetFileListOneAdd = Nothing
                Me.IntCls_EventVal_GetFileListOneFolderEnd = Nothing
                Me.IntCls_EventVal_GetFileListEnd = Nothing

                '中止処理
                If BlnCls_StopFlag = True Then Exit Function

            End Using

            ' This line is reached only when no stop was requested and nothing threw.
            BlnLoca_Return = True

        Catch ex As Exception
        End Try

        Return BlnLoca_Return
    End Function

    ''' <summary>
    ''' 検索クラスの一つのフォルダ内のファイル一覧取得コールバック
    ''' </summary>
    ''' <param name="sender">[in]呼び出し元</param>
    ''' <param name="e">[in]通知情報</param>
    ''' <remarks></remarks>
    Private Sub GetFileListOneAdd_Callback(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)
        ' Called for each file found; it passes a cancel request to the search through
        ' e.SearchStop and pumps messages so the form stays responsive during long listings.
        Try
            If BlnCls_StopFlag Then
                'キャンセル
                e.SearchStop = True
            End If
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 検索クラスの一つのフォルダ内のファイル検索終了コールバック
    ''' </summary>
    ''' <param name="sender">[in]呼び出し元</param>
    ''' <param name="e">[in]通知情報</param>
    ''' <remarks></remarks>
    Private Sub GetFileListOneFolderEnd_Callback(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)
        ' Called when one folder has been searched; it uses the same e.SearchStop and DoEvents
        ' steps as the per-file callback.
        Try
            If BlnCls_StopFlag Then
                'キャンセル
                e.SearchStop = True
            End If
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 検索クラスのファイル一覧取得終了コールバック
    ''' </summary>
    ''' <param name="sender">[in]呼び出し元</param>
    ''' <param name="e">[in]通知情報</param>
    ''' <remarks></remarks>
    Private Sub GetFileListEnd_Callback(ByVal sender As Object, ByVal e As NSDFile.NSDFileFolderListEventArgs)
        Try
            ' At the end of the search, the Clone of e.List replaces Cls_FileList outright and is
            ' not appended to it; this is the list that the backup and restore loops walk.
            Cls_FileList = CType(e.List.Clone, ArrayList)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' コピーのファイル書き込みコールバック
    ''' </summary>
    ''' <param name="sender">[in]呼び出し元</param>
    ''' <param name="e">[in]通知情報</param>
    ''' <remarks></remarks>
    Private Sub Event_CopyFileDataWrite_CallBack(ByVal sender As Object, ByVal e As NSDFile.NSDCopyFile.NSDFileCopyEventArgs)
        Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ファイルコピー終了コールバック
    ''' </summary>
    ''' <param name="sender">[in]呼び出し元</param>
    ''' <param name="e">[in]通知情報</param>
    ''' <remarks></remarks>
    Private Sub Event_CopyFileEnd_CallBack(ByVal sender As Object, ByVal e As NSDFile.NSDCopyFile.NSDFileCopyEventArgs)
        ' e.CallbackObj is the NSDCopyFile that passed itself as the last argument of CopyFile, so
        ' each finished copy resets the shared display control through SetControl_Init.
        Try
            CType(e.CallbackObj, NSDFile.NSDCopyFile).SetControl_Init(Me.Cls_CopyFileDispControl)
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Cancel_Button is disabled during a job by SetControlEnabled, so this click only happens
    ''' while no job is running.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Cancel_Button_Click_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This also serves the END key in Dialog_Backup_KeyDown.
    ''' </summary>
    Private Sub Cancel_Button_Click_Sub()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog_Backup_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The order in which items are added sets the indexes that every Select Case in this
            ' class tests: 0 is backup and 1 is restore.
            With Cmb_Kind
                .Items.Clear()
                .Items.Add("バックアップ")
                .Items.Add("復元")
            End With
            ' Likewise 0 is data and 1 is client data, which selects both the BK- folder name and
            ' the system folder used.
            With Cmb_Contents
                .Items.Clear()
                .Items.Add("データ")
                .Items.Add("クライアントデータ")
            End With

            ' PB_Copy and the two labels are registered with the display control that every
            ' asynchronous copy receives, so those copies can update them while the copy loop
            ' continues.
            With Cls_CopyFileDispControl
                .AddProgressBar(PB_Copy)
                .AddControl(Lbl_CopySize, NSDFile.NSD_DispControl_Style.ChangeText, NSDFile.NSD_DispControl_TextStyle.CopyFile_CopySize, _
                            "1ファイルのコピー状況", " [", "]")
                .AddControl(Lbl_Parsent, NSDFile.NSD_DispControl_Style.ChangeText, NSDFile.NSD_DispControl_TextStyle.CopyFile_Parsent, _
                            "", "(", "%)")
            End With
            ' The form's initial control state is recorded and scaled to the configured display
            ' size, and the resulting rate is stored in SngPub_DispSizeRate.
            Using Cls_State As New NSDClass.NSD_ControlStateInfo
                With Cls_State
                    .GetInitState(Me)
                    .SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                    SngPub_DispSizeRate = .GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                End With
            End Using
            ' Centres the dialog when it opens.
            Using Cls_Pos As New NSDClass.NSD_WindowsStartPosition
                'フォームの位置をセットする
                Call Cls_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Releases everything the dialog holds: search delegates, the file list, the display control,
    ''' and any copy objects still listed, including those left after a stopped backup.
    ''' </summary>
    Private Sub Dialog_Backup_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Me.IntCls_EventVal_GetFileListOneAdd = Nothing
            Me.IntCls_EventVal_GetFileListOneFolderEnd = Nothing
            Me.IntCls_EventVal_GetFileListEnd = Nothing
            If Me.Cls_FileList Is Nothing = False Then
                Me.Cls_FileList.Clear()
                Me.Cls_FileList = Nothing
            End If

            Me.IntCls_Event_CopyFileDataWrite = Nothing
            Me.IntCls_Event_CopyFileEnd = Nothing
            If Me.Cls_CopyFileDispControl Is Nothing = False Then
                Me.Cls_CopyFileDispControl.Dispose()
                Me.Cls_CopyFileDispControl = Nothing
            End If


            'コピークラスの破棄
            Dispose_CopyFileList()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' コピークラスの破棄
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Dispose_CopyFileList()
        ' Disposes each NSDCopyFile, clears its slot, then drops the list. It does nothing when
        ' the list is Nothing, so it can run at the start of each job and again on close.
        Try
            If Cls_CopyFileList Is Nothing = False Then
                For Ira_List As Integer = 0 To Cls_CopyFileList.Count - 1
                    If Cls_CopyFileList(Ira_List) IsNot Nothing Then
                        With CType(Cls_CopyFileList(Ira_List), NSDFile.NSDCopyFile)
                            .Dispose()
                        End With
                        Cls_CopyFileList(Ira_List) = Nothing
                    End If
                Next

                Cls_CopyFileList.Clear()
                Cls_CopyFileList = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The write key behaves like OK only while OK is enabled, so during a job it also reaches the
    ''' stop request. END closes the dialog unless a combo list is open; in that case the key is
    ''' left to the combo.
    ''' </summary>
    Private Sub Dialog_Backup_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Dim BlnLocal_Flag As Boolean
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    '書込キー押下
                    If OK_Button.Enabled Then
                        OK_Button_Click_Sub()
                    End If
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    'ＥＮＤキー押下
                    BlnLocal_Flag = False
                    If Cmb_Contents.DroppedDown = True OrElse _
                       Cmb_Kind.DroppedDown = True Then
                        BlnLocal_Flag = True
                    End If
                    If BlnLocal_Flag = False Then
                        Call Cancel_Button_Click_Sub()
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The browser opens at the current text; choosing a folder replaces the text and re-evaluates
    ''' OK_Button.
    ''' </summary>
    Private Sub Btn_Folder_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Folder.Click
        Try
            Using FBD As New FolderBrowserDialog
                With FBD
                    .SelectedPath = Txt_Folder.Text
                    If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        Txt_Folder.Text = .SelectedPath
                        CheckEnabled()
                    End If
                End With
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 使用可能判定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CheckEnabled()
        ' OK is enabled only when both combos have a selection and the text names an existing
        ' folder; empty text keeps it disabled. Only the chosen folder is checked, not the BK-
        ' subfolder, which backup may create later.
        Try
            Dim BlnLocal_Flag As Boolean = False

            If Cmb_Kind.SelectedIndex <> -1 AndAlso _
                Cmb_Contents.SelectedIndex <> -1 Then

                Using Cls_File As New NSDFile
                    Dim StrLocal_Folder As String = Txt_Folder.Text
                    If String.IsNullOrEmpty(StrLocal_Folder) Then
                        'なにもしない
                    ElseIf Cls_File.IsFolder(StrLocal_Folder) = True Then
                        'フォルダあり
                        BlnLocal_Flag = True
                    End If
                End Using
            End If
            OK_Button.Enabled = BlnLocal_Flag

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The help key opens the list of whichever combo has focus.
    ''' </summary>
    Private Sub Cmb_Contents_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _
                                        Cmb_Kind.KeyDown, _
                                        Cmb_Contents.KeyDown
        Try
            Select Case e.KeyCode
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_HELPList
                    'ヘルプキー押下
                    CType(sender, ComboBox).DroppedDown = True
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change in either combo re-evaluates whether OK can be used.
    ''' </summary>
    Private Sub Cmb_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles _
                                        Cmb_Kind.SelectedIndexChanged, _
                                        Cmb_Contents.SelectedIndexChanged
        Try
            CheckEnabled()
        Catch ex As Exception
        End Try
    End Sub

End Class
