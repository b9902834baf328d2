'NSD形式のデータファイルのクラス
Partial Public Class NSDDataFile
    Implements IDisposable

    Public Event Event_SearchGetOneData As SearchGetOneDataEventHandler
    Public Event Event_SearchKeyRefreshOneData As SearchKeyRefreshOneDataEventHandler
    Public Event Event_SearchOneDataCheck As SearchOneDataCheckEventHandler

    ''' <summary>
    ''' Prefix put before both ledger file names, so the server ledger file becomes "V3_KANRI.NSD"
    ''' and the client ledger file "V3_KANRI2.NSD".
    ''' </summary>
    Public Const CstStrPub_FileAddVersionName As String = "V3_"

    ''' <summary>
    ''' Kept in the server folder, while the client ledger below is kept in the client folder;
    ''' SetDataFolder joins each with the prefix and its folder.
    ''' </summary>
    Private Const CstStrPrv_Management_File As String = "KANRI.NSD" '管理ファイル
    Private Const CstStrPrv_ClientManagement_File As String = "KANRI2.NSD" 'クライアント管理ファイル

    'エラーNo
    Private IntPrv_ErrNo As NSD_DATAFILE_ERROR_NO = NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
    '機能説明：初期化でSetする値がSetされていない場合、ErrorNoにどんな値がSetされていても
    '          初期化で ERR_SUCCESS をSetする、True:起動する、False:機能停止
    Private BlnPrv_NOTSET_ERR_SUCCESS As Boolean = False
    ''' <summary>
    ''' Detail of what the current error referred to; it is returned as-is by ErrItemInfo.
    ''' </summary>
    Private StrPrv_ERR_ITEM As String = Nothing    '今のエラーで参照した情報

    '現状のファイルのVersion
    '自分よりバージョンが高いものがあった場合はすべてのファイルが古くなっているので
    '他のファイルたちは無視する。
    Private IntPrv_ServerDataVersion As Integer = 1
    ''' <summary>
    ''' Both versions start at 1 and are exposed only through read-only Friend properties.
    ''' </summary>
    Private IntPrv_ClientDataVersion As Integer = 1

    'サーバー管理台帳保存フォルダー
    Private ClsPrv_ServerFolder As System.IO.DirectoryInfo = Nothing
    'クライアント管理台帳保存フォルダー
    Private ClsPrv_ClientFolder As System.IO.DirectoryInfo = Nothing

    'ファイル構造体
    Private ClsPrv_FileStream() As IO.FileStream    'データファイル
    ''' <summary>
    ''' Parallel to ClsPrv_FileStream and indexed by the same file number; New sizes both arrays,
    ''' and the file info array, to 1025 slots.
    ''' </summary>
    Private IntPrv_OpenFileStreamClassCounter() As Integer 'データファイルをOpenしている時にTrueが入る。
    ''' <summary>
    ''' ファイルの情報を入れる。ただし 0 は全体管理台帳
    ''' </summary>
    ''' <remarks></remarks>
    Private ClsPrv_FileInfo() As NSD_DataFileInfo = Nothing
    ''' <summary>
    ''' Holds NSD_DataFileInfoName entries; each entry's TableNo is the list count at the moment it
    ''' was added, so GetFileInfo(Integer) can map a table number back to a file number.
    ''' </summary>
    Private ClsPrv_FileInfoList As ArrayList = New ArrayList

    '１レコードの生データサイズ
    Private IntPrv_DataBlockInfo_Size As Integer = 0
    ''' <summary>
    ''' Byte size of one search record, summed field by field in New the same way as the ledger
    ''' record size above.
    ''' </summary>
    Private IntPrv_SearchDataBlockInfo_Size As Integer = 0

    'Lock リトライ回数
    Private IntPrv_LockRetryCount As Integer = 10
    'Lock リトライ回数の間隔ミリ秒
    Private IntPrv_LockRetryTime As Integer = 10
    '構造体をバイト列に変更するリトライ回数
    Private IntPrv_StructureToPtrRetryCount As Integer = 5
    'ファイルのOpen・Closeの方法
    Private IntPrv_EachTimeFileOpenClose As NSD_EACH_TIME_FILE_OPEN_CLOSE = NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_OPEN_CLOSE
    'テキスト部分を読み込む場合のデコード方法の設定
    Private ClsPrv_TextEncode As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")
    Private StrPrv_DataFileEncodingStyle As String = Nothing

    ''' <summary>
    ''' 現在読み書き予定のデータファイルNo
    ''' </summary>
    ''' <remarks></remarks>
    Private IntPrv_ReadWriteDataFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown

    '***管理ファイル***
    '管理ファイルレコードサイズ
    Private IntPrv_ManagementInfo_RecodeSize As Integer = 256
    ''' <summary>
    ''' NSD_DATA_ManagementInfoの変数の数
    ''' </summary>
    ''' <remarks></remarks>
    Private IntPrv_ManagementInfo_FieldCount As Integer = 0
    ''' <summary>
    ''' NSD_DATA_DataRecodeInfoの変数の数
    ''' </summary>
    ''' <remarks></remarks>
    Private IntPrv_ManagementRecodeInfo_FieldCount As Integer = 0
    'NSD_DATA_SearchManagementInfoのレコードサイズ
    Private IntPrv_SearchManagementInfo_RecodeSize As Integer = 256
    ''' <summary>
    ''' NSD_DATA_SearchManagementInfoの変数の数
    ''' </summary>
    ''' <remarks></remarks>
    Private IntPrv_SearchManagementInfo_FieldCount As Integer = 0
    'SearchRecodeInfoのサイズ
    Private IntPrv_SearchRecodeInfo_RecodeSize As Integer = 64
    'Int64のバイト数
    Private IntPrv_Int64Size As Integer = 0
    ''' <summary>
    ''' Filled in New through Marshal.SizeOf, giving 8 for the Long and 4 for the Integer.
    ''' </summary>
    Private IntPrv_Int32Size As Integer = 0
    '削除レコード時に「削除 Don't reuse」が終わった後に入るコード
    Private Int64Prv_DeleteRecodeNo As Int64 = 0

    '機能説明：検索キーをキーとし登録されているファイル名を戻り値とする
    Private ClsPrv_DataFileInfoSearch As SortedList = Nothing      '.Keyは付属情報、.Value はファイル番号

    '機能説明：検索ファイル管理
    Private Const IntPrvCst_SearchOneBlockSize As Integer = 100 '一度の検索最大数

    '機能説明：サーバー管理台帳検索ファイル
    Private ClsPrv_Management_SearchFile As NSD_DATA_SearchManagementInfo = New NSD_DATA_SearchManagementInfo
    '機能説明：クライアント管理台帳検索ファイル
    Private ClsPrv_ClientManagement_SearchFile As NSD_DATA_SearchManagementInfo = New NSD_DATA_SearchManagementInfo

    'XML出力時の名前空間の関係らしい
    Private ClsPrv_XmlSerializerNamespaces As System.Xml.Serialization.XmlSerializerNamespaces = Nothing

    'ディレクトリーセパレータ
    Private StrPrv_DirectorySeparatorChar As String = CStr(System.IO.Path.DirectorySeparatorChar)

    ''' <summary>
    ''' 検索の停止
    ''' </summary>
    ''' <remarks></remarks>
    Private BlnPrv_SearchStop As Boolean = False

    Private Shared BlnPrv_WriteFileOk As Boolean = False

    ''' <summary>
    ''' Failures here are caught and recorded as ERR_NEW instead of thrown, so a caller learns of a
    ''' bad construction only by reading ErrNo afterwards.
    ''' </summary>
    Sub New()
        Dim FieldDataCount As NSD_DATA_DataRecodeInfo
        Dim FieldSearchData As NSD_DATA_SearchDataRecodeInfo

        'FieldInfo用
        Dim ClsFieldInfo As System.Reflection.FieldInfo
        ' Used here only to ask the byte size of each field, one field at a time.
        Dim ClsStrcInfo As NSDStrcInfo


        ' Passed to GetOneFieldSize as an argument whose value is never read afterwards.
        Dim DmyVar01 As NSDData.NSD_DATA_STYLE
        ' These two typed values exist only so that Marshal.SizeOf can report the sizes of Integer
        ' and Long.
        Dim DmyVar02 As Integer = 0
        Dim DmyVar03 As Long = 0

        Try

            'エラー情報をデフォルトにする
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
            'サーバー管理台帳のデータ構造体のフィールド数を取得
            'サーバー管理台帳のデータレコードのフィールド数を取得
            IntPrv_ManagementInfo_FieldCount = GetType(NSD_DATA_ManagementInfo).GetFields().Length
            ' Counts the public fields of the record structure through reflection, so adding or
            ' removing a public field changes this count.
            IntPrv_ManagementRecodeInfo_FieldCount = GetType(NSD_DATA_DataRecodeInfo).GetFields().Length

            IntPrv_SearchManagementInfo_FieldCount = GetType(NSD_DATA_SearchManagementInfo).GetFields().Length

            ' Marshal.SizeOf on a Long gives 8 bytes; the next line gives 4 for an Integer.
            IntPrv_Int64Size = System.Runtime.InteropServices.Marshal.SizeOf(DmyVar03)
            IntPrv_Int32Size = System.Runtime.InteropServices.Marshal.SizeOf(DmyVar02)

            ' ReDim with upper bound 1024 gives indices 0 to 1024, so any NSD_FILE_NO value used
            ' as an index must stay within that range or the FileInfo property raises an index
            ' error.
            ReDim IntPrv_OpenFileStreamClassCounter(1024)
            ReDim ClsPrv_FileStream(1024)
            ReDim ClsPrv_FileInfo(1024)
            ' Both totals are reset to zero so that the loops below build them from scratch.
            IntPrv_DataBlockInfo_Size = 0
            IntPrv_SearchDataBlockInfo_Size = 0

            '[管理台帳データブロックサイズ]
            FieldDataCount = New NSD_DATA_DataRecodeInfo
            ClsStrcInfo = New NSDStrcInfo
            ' The ledger record size is the sum of the sizes of every field that GetFields
            ' returns, so it tracks the structure definition without any fixed number in this
            ' class.
            For Each ClsFieldInfo In FieldDataCount.GetType.GetFields
                '変数のサイズを取得
                IntPrv_DataBlockInfo_Size += ClsStrcInfo.GetOneFieldSize(ClsFieldInfo,
                                                                         NSDStrcInfo.NSD_Field_Size_Style.FieldSize,
                                                                         DmyVar01,
                                                                         Nothing)
            Next

            '検索の場合用
            FieldSearchData = New NSD_DATA_SearchDataRecodeInfo
            ' Same summing for the search record, reusing the same size helper.
            For Each ClsFieldInfo In FieldSearchData.GetType.GetFields
                '変数のサイズを取得
                IntPrv_SearchDataBlockInfo_Size += ClsStrcInfo.GetOneFieldSize(ClsFieldInfo,
                                                                               NSDStrcInfo.NSD_Field_Size_Style.FieldSize,
                                                                               DmyVar01,
                                                                               Nothing)
            Next

            '後始末
            ClsFieldInfo = Nothing

            'Xml用
            If ClsPrv_XmlSerializerNamespaces Is Nothing Then
                ' The single empty prefix and namespace are meant to be passed to
                ' XmlSerializer.Serialize, which then leaves the default xsi and xsd declarations
                ' out of the output.
                ClsPrv_XmlSerializerNamespaces = New System.Xml.Serialization.XmlSerializerNamespaces
                ClsPrv_XmlSerializerNamespaces.Add("", "")
            End If

        Catch ex As Exception
            'Set失敗
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NEW)
        End Try
    End Sub


    ''' <summary>
    ''' Closes every non-null stream and empties the table list; any exception is swallowed, so
    ''' Dispose never throws.
    ''' </summary>
    Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
        Try
            Dim ClsFunc_FileStream As System.IO.FileStream


            'Open中のファイルをClose
            If ClsPrv_FileStream IsNot Nothing Then
                For Each ClsFunc_FileStream In ClsPrv_FileStream
                    If ClsFunc_FileStream Is Nothing = False Then
                        ClsFunc_FileStream.Close()
                        ClsFunc_FileStream.Dispose()

                        ClsFunc_FileStream = Nothing
                    End If
                Next
            End If

            ' Afterwards UseTableName returns Nothing, so GetFileInfo(Integer) returns Nothing
            ' without an error code.
            If ClsPrv_FileInfoList Is Nothing = False Then
                ClsPrv_FileInfoList.Clear()
                ClsPrv_FileInfoList = Nothing
            End If

            'XML用
            ClsPrv_XmlSerializerNamespaces = Nothing
        Catch ex As Exception

        End Try
    End Sub


    '機能説明：エラーNo
    Public Property ErrNo() As NSD_DATAFILE_ERROR_NO
        Get
            Return IntPrv_ErrNo
        End Get
        Set(ByVal value As NSD_DATAFILE_ERROR_NO)
            IntPrv_ErrNo = value
        End Set
    End Property

    '機能説明：初期化でSetする値がSetされていない場合、ErrorNoにどんな値がSetされていても
    '          初期化で ERR_SUCCESS をSetする、True:起動する、False:機能停止
    Public Property NOTSET_ERR_SUCCESS() As Boolean
        Get
            Return BlnPrv_NOTSET_ERR_SUCCESS
        End Get
        Set(ByVal value As Boolean)
            BlnPrv_NOTSET_ERR_SUCCESS = value
        End Set
    End Property

    '機能説明：今のエラーで参照した情報表示
    Public ReadOnly Property ErrItemInfo() As String
        Get
            Return StrPrv_ERR_ITEM
        End Get
    End Property

    'サーバーバージョン
    Friend ReadOnly Property ServerDataVersion() As Integer
        Get
            Return IntPrv_ServerDataVersion
        End Get
    End Property

    'クライアントデータバージョン
    Friend ReadOnly Property ClientDataVersion() As Integer
        Get
            Return IntPrv_ClientDataVersion
        End Get
    End Property

    'サーバー管理台帳保存フォルダー
    Friend ReadOnly Property ServerFolder() As System.IO.DirectoryInfo
        Get
            Return ClsPrv_ServerFolder
        End Get
    End Property

    'クライアント管理台帳保存フォルダー
    Friend ReadOnly Property ClientFolder() As System.IO.DirectoryInfo
        Get
            Return ClsPrv_ClientFolder
        End Get
    End Property

    ''' <summary>
    ''' 現在読み書き予定のデータファイルNo
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property ReadWriteDataFileNo() As NSD_FILE_NO
        Get
            Return IntPrv_ReadWriteDataFileNo
        End Get
        Set(ByVal value As NSD_FILE_NO)
            IntPrv_ReadWriteDataFileNo = value
        End Set
    End Property

    ''' <summary>
    ''' 使用しているテーブルのファイル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend ReadOnly Property UseTableName() As ArrayList
        Get
            Return ClsPrv_FileInfoList
        End Get
    End Property

    ''' <summary>
    ''' テーブル（ファイル）情報
    ''' </summary>
    ''' <param name="IntVal_FileNo">変更するファイル番号</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property FileInfo(ByVal IntVal_FileNo As NSD_FILE_NO) As NSD_DataFileInfo
        Get
            ' Indexes the 1025-slot array directly by the enum value; a slot that was never filled
            ' returns Nothing.
            Return ClsPrv_FileInfo(IntVal_FileNo)
        End Get
        Set(ByVal value As NSD_DataFileInfo)
            'ファイル情報をセット
            ClsPrv_FileInfo(IntVal_FileNo) = value
        End Set
    End Property

    ''' <summary>
    ''' テーブル（ファイル）情報（既定のプロパティ）
    ''' </summary>
    ''' <param name="IntVal_FileNo">ファイル番号</param>
    ''' <returns>FileInfoと同じ</returns>
    Default Friend ReadOnly Property Item(ByVal IntVal_FileNo As NSD_FILE_NO) As NSD_DataFileInfo
        Get
            ' As the default property, obj(NSD_FILE_NO.File_Management) reads the same entry as
            ' obj.FileInfo(NSD_FILE_NO.File_Management).
            Return FileInfo(IntVal_FileNo)
        End Get
    End Property

    ''' <summary>
    ''' 検索中止中
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Property SearchStop() As Boolean
        Get
            Return BlnPrv_SearchStop
        End Get
        Set(ByVal value As Boolean)
            BlnPrv_SearchStop = value
        End Set
    End Property

    '機能説明：データファイルをあるフォルダーに設定する
    Public Function SetDataFolder(ByVal StrVal_ServerFolderName As String, _
                                  Optional ByVal StrVal_ClientFolderName As String = Nothing) As Boolean
        ' Starts out False, and only the end of the Try block returns True.
        SetDataFolder = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim ClsFuncFileInfoList As NSD_DataFileInfoName
            Dim TypeArr As System.Type()
            Dim StrTmpClientFolder As String
            Dim IntTmpIndexof As Integer
            Dim StrTmpVesion As String

            ' A null or empty name returns False with ERR_NOT_SERVER_FOLDER and leaves both folder
            ' fields unchanged.
            If String.IsNullOrEmpty(StrVal_ServerFolderName) Then
                'フォルダー設定なし
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_SERVER_FOLDER)
                Exit Function
            End If
            'サーバーフォルダー保存
            ClsPrv_ServerFolder = New System.IO.DirectoryInfo(StrVal_ServerFolderName)
            '指定フォルダーがない場合、作成する
            If ClsPrv_ServerFolder.Exists = False Then
                ' DirectoryInfo.Create also creates any missing parent directories.
                ClsPrv_ServerFolder.Create()
            End If

            'クライアントフォルダー保存
            StrTmpClientFolder = StrVal_ClientFolderName
            If String.IsNullOrEmpty(StrTmpClientFolder) Then
                ' With no client folder given, the per-user application data path is used after
                ' its trailing full version text has been cut off.
                StrTmpClientFolder = Application.UserAppDataPath
                StrTmpClientFolder = StrTmpClientFolder.Substring(0, StrTmpClientFolder.Length - Application.ProductVersion.Length)

                StrTmpVesion = Application.ProductVersion
                IntTmpIndexof = StrTmpVesion.IndexOf(".")
                If IntTmpIndexof <> -1 Then StrTmpVesion = StrTmpVesion.Substring(0, IntTmpIndexof)
                StrTmpClientFolder &= StrPrv_DirectorySeparatorChar & StrTmpVesion
            End If
            ' The client folder is set whether it came from the argument or from the default
            ' above, and it is created below if it is missing.
            ClsPrv_ClientFolder = New System.IO.DirectoryInfo(StrTmpClientFolder)
            '指定フォルダーがない場合、作成する
            If ClsPrv_ClientFolder.Exists = False Then
                ClsPrv_ClientFolder.Create()
            End If

            'ファイル情報を事前挿入
            '0番地 管理台帳
            ClsPrv_FileInfo(NSD_FILE_NO.File_Management) = New NSD_DataFileInfo
            ' Slot File_Management describes the server ledger; for a folder X, FullPath becomes
            ' X, then the separator, then "V3_KANRI.NSD".
            With ClsPrv_FileInfo(NSD_FILE_NO.File_Management)
                .FileName = CstStrPub_FileAddVersionName & CstStrPrv_Management_File
                .Folder = ServerFolder.FullName
                .FullPath = .Folder & StrPrv_DirectorySeparatorChar & .FileName

                '構造体の型を取得
                ReDim TypeArr(0)
                TypeArr(0) = GetType(NSD_DATA_ManagementInfo)
                ' The ReDim makes a fresh one-element array for each ledger, and Clone hands
                ' FileType its own copy; both ledgers use the NSD_DATA_ManagementInfo structure.
                .FileType = TypeArr.Clone
            End With
            ClsFuncFileInfoList = New NSD_DataFileInfoName
            With ClsFuncFileInfoList
                ' Taken before Add, so the server ledger gets TableNo 0 and the client ledger gets
                ' 1 when the list starts out empty.
                .TableNo = ClsPrv_FileInfoList.Count
                .FileNo = NSD_FILE_NO.File_Management
                .Name = "全体管理台帳"
            End With
            ' A second call to SetDataFolder overwrites slots 0 and 1 but appends two more list
            ' entries, with TableNo 2 and 3.
            ClsPrv_FileInfoList.Add(ClsFuncFileInfoList)

            '1番地 クライアント管理台帳
            ClsPrv_FileInfo(NSD_FILE_NO.File_ClientManagement) = New NSD_DataFileInfo
            With ClsPrv_FileInfo(NSD_FILE_NO.File_ClientManagement)
                .FileName = CstStrPub_FileAddVersionName & CstStrPrv_ClientManagement_File
                .Folder = ClientFolder.FullName
                .FullPath = .Folder & StrPrv_DirectorySeparatorChar & .FileName

                '構造体の型を取得
                ReDim TypeArr(0)
                TypeArr(0) = GetType(NSD_DATA_ManagementInfo)
                .FileType = TypeArr.Clone
            End With
            ClsFuncFileInfoList = Nothing
            ClsFuncFileInfoList = New NSD_DataFileInfoName
            With ClsFuncFileInfoList
                .TableNo = ClsPrv_FileInfoList.Count
                .FileNo = NSD_FILE_NO.File_ClientManagement
                .Name = "クライアント管理台帳"
            End With
            ClsPrv_FileInfoList.Add(ClsFuncFileInfoList)

            Return True
        Catch ex As Exception
            ' Any exception, for example while creating a directory, is reported as
            ' ERR_NOT_SERVER_FOLDER1 and clears both folder references; list entries added before
            ' the failure stay in the list.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_SERVER_FOLDER1)
            ClsPrv_ServerFolder = Nothing
            ClsPrv_ClientFolder = Nothing
        End Try

        Return False
    End Function

    '機能説明：検索キーをキーとし登録されているファイル名を戻り値とする
    Public Function GetFileInfo(ByVal StrVal_Name As String) As NSD_DataFileInfo
        ' Returns Nothing with ERR_SUCCESS when the search list is Nothing or no key matches, so
        ' the caller must check for Nothing as well as ErrNo.
        GetFileInfo = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim IntTmpNo As Integer
            Dim IntTmpLoop As Integer
            Dim ClsSearchInfo As NSD_SEARCH_DATA_INFO

            If ClsPrv_DataFileInfoSearch Is Nothing = False Then
                'INDEX値を初期化
                IntTmpNo = -1

                '検索
                For IntTmpLoop = 0 To ClsPrv_DataFileInfoSearch.Count - 1
                    ' Only the first item of each key is compared with the name, by a linear scan,
                    ' so the first matching key in sorted order wins.
                    ClsSearchInfo = ClsPrv_DataFileInfoSearch.GetKey(IntTmpLoop)
                    If ClsSearchInfo.Item(0) = StrVal_Name Then
                        IntTmpNo = IntTmpLoop
                        Exit For
                    End If
                Next

                If IntTmpNo <> -1 Then
                    'INDEXを実際のファイルNoに入れ替え
                    IntTmpNo = CType(ClsPrv_DataFileInfoSearch.GetValueList()(IntTmpNo), Integer)

                    '存在チェック済みなのでファイル情報を戻す
                    GetFileInfo = ClsPrv_FileInfo(IntTmpNo)
                End If
            End If
        Catch ex As Exception
            'Set失敗
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FILE_INFO)
        End Try
    End Function

    '機能説明：テーブル番号をキーとし登録されているファイル情報を戻り値とする
    Public Function GetFileInfo(ByVal IntVal_TableNo As Integer) As NSD_DataFileInfo
        ' Matches on the TableNo stored in the registration list rather than on the file number;
        ' after one SetDataFolder call, 1 returns the client ledger.
        GetFileInfo = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim IntTmpLoop As Integer
            Dim ClsDataFileName As NSD_DataFileInfoName

            If UseTableName Is Nothing = False Then
                '検索
                For IntTmpLoop = 0 To UseTableName.Count - 1
                    ClsDataFileName = CType(UseTableName(IntTmpLoop), NSD_DataFileInfoName)

                    ' The first entry with the requested TableNo wins, and a table number with no
                    ' entry leaves the result Nothing.
                    If ClsDataFileName.TableNo = IntVal_TableNo Then
                        'あった
                        GetFileInfo = ClsPrv_FileInfo(ClsDataFileName.FileNo)
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            'Set失敗
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FILE_INFO)
        End Try
    End Function
End Class
