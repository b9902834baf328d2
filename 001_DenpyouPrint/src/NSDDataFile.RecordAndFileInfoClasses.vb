' Defines the data-holder types nested in NSDDataFile that describe records, search keys, counters
' and table files, plus a few private helpers that convert bytes, fix line breaks and handle file
' names and deletion. Each helper first reports success through SetErrorNo and, if it fails,
' reports its own error code instead. IntPrv_ErrNo therefore normally reflects how the most recent
' helper call ended. NSD_DataFileInfo is a property bag: every property reads or writes one
' private field with no checks. GetSearchInfoIndex is its only method with logic.
Option Explicit On

Partial Public Class NSDDataFile
    Implements System.IDisposable


#Region "IntPrv_ErrNo をセットする"

    ''' <summary>
    ''' IntPrv_ErrNo にIntVal_ErrNo をセットする
    ''' </summary>
    ''' <param name="IntVal_ErrNo">セットする値</param>
    ''' <remarks>IntPrv_ErrNo にIntVal_ErrNo をセットする
    ''' <para>既にIntPrv_ErrNo にセット済の場合は上書きしない</para>
    ''' </remarks>
    Private Sub SetErrorNo(ByVal IntVal_ErrNo As NSD_DATAFILE_ERROR_NO)

        Try

            ' Records an error code in IntPrv_ErrNo, with success handled specially. Exceptions
            ' are swallowed so that reporting an error can never raise one itself.
            Select Case IntVal_ErrNo

                Case NSD_DATAFILE_ERROR_NO.ERR_SUCCESS

                    ' When BlnPrv_NOTSET_ERR_SUCCESS is True, a success report is ignored and any
                    ' earlier code stays in place. This is how a failure can outlive the success
                    ' resets that each helper makes at its start.
                    If Me.BlnPrv_NOTSET_ERR_SUCCESS = True Then Exit Sub

                    Me.IntPrv_ErrNo = IntVal_ErrNo

                ' A user-stop code is always stored, whatever the flag or the current value.
                Case NSD_DATAFILE_ERROR_NO.ERR_USER_STOP

                    Me.IntPrv_ErrNo = IntVal_ErrNo

                Case Else

                    ' Every other code replaces the stored value, whatever it held before. Case
                    ' Else never receives ERR_SUCCESS, so this test always passes here.
                    If IntVal_ErrNo <> NSD_DATAFILE_ERROR_NO.ERR_SUCCESS Then
                        Me.IntPrv_ErrNo = IntVal_ErrNo
                    End If

            End Select

        Catch ex As Exception
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Plain public fields holding the values of a management record. Nothing here checks or links
    ''' them.
    ''' </summary>
    Public Class NSD_DATA_ManagementRecodeInfo
        Public Int64_Version_Major As Long = 0
        Public Int64_Version_Minor As Long = 0
        Public Int64_Version_Build As Long = 0
        Public Int64_MaxClientCount As Long = 0
        Public Int64_MaxUserCount As Long = 0
        ''' <summary>
        ''' Unlike the counters above, these two fields start at 99991231 rather than 0. An instance
        ''' that is never filled in reports that value.
        ''' </summary>
        Public Int64_UsedWriteDate As Long = 99991231
        Public Int64_UsedDate As Long = 99991231
    End Class

    ''' <summary>
    ''' Counters describing the data stored in a table file. All start at 0 and are filled in by
    ''' code elsewhere.
    ''' </summary>
    Public Class NSD_DATA_ManagementInfo
        Public Int64_NativeDataCount As Long = 0
        Public Int64_DataCount As Long = 0
        Public Int64_ActiveDataCount As Long = 0
        Public Int64_DeActiveNativeDataCount As Long = 0
        Public Int64_IDCount As Long = 0
        Public Int64_DataUseCount As Long = 0
        Public Int64_DataStopCount As Long = 0
        Public Int64_DataDeleteCount As Long = 0
        Public Int64_NoCount As Long = 0
    End Class

    ''' <summary>
    ''' Counter set for search data. The first five fields mirror NSD_DATA_ManagementInfo; the rest
    ''' count the search link, sub, mirror and management records.
    ''' </summary>
    Public Class NSD_DATA_SearchManagementInfo
        Public Int64_NativeDataCount As Long = 0
        Public Int64_DataCount As Long = 0
        Public Int64_ActiveDataCount As Long = 0
        Public Int64_DeActiveNativeDataCount As Long = 0
        Public Int64_IDCount As Long = 0
        Public Int64_SearchLinkDataCount As Long = 0
        Public Int64_SearchSubDataCount As Long = 0
        Public Int64_SearchSubDeActiveDataCount As Long = 0
        Public Int64_SearchSubDataDeleteCount As Long = 0
        Public Int64_SearchMirrorDataCount As Long = 0
        Public Int64_SearchManagementRecodeCount As Long = 0

    End Class

    ''' <summary>
    ''' Header of one data record. It holds its ID, the record numbers before and after it, two size
    ''' values, a use/delete state that defaults to OK_DATA, and a change count.
    ''' </summary>
    Public Class NSD_DATA_DataRecodeInfo

        Public Int64_ID As Long = 0
        Public Int64_BeforeRecodeNo As Long = 0
        Public Int64_AfterRecodeNo As Long = 0
        Public Int32_AllDataSize As Integer = 0
        Public Int32_MyDataSize As Integer = 0
        Public Int32_UseData As NSD_MASTERDATA_DELETE_STYLE = NSD_MASTERDATA_DELETE_STYLE.OK_DATA
        Public Int32_ChangeCount As Integer = 0

    End Class
    ''' <summary>
    ''' Pairs a record header with its payload bytes. The header is created with the instance, but
    ''' Byte_Data stays Nothing until a caller assigns it.
    ''' </summary>
    Public Class NSD_DATA_DataInfo
        Public Cls_DataRecodeInfo As New NSD_DATA_DataRecodeInfo
        Public Byte_Data() As Byte
    End Class

    ''' <summary>
    ''' Search-side record header. It has the same fields as NSD_DATA_DataRecodeInfo, minus the
    ''' change count, plus the number of the source record it points to.
    ''' </summary>
    Public Class NSD_DATA_SearchDataRecodeInfo
        Public Int64_SourceRecodeNo As Long = 0
        Public Int64_ID As Long = 0
        Public Int64_BeforeRecodeNo As Long = 0
        Public Int64_AfterRecodeNo As Long = 0
        Public Int32_AllDataSize As Integer = 0
        Public Int32_MyDataSize As Integer = 0
        ''' <summary>
        ''' No initializer is given, so this field starts at the enum's zero value rather than at a
        ''' named default.
        ''' </summary>
        Public Int32_UseData As NSD_MASTERDATA_DELETE_STYLE
    End Class
    Public Class NSD_DATA_SearchDataInfo
        Public Cls_DataRecodeInfo As NSD_DATA_SearchDataRecodeInfo
        Public Byte_Data() As Byte
        ''' <summary>
        ''' The constructor is the only place the header is created, so every instance starts with a
        ''' header whose source record number is the argument. Any failure is swallowed, and the
        ''' header could then be left Nothing.
        ''' </summary>
        Public Sub New(ByVal Int64Val_SourceRecode As Long)
            Try
                Me.Cls_DataRecodeInfo = New NSD_DATA_SearchDataRecodeInfo
                Me.Cls_DataRecodeInfo.Int64_SourceRecodeNo = Int64Val_SourceRecode

            Catch ex As Exception
            End Try
        End Sub
    End Class


    ''' <summary>
    ''' Search key serialized with XmlSerializer. The root is "S" and the seven persisted fields are
    ''' written as elements "A" to "G" in the fixed order given by Order. Renaming a field therefore
    ''' does not change the XML, but changing an ElementName or Order value breaks reading of
    ''' existing data.
    ''' </summary>
    <System.Xml.Serialization.XmlRoot(ElementName:="S")>
    Public Class NSD_DATA_SearchKeyInfo
        <System.Xml.Serialization.XmlElement(ElementName:="A", Order:=0)>
        Public Int64_RecodeNo As Long = 0
        <System.Xml.Serialization.XmlElement(ElementName:="B", Order:=1)>
        Public Byte_Delete As NSD_DATA_DELETE = NSD_DATA_DELETE.OK_DATA
        <System.Xml.Serialization.XmlElement(ElementName:="C", Order:=2)>
        Public Byte_DateKind As Byte = 0
        <System.Xml.Serialization.XmlElement(ElementName:="D", Order:=3)>
        Public Int32_DataFileNo As Integer = 0
        <System.Xml.Serialization.XmlElement(ElementName:="E", Order:=4)>
        Public Str_DispData As String = Nothing
        <System.Xml.Serialization.XmlElement(ElementName:="F", Order:=5)>
        Public Str_Data As String = Nothing
        <VBFixedArray(9)>
        <System.Xml.Serialization.XmlElement(ElementName:="G", Order:=6)>
        Public Int32_Reserve As Integer

        ''' <summary>
        ''' The fields marked XmlIgnore from here on exist only at run time and are never written to
        ''' or read from the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Obj_DispData() As Object = Nothing
        <System.Xml.Serialization.XmlIgnore()>
        Public Obj_Data() As Object = Nothing
        <System.Xml.Serialization.XmlIgnore()>
        Public Int64_SSearchRecodeNo As Long = 0
        <System.Xml.Serialization.XmlIgnore()>
        Public Int64_SearchKeyRecodeNo As Long = 0
        ''' <summary>
        ''' Starts as True, so a newly built key counts as valid until code elsewhere clears it.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Bln_OkSearchKey As Boolean = True
        <System.Xml.Serialization.XmlIgnore()>
        Public Int_DataStyleNo As Integer = 0
    End Class

    ''' <summary>
    ''' Progress data for rebuilding search keys: a total, a count done so far, and a stop flag that
    ''' a caller can set.
    ''' </summary>
    Public Class NSD_DATA_RefreshSearchKeyInfo

        Public Int64_AllDataCount As Long = 0
        Public Int64_FinishProcessCount As Long = 0
        Public Bln_Stop As Boolean = False
    End Class

    ''' <summary>
    ''' Inclusive-looking start and end record numbers for a search range. Both start at 0.
    ''' </summary>
    Public Class NSD_DATA_SearchRecodeInfo
        Public Int64_StartRecodeNo As Long = 0
        Public Int64_EndRecodeNo As Long = 0
    End Class


    ''' <summary>
    ''' 検索のときのみ使用する戻り用のデータ
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class NSD_SEARCH_RESULT_DATA_INFO
        ''' <summary>
        ''' Visible only inside the assembly. It pairs a record number with that record's data
        ''' object as the result of a search.
        ''' </summary>
        Friend Int64_RecodeNo As Long '20130628 Int64_RecodeNo -> Int64 _RecodeNo 
        Friend Obj_StructureData As Object
    End Class



    Public Class NSD_DataFileInfoName
        Public TableNo As Integer = 0
        Public FileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown
        Public Name As String = Nothing
        Public DataStyleNo As Integer = 0
        ''' <summary>
        ''' Returns Name so that list controls and string conversions show the table name. An unset
        ''' name yields Nothing.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function


    End Class

    Partial Public Class NSD_DataFileInfo
        Implements System.IDisposable

        Private Str_Name As String = Nothing
        ''' <summary>
        ''' データテーブル一覧に表示する名前
        ''' </summary>
        Public Overloads Property Name As String
            Get
                Return Me.Str_Name
            End Get
            Set(value As String)
                Me.Str_Name = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other field-name settings, which start as Nothing, the field name that marks
        ''' a record's use state starts as "Int_UseKind".
        ''' </summary>
        Private Str_DataUseFieldName As String = "Int_UseKind"
        Private Int_DataTableStyle As NSD_DATA_TABLE_STYLE = NSD_DATA_TABLE_STYLE.STYLE_UNKNOWN
        ''' <summary>
        ''' データテーブルのスタイル
        ''' </summary>
        Public Property DataTableStyle As NSD_DATA_TABLE_STYLE
            Get
                Return Me.Int_DataTableStyle
            End Get
            Set(value As NSD_DATA_TABLE_STYLE)
                Me.Int_DataTableStyle = value
            End Set
        End Property

        Private Int_DataTableDenpyouStyle As NSD_DENPYOU_DATA_STYLE = NSD_DENPYOU_DATA_STYLE.STYLE_UNKNOWN
        ''' <summary>
        ''' データテーブルのスタイル
        ''' </summary>
        Public Property DataTableDenpyouStyle As NSD_DENPYOU_DATA_STYLE
            Get
                Return Me.Int_DataTableDenpyouStyle
            End Get
            Set(value As NSD_DENPYOU_DATA_STYLE)
                Me.Int_DataTableDenpyouStyle = value
            End Set
        End Property

        Private Str_CountSpecifyFieldName As String = Nothing
        Private Str_CountSpecifyFieldDispName As String = Nothing
        Private Str_DenpyouKindFieldName As String = Nothing

        ''' <summary>
        ''' A new descriptor is treated as a master file in the server state until these are
        ''' reassigned.
        ''' </summary>
        Private Int_FileKind As NSD_DataFileInfo.NSD_DATAFILE_FILE_KIND = NSD_DATAFILE_FILE_KIND.FILE_MASTER
        Private Int_FileState As NSD_FILE_STATE = NSD_FILE_STATE.STATE_SERVER

        Private Str_LastWriteDayFieldName As String = Nothing

        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly can create a descriptor. It
        ''' sets nothing beyond the field initializers.
        ''' </summary>
        Friend Sub New()
            Try
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Dispose releases nothing. Callers may still call it, since the class implements
        ''' IDisposable.
        ''' </summary>
        Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
            Try
            Catch ex As Exception
            End Try
        End Sub

        Public Property CountSpecifyFieldName As String
            Get
                Return Me.Str_CountSpecifyFieldName
            End Get
            Set(value As String)
                Me.Str_CountSpecifyFieldName = value
            End Set
        End Property
        Public Property CountSpecifyFieldDispName As String
            Get
                Return Me.Str_CountSpecifyFieldDispName
            End Get
            Set(value As String)
                Me.Str_CountSpecifyFieldDispName = value
            End Set
        End Property


        Public Property DataUseFieldName As String
            Get
                Return Me.Str_DataUseFieldName
            End Get
            Set(value As String)
                Me.Str_DataUseFieldName = value
            End Set
        End Property

        Public Property DenpyouKindFieldName As String
            Get
                Return Me.Str_DenpyouKindFieldName
            End Get
            Set(value As String)
                Me.Str_DenpyouKindFieldName = value
            End Set
        End Property



        Public Property LastWriteDayFieldName As String
            Get
                Return Me.Str_LastWriteDayFieldName
            End Get
            Set(value As String)
                Me.Str_LastWriteDayFieldName = value
            End Set
        End Property


        Public Property FileKind As NSD_DataFileInfo.NSD_DATAFILE_FILE_KIND
            Get
                Return Me.Int_FileKind
            End Get
            Set(value As NSD_DataFileInfo.NSD_DATAFILE_FILE_KIND)
                Me.Int_FileKind = value
            End Set
        End Property

        Public Property FileState As NSD_FILE_STATE
            Get
                Return Me.Int_FileState
            End Get
            Set(value As NSD_FILE_STATE)
                Me.Int_FileState = value
            End Set
        End Property

        Private StrPrv_Folder As String = Nothing
        Private StrPrv_FileName As String = Nothing
        Private StrPrv_FileFullPath As String = Nothing
        Public Property Folder As String
            Get
                Return Me.StrPrv_Folder
            End Get
            Set(value As String)
                Me.StrPrv_Folder = value
            End Set
        End Property


        Public Property FileName As String
            Get
                Return Me.StrPrv_FileName
            End Get
            Set(value As String)
                Me.StrPrv_FileName = value
            End Set
        End Property


        Public Property FullPath As String
            Get
                Return Me.StrPrv_FileFullPath
            End Get
            Set(value As String)
                Me.StrPrv_FileFullPath = value
            End Set
        End Property


        ''' <summary>
        ''' The table's file number starts as File_Management, while the delete-management and
        ''' search file numbers start as File_UnKnown.
        ''' </summary>
        Private IntPrv_FileNo As NSD_FILE_NO = NSD_FILE_NO.File_Management
        ''' <summary>
        ''' テーブルデータが格納されているファイルの内部ファイル番号
        ''' </summary>
        Friend Property FileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_FileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_FileNo = value
            End Set
        End Property


        Private IntPrv_DeleteManagementFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown
        ''' <summary>
        ''' 削除データが格納されるファイルの内部ファイル番号
        ''' </summary>
        Friend Property DeleteManagementFileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_DeleteManagementFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_DeleteManagementFileNo = value
            End Set
        End Property

        Private StrPrv_DeleteFileFullPath As String = Nothing
        ''' <summary>
        ''' 削除データが格納されるファイルのフルパス名
        ''' </summary>
        Public Property DeleteManagementFileFullPath As String
            Get
                Return Me.StrPrv_DeleteFileFullPath
            End Get
            Set(value As String)
                Me.StrPrv_DeleteFileFullPath = value
            End Set
        End Property


        Private Int64Prv_RecodeSize As Long = 0

        ''' <summary>
        ''' An array of types for the table file. It is stored and returned as the same array
        ''' reference, with no copy made.
        ''' </summary>
        Private ClsPrv_FileType() As System.Type = Nothing

        Public Property FileType As System.Type()
            Get
                Return Me.ClsPrv_FileType
            End Get
            Set(value As System.Type())
                Me.ClsPrv_FileType = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as Object, so callers must cast it to the concrete file class they expect.
        ''' </summary>
        Private ClsPrv_FileClass As Object = Nothing
        ''' <summary>
        ''' テーブルデータ用ファイルクラス
        ''' </summary>
        Public Property FileClass As Object
            Get
                Return Me.ClsPrv_FileClass
            End Get
            Set(value As Object)
                Me.ClsPrv_FileClass = value
            End Set
        End Property


        Private ClsPrv_FileClassSubName As Object = Nothing
        ''' <summary>
        ''' テーブルデータ用ファイルクラスサブ
        ''' </summary>
        Public Property FileClassSubName As Object
            Get
                Return Me.ClsPrv_FileClassSubName
            End Get
            Set(value As Object)
                Me.ClsPrv_FileClassSubName = value
            End Set
        End Property

        ''' <summary>
        ''' The block size starts at 256 and is not checked when set, so zero or negative values are
        ''' accepted.
        ''' </summary>
        Private Int32Prv_OneDataBlockSize As Integer = 256
        ''' <summary>
        ''' 256;
        ''' </summary>
        Public Property OneDataBlockSize As Integer
            Get
                Return Me.Int32Prv_OneDataBlockSize
            End Get
            Set(value As Integer)
                Me.Int32Prv_OneDataBlockSize = value
            End Set
        End Property

        Private StrPrv_EncodingStyle As String = Nothing
        ''' <summary>
        ''' テーブルファイル書き込みのエンコードの種類
        ''' </summary>
        Public Property EncodingStyle As String
            Get
                Return Me.StrPrv_EncodingStyle
            End Get
            Set(value As String)
                Me.StrPrv_EncodingStyle = value
            End Set
        End Property


        ''' <summary>
        ''' A single string of field names for the CRLF conversion. Any splitting into separate
        ''' names is left to the code that reads it.
        ''' </summary>
        Private StrPrv_CrLf_FieldNames As String = Nothing
        ''' <summary>
        ''' テーブルファイル書き込みのときのテーブルファイルの
        ''' 改行コードを\r\nに変換するフィールド名称たち
        ''' </summary>
        Public Property CrLf_FieldNames As String
            Get
                Return Me.StrPrv_CrLf_FieldNames
            End Get
            Set(value As String)
                Me.StrPrv_CrLf_FieldNames = value
            End Set
        End Property

        Private ClsPrv_UniqueDataFieldInfo As NSD_UNIQUEDATA_FIELD_INFO = Nothing

        Public Property UniqueDataFieldInfo As NSD_UNIQUEDATA_FIELD_INFO
            Get
                Return Me.ClsPrv_UniqueDataFieldInfo
            End Get
            Set(value As NSD_UNIQUEDATA_FIELD_INFO)
                Me.ClsPrv_UniqueDataFieldInfo = value
            End Set
        End Property


        Private ClsPrv_ReadDataItemInfo As NSD_READ_DATA_ITEM_INFO = Nothing

        Public Property ReadDataItemInfo As NSD_READ_DATA_ITEM_INFO
            Get
                Return Me.ClsPrv_ReadDataItemInfo
            End Get
            Set(value As NSD_READ_DATA_ITEM_INFO)
                Me.ClsPrv_ReadDataItemInfo = value
            End Set
        End Property


        ''' <summary>
        ''' Starts as True. IsMemorySearch and MemoryOrFileSearch both read this one field, and only
        ''' MemoryOrFileSearch can change it.
        ''' </summary>
        Private BlnPrv_SearchMemory As Boolean = True
        Private ClsPrv_SearchInfo() As NSD_SEARCH_DATA_NAME_INFO = Nothing

        Private ClsPrv_SearchHelpDispInfo() As NSD_SEARCH_DATA_DISPLAY_NAME_INFO = Nothing
        Private StrClsPrv_SearchName() As String = Nothing
        ''' <summary>
        ''' One SortedList per search entry. The arrays here are stored by reference and are not
        ''' kept in step with each other by this class.
        ''' </summary>
        Private ClsPrv_SearchDataList() As SortedList = Nothing
        Private ClsPrv_SearchDataInfo() As NSD_SEARCH_DATA_INFO = Nothing

        Private IntPrv_SearchKeyType As NSD_DATACLASS_STYLE_TYPE = NSD_DATACLASS_STYLE_TYPE.Cls_UnKnown
        Private IntPrv_SearchManagementFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO
        Private IntPrv_SearchFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO
        Private IntPrv_SearchLinkFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO
        Private IntPrv_SearchSubFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO
        Private IntPrv_SearchSubDeleteFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO

        Private IntPrv_SearchFileNoM As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO
        Private IntPrv_SearchRecodeFileNoS As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown '20130924 Int32 -> NSD_FILE_NO
        Private StrPrv_SearchManagementFileName As String = Nothing

        Private StrPrv_Folder_SearchFile As String = Nothing
        Private StrPrv_FileName_SearchFile As String = Nothing

        Private StrPrv_Folder_SearchFileM As String = Nothing
        Private StrPrv_FileName_SearchFileM As String = Nothing

        Private StrPrv_Folder_SearchFileS As String = Nothing
        Private StrPrv_FileName_SearchFileS As String = Nothing


        Public Property SearchManagementFileName As String
            Get
                Return Me.StrPrv_SearchManagementFileName
            End Get
            Set(value As String)
                Me.StrPrv_SearchManagementFileName = value
            End Set
        End Property

        Public Property SearchInfo As NSD_SEARCH_DATA_NAME_INFO()
            Get
                Return Me.ClsPrv_SearchInfo
            End Get
            Set(value As NSD_SEARCH_DATA_NAME_INFO())
                Me.ClsPrv_SearchInfo = value
            End Set
        End Property

        Public Property SearchName As String()
            Get
                Return Me.StrClsPrv_SearchName
            End Get
            Set(value As String())
                Me.StrClsPrv_SearchName = value
            End Set
        End Property

        Public Property SearchDataList As SortedList()
            Get
                Return Me.ClsPrv_SearchDataList
            End Get
            Set(value As SortedList())
                Me.ClsPrv_SearchDataList = value
            End Set
        End Property

        Public Property SearchDataInfo As NSD_SEARCH_DATA_INFO()
            Get
                Return Me.ClsPrv_SearchDataInfo
            End Get
            Set(value As NSD_SEARCH_DATA_INFO())
                Me.ClsPrv_SearchDataInfo = value
            End Set
        End Property
        Public Property SearchHelpDispInfo As NSD_SEARCH_DATA_DISPLAY_NAME_INFO()
            Get
                Return Me.ClsPrv_SearchHelpDispInfo
            End Get
            Set(value As NSD_SEARCH_DATA_DISPLAY_NAME_INFO())
                Me.ClsPrv_SearchHelpDispInfo = value
            End Set
        End Property


        ''' <summary>
        ''' A read-only view of the same flag that MemoryOrFileSearch sets.
        ''' </summary>
        Public ReadOnly Property IsMemorySearch As Boolean
            Get
                Return Me.BlnPrv_SearchMemory
            End Get
        End Property

        Public Property MemoryOrFileSearch As Boolean
            Get
                Return Me.BlnPrv_SearchMemory
            End Get
            Set(value As Boolean)
                Me.BlnPrv_SearchMemory = value
            End Set
        End Property

        Public Property SearchKeyType As NSD_DATACLASS_STYLE_TYPE
            Get
                Return Me.IntPrv_SearchKeyType
            End Get
            Set(value As NSD_DATACLASS_STYLE_TYPE)
                Me.IntPrv_SearchKeyType = value
            End Set
        End Property

        Friend Property SearchManagementFileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchManagementFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchManagementFileNo = value
            End Set
        End Property

        Friend Property SearchFileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchFileNo = value
            End Set
        End Property

        Friend Property SearchLinkFileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchLinkFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchLinkFileNo = value
            End Set
        End Property

        Friend Property SearchSubFileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchSubFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchSubFileNo = value
            End Set
        End Property

        Friend Property SearchSubDeleteFileNo As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchSubDeleteFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchSubDeleteFileNo = value
            End Set
        End Property

        Friend Property SearchFileNoM As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchFileNoM
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchFileNoM = value
            End Set
        End Property

        ''' <summary>
        ''' The property is named SearchFileNoS but is backed by IntPrv_SearchRecodeFileNoS.
        ''' </summary>
        Friend Property SearchFileNoS As NSD_FILE_NO
            Get
                Return Me.IntPrv_SearchRecodeFileNoS
            End Get
            Set(value As NSD_FILE_NO)
                Me.IntPrv_SearchRecodeFileNoS = value
            End Set
        End Property

        ''' <summary>
        ''' 指定の名前の検索情報の添え字を取得する
        ''' </summary>
        ''' <param name="StrVal_Name">検査する名前</param>
        ''' <returns>検索情報添え字(-1=見つからなかった)</returns>
        Public Function GetSearchInfoIndex(ByVal StrVal_Name As String) As Integer
            Dim IntLcl_Loop As Integer
            Dim IntLcl_RetIndex As Integer

            ' -1 is returned when the array is Nothing, when no name matches, or when an exception
            ' stops the scan before a match.
            IntLcl_RetIndex = -1
            Try

                If Me.ClsPrv_SearchInfo Is Nothing = True Then Exit Try

                ' A linear scan from index 0 that returns the first match. With duplicate names,
                ' later entries are never found.
                For IntLcl_Loop = 0 To Me.ClsPrv_SearchInfo.Length - 1

                    ' VB string "=" treats Nothing and "" as equal, so a Nothing name matches an
                    ' empty-string entry. A Nothing element throws here, which ends the scan and
                    ' gives -1.
                    If Me.ClsPrv_SearchInfo(IntLcl_Loop).Name = StrVal_Name Then
                        IntLcl_RetIndex = IntLcl_Loop
                        Exit Try
                    End If
                Next
            Catch ex As Exception
            End Try

            Return IntLcl_RetIndex
        End Function

    End Class


    ''' <summary>
    ''' Reinterprets a byte array as a run of Int64 values and returns them boxed in an Object
    ''' array. With an explicit size, only that many values are read from the start of the data. On
    ''' failure the error code is set and the result is Nothing, or a partly filled array if the
    ''' failure came after ReDim.
    ''' </summary>
    Private Function ChangeByteToObjectDim(ByVal ByteVal_Data() As Byte _
                                                 , Optional ByVal IntVal_GetArraySize As Integer = 0) As Object()

        Dim ObjRet_GetData() As Object = Nothing

        ' This resets the error to success, subject to BlnPrv_NOTSET_ERR_SUCCESS, so that a stale
        ' code from an earlier call is not reported for this one.
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            Dim IntLcl_RetryCount As Integer

            Dim IntPtr_Ptr As System.IntPtr
            Dim IntLcl_GetArraySize As Integer
            Dim Int64_GetArray() As Int64

            Dim IntLcl_CopyLength As Integer
            Dim IntLcl_Loop As Integer

            Try

                IntPtr_Ptr = IntPtr.Zero
                ' Each failed attempt lowers this counter. Reaching 0 or below rethrows to the
                ' outer handler. A successful pass sets it to 0, which ends the loop. If the field
                ' starts at 0 or below, the loop still runs once.
                IntLcl_RetryCount = Me.IntPrv_StructureToPtrRetryCount
                Do

                    Try

                        IntLcl_GetArraySize = IntVal_GetArraySize
                        ' With no explicit size, the count comes from integer division. If
                        ' IntPrv_Int64Size is 8, a 20-byte input gives 2 values, 16 bytes are
                        ' copied, and the last 4 bytes are dropped.
                        If IntLcl_GetArraySize = 0 Then
                            IntLcl_GetArraySize = ByteVal_Data.Length \ Me.IntPrv_Int64Size
                        End If

                        Int64_GetArray = Nothing
                        ReDim Int64_GetArray(0 To IntLcl_GetArraySize - 1)
                        ' The byte count copied is the element count times the element size. An
                        ' explicit size larger than the data makes the copy from ByteVal_Data
                        ' throw, and after the retries this ends in the error code.
                        IntLcl_CopyLength = IntLcl_GetArraySize * Me.IntPrv_Int64Size

                        ' The bytes go through an unmanaged buffer. Marshal.Copy writes them into
                        ' it, then reads it back as Int64 values in the machine's byte order.
                        IntPtr_Ptr = System.Runtime.InteropServices.Marshal.AllocHGlobal(IntLcl_CopyLength)
                        System.Runtime.InteropServices.Marshal.Copy(ByteVal_Data, 0, IntPtr_Ptr, IntLcl_CopyLength)
                        System.Runtime.InteropServices.Marshal.Copy(IntPtr_Ptr, Int64_GetArray, 0, Int64_GetArray.Length)
                        ReDim ObjRet_GetData(0 To Int64_GetArray.Length - 1)


                        ' Each value is boxed one by one so that callers get an Object array in
                        ' the same shape as other conversions.
                        For IntLcl_Loop = 0 To ObjRet_GetData.Length - 1
                            ObjRet_GetData(IntLcl_Loop) = Int64_GetArray(IntLcl_Loop)
                        Next
                        IntLcl_RetryCount = 0

                    Catch ex As Exception
                        ' A failed attempt is retried until the counter runs out. The exception is
                        ' then rethrown so that the outer Catch records
                        ' ERR_CHANGE_DATA_BYTE_INT64.
                        IntLcl_RetryCount -= 1
                        If IntLcl_RetryCount <= 0 Then Throw
                    Finally
                        ' Runs after every attempt, success or failure, so each AllocHGlobal is
                        ' freed before the next attempt or the return. Resetting the pointer to
                        ' Zero keeps a later pass from freeing it twice.
                        If IntPtr_Ptr <> IntPtr.Zero Then
                            System.Runtime.InteropServices.Marshal.FreeHGlobal(IntPtr_Ptr)
                            IntPtr_Ptr = IntPtr.Zero
                        End If
                    End Try

                Loop While IntLcl_RetryCount > 0

            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA_BYTE_INT64)
            End Try

        Finally

        End Try

        Return ObjRet_GetData
    End Function


    ''' <summary>
    ''' Changes line breaks to CRLF only when the text has no CRLF at all. For example, "a" &amp;
    ''' vbLf &amp; "b" becomes "a" &amp; vbCrLf &amp; "b", while text that already has one CRLF is
    ''' returned unchanged, even if it also has bare LF or CR.
    ''' </summary>
    Public Function ChangeNewLineCrLf(ByVal StrVal_Data As String) As String

        Dim StrRet_Data As String = StrVal_Data

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            ' A Nothing input throws on IndexOf. The Catch then sets ERR_CHANGE_NEW_LINE_CR_LF and
            ' the function returns Nothing.
            If StrRet_Data.IndexOf(vbCrLf) = -1 Then
                ' Only one kind of break is converted. If both LF and CR appear, only LF is
                ' replaced, so "a" & vbLf & "b" & vbCr & "c" keeps its bare CR.
                If StrRet_Data.IndexOf(ControlChars.Lf) <> -1 Then
                    StrRet_Data = StrRet_Data.Replace(vbLf, vbCrLf)

                ElseIf StrRet_Data.IndexOf(ControlChars.Cr) <> -1 Then
                    StrRet_Data = StrRet_Data.Replace(vbCr, vbCrLf)
                End If
            End If
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CHANGE_NEW_LINE_CR_LF)
        Finally
        End Try
        Return StrRet_Data
    End Function


    ''' <summary>
    ''' Returns the file name without its folder or extension. For example, "C:\data\abc.dat" gives
    ''' "abc". The name first goes through GetRunFileName, and on failure the result is Nothing with
    ''' ERR_GET_FILE_NAME_ONLY set.
    ''' </summary>
    Private Function GetFileNameOnly(ByVal StrVal_FileName As String) As String

        Dim StrRet_Data As String = Nothing
        Dim ClsLcl_FI As System.IO.FileInfo

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        ClsLcl_FI = Nothing
        Try

            Dim StrLcl_File As String = GetRunFileName(StrVal_FileName)

            ClsLcl_FI = New System.IO.FileInfo(StrLcl_File)

            With ClsLcl_FI
                ' Name minus the length of Extension leaves the base name. A name with no
                ' extension gives an empty Extension and is returned whole.
                StrRet_Data = .Name.Substring(0, .Name.Length - .Extension.Length)
            End With

        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FILE_NAME_ONLY)
        Finally
            ClsLcl_FI = Nothing
        End Try
        Return StrRet_Data
    End Function

    ''' <summary>
    ''' Deletes a file after passing its name through GetRunFileName. It returns True both when the
    ''' file was deleted and when it did not exist, and returns False with ERR_DELETE_FILE set on
    ''' any exception.
    ''' </summary>
    Private Function DeleteFile(ByVal StrVal_FileName As String) As Boolean

        Dim BlnRet_Data As Boolean = False

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try

            Dim ClsLcl_FI As System.IO.FileInfo

            ClsLcl_FI = New System.IO.FileInfo(GetRunFileName(StrVal_FileName))
            If ClsLcl_FI.Exists = True Then
                ' A read-only file cannot be deleted, so the attribute is cleared first. Xor
                ' clears the bit here only because this branch runs when the bit is already set.
                If (ClsLcl_FI.Attributes And System.IO.FileAttributes.ReadOnly) <> 0 Then

                    ClsLcl_FI.Attributes = ClsLcl_FI.Attributes Xor System.IO.FileAttributes.ReadOnly
                End If
                ClsLcl_FI.Delete()
            End If
            ' This is reached without a Delete call when the file does not exist, so a missing
            ' file counts as success.
            BlnRet_Data = True
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_DELETE_FILE)
        Finally
        End Try

        Return BlnRet_Data
    End Function

    ''' <summary>
    ''' Returns the name unchanged unless it ends with a full-width space, in which case a period is
    ''' appended. A Nothing input throws on EndsWith, which sets ERR_GET_RUN_FILE_NAME and returns
    ''' Nothing.
    ''' </summary>
    Private Function GetRunFileName(ByVal StrVal_FileName As String) As String

        Dim StrRet_Data As String = StrVal_FileName

        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        Try
            ' Only the last character is tested, so a name with several trailing full-width spaces
            ' still gets just one period.
            If StrRet_Data.EndsWith("　") = True Then
                StrRet_Data &= "."
            End If
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_RUN_FILE_NAME)
        Finally
        End Try
        Return StrRet_Data

    End Function


End Class
