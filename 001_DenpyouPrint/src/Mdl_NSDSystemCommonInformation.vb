' Holds program-wide state read by other modules: version numbers, system and program names, the
' message-box title, the reset-start flag, license program names and command-line start options.
' System_Initialize stores the system name and then calls GetNSDSystemVersion. That call reads
' Version.xml next to the program and may replace the name and version fields. SetMsgAppTitleName
' supplies the title that Mdl_Msg.GetMyAppTitle prefers. SetStartResetFlag asks the user through
' NSDMsgBox whether to start with settings reset. Every routine swallows its exceptions.
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Threading


Module Mdl_NSDSystemCommonInformation

    'システムバージョン入手フラグ（表示を伴う場合はTrue、伴わない場合はFalse）
    Public BlnPub_SystemVersion As Boolean

    'システムバージョン（主バージョン）
    Public IntPub_SystemVersion_MajorNo As Integer

    'システムバージョン（副バージョン）
    Public IntPub_SystemVersion_MinorNo As Integer

    'システムバージョン（リビジョン番号）
    Public IntPub_SystemVersion_RevisionNo As Integer

    'システム名
    Public StrPub_SystemName As String = CStr(Nothing)

    'プログラム名
    Public StrPub_PgName As String = CStr(Nothing)

    'アプリケーションタイトル名
    Public StrPub_MsgAppTitleName As String = CStr(Nothing)

    'Resetスタートフラグ
    Private BlnMdl_StartResetStarting As Boolean = False
    ''' <summary>
    ''' Set to True only while Shift is held and the user does not answer No to the confirmation in
    ''' SetStartResetFlag.
    ''' </summary>
    Public BlnPub_ResetStarting As Boolean = False

    'マニフェストWebアドレス
    Public StrPub_NSD_WebAddress As String = "http://www.manifest-vendor.example/app/"

    '起動時のライセンスチェック済みプログラム名（System L専用）
    Public StrPub_LicenseFileName As String = CStr(Nothing)

    '起動時のライセンスチェックプログラム名（System L専用）
    Public StrPub_LicenseCheckFileName As String = CStr(Nothing)

    '初期起動時にコマンドライン引数で起動指定された場合のフラグ
    Public BlnPub_Command_Run As Boolean = False

    '初期起動時にコマンドライン引数で指定された起動時のWindowstate
    Public IntPub_Command_Run_WindowState As System.Windows.Forms.FormWindowState = FormWindowState.Normal

    'データファイル用拡張子名（ピリオドは含まない）
    Public Const CstPubStr_DataFileExName As String = "NSD"

    'gzipファイル用拡張子名（ピリオドは含まない）
    Public Const CstPubStr_GZipFileExName As String = "gz"

    '''=========================================================================
    ''' <summary>
    ''' システムバージョンを取得する
    ''' </summary>
    ''' <param name="BlnVal_SystemVersionOn">表示を伴う場合はＴｒｕｅ
    '''                                      表示を伴わない場合はＦａｌｓｅ</param>
    Public Sub GetNSDSystemVersion(ByVal BlnVal_SystemVersionOn As Boolean)

        Try

            ' Stored before reading, so the flag is set even if the file read fails.
            BlnPub_SystemVersion = BlnVal_SystemVersionOn

            ' Tracks whether a numeric major number was read; only this decides whether the 1.0.0
            ' fallback applies.
            Dim BlnIsNumeric As Boolean = False

            '   必要な変数を宣言
            Using objNSDFile As New NSDFile

                Dim StrFileName As String = objNSDFile.GetMyPath + CStr(System.IO.Path.DirectorySeparatorChar) + "Version.xml"

                ' If Version.xml is absent, nothing is read and the globals keep their earlier
                ' values, leaving only the fallback below.
                If objNSDFile.IsFile(StrFileName) = True Then

                    Dim BlnSerializeRetry As Boolean = False
                    Dim intCount As Integer = 0

                    ' Each pass rebuilds the serializer and reopens the file, so a failed attempt
                    ' leaves no open stream behind.
                    Do
                        BlnSerializeRetry = False
                        '   ファイルが存在する場合
                        Try
                            '   リーダの生成（デシリアライズ）
                            Dim objXmlSerializer As New XmlSerializer(GetType(NSDSystemCommon))
                            '   オブジェクト読込元ストリームの生成
                            Using FS As New FileStream(StrFileName, FileMode.Open, FileAccess.Read)
                                '   インスタンス化
                                Dim Instance As New NSDSystemCommon
                                '   デシリアル化(XML←オブジェクト)
                                Instance = DirectCast(objXmlSerializer.Deserialize(FS), NSDSystemCommon)
                                '   各項目格納
                                If String.IsNullOrEmpty(Instance.SystemName) = False Then
                                    ' Empty or missing elements never overwrite the globals, so
                                    ' values set by System_Initialize or an earlier read survive.
                                    StrPub_SystemName = Instance.SystemName
                                End If
                                If String.IsNullOrEmpty(Instance.VersionMajorNo) = False AndAlso IsNumeric(Instance.VersionMajorNo) Then
                                    ' IsNumeric accepts text such as "1.6", which CInt rounds to
                                    ' 2. A number outside the Integer range throws and sends the
                                    ' read into the retry path, while fields already assigned keep
                                    ' their new values.
                                    IntPub_SystemVersion_MajorNo = CInt(Instance.VersionMajorNo)
                                    BlnIsNumeric = True
                                End If
                                If String.IsNullOrEmpty(Instance.VersionMinorNo) = False AndAlso IsNumeric(Instance.VersionMinorNo) Then
                                    IntPub_SystemVersion_MinorNo = CInt(Instance.VersionMinorNo)
                                End If
                                If String.IsNullOrEmpty(Instance.VersionRevisionNo) = False AndAlso IsNumeric(Instance.VersionRevisionNo) Then
                                    IntPub_SystemVersion_RevisionNo = CInt(Instance.VersionRevisionNo)
                                End If
                                If String.IsNullOrEmpty(Instance.PGName) = False Then
                                    StrPub_PgName = Instance.PGName
                                End If
                                '   ストリームを閉じる
                                FS.Close()
                                '   オブジェクト破棄
                                Instance = Nothing
                            End Using
                            '   シリアライザを破棄
                            objXmlSerializer = Nothing

                        Catch ex As Exception
                            ' Example: with a retry count of 3, the first and second failures
                            ' sleep and retry, and the third failure (count 3) stops. So the retry
                            ' count is the total number of attempts, and a count of 1 or less
                            ' allows one attempt. The sleep is in milliseconds.
                            intCount = intCount + 1
                            If intCount < IntPub_FileReadWriteRetryCount Then
                                BlnSerializeRetry = True
                                System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                            End If
                        End Try
                    Loop While BlnSerializeRetry = True

                End If

            End Using

            ' With display on and no numeric major number, all three parts are forced to 1.0.0,
            ' including minor and revision numbers that may have been read. With display off, they
            ' keep whatever values they had.
            If BlnVal_SystemVersionOn = True AndAlso BlnIsNumeric = False Then
                IntPub_SystemVersion_MajorNo = 1
                IntPub_SystemVersion_MinorNo = 0
                IntPub_SystemVersion_RevisionNo = 0
            End If

        Catch ex As Exception

        End Try

    End Sub

    '''=========================================================================
    ''' <summary>
    ''' Resetスタートフラグを設定する
    ''' </summary>
    Public Sub SetStartResetFlag()

        Try

            If BlnMdl_StartResetStarting = True Then
                ' ModifierKeys is sampled at the moment of the call, so Shift must be held while
                ' this runs.
                If (System.Windows.Forms.Control.ModifierKeys And System.Windows.Forms.Keys.Shift) = System.Windows.Forms.Keys.Shift Then
                    BlnPub_ResetStarting = True
                    ' Passing Nothing as the title makes the box use GetMyAppTitle, and Yes is the
                    ' default button. Any result other than No, including None from a failed box,
                    ' keeps the flag True.
                    If Mdl_Msg.NSDMsgBox("全ての設定を初期状態に戻して起動します。" & vbCrLf & "よろしいですか？", System.Windows.Forms.MessageBoxButtons.YesNo, Nothing, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1, Nothing) = DialogResult.No Then
                        BlnPub_ResetStarting = False
                    End If
                Else
                    BlnPub_ResetStarting = False
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    '''=========================================================================
    ''' <summary>
    ''' System L対応でのフォームメソッドの内部でのみ利用する
    ''' ライセンスチェック済みのプログラム名を設定する
    ''' </summary>
    ''' <param name="StrVal_SystemLProgramName">ライセンスチェック済みのプログラム名（エントリーファーム名）を渡す</param>
    ''' <returns>True - 正常終了
    ''' False - 異常終了</returns>
    Public Function SetSystemLProgramName(ByVal StrVal_SystemLProgramName As String) As Boolean

        SetSystemLProgramName = False

        Try

            ' Both license name fields receive the same value, and the function returns True once
            ' both are assigned.
            StrPub_LicenseFileName = StrVal_SystemLProgramName

            StrPub_LicenseCheckFileName = StrVal_SystemLProgramName

            SetSystemLProgramName = True

        Catch ex As Exception

        End Try

    End Function

    '''=========================================================================
    ''' <summary>
    ''' アプリケーションタイトルに表示するプログラム名を設定する
    ''' </summary>
    ''' <param name="StrVal_ProgramName">アプリケーションタイトル名</param>
    ''' <returns>True - 正常終了
    ''' False - 異常終了</returns>
    Public Function SetMsgAppTitleName(ByVal StrVal_ProgramName As String) As Boolean

        SetMsgAppTitleName = False

        Try

            ' GetMyAppTitle reads this value; a blank one makes message boxes fall back to the
            ' assembly title.
            StrPub_MsgAppTitleName = StrVal_ProgramName

            SetMsgAppTitleName = True

        Catch ex As Exception

        End Try

    End Function

    '''=========================================================================
    ''' <summary>
    ''' システムオブジェクトを初期化する
    ''' </summary>
    Public Sub System_Initialize(ByVal StrPara_SystemName As String, ByVal BlnVal_SystemVersionIni As Boolean)

        Try

            ' The name is set before the version read, so a non-empty SystemName in Version.xml
            ' replaces it.
            StrPub_SystemName = StrPara_SystemName

            ' The read uses the given display flag; with it on, a missing or non-numeric major
            ' number yields 1.0.0.
            GetNSDSystemVersion(BlnVal_SystemVersionIni)

        Catch ex As Exception

        End Try

    End Sub

End Module
