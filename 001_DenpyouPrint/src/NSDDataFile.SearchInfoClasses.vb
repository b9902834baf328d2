' Defines the settings and record types that the data-file code uses for search keys, with a few
' small behaviours on them. SetMasterDefaltFileNo derives a whole family of search and delete file
' numbers from one master file number by a fixed enum offset. NSD_UNIQUEDATA_FIELD_INFO and
' NSD_READ_DATA_ITEM_INFO are lists that grow by one element per call with ReDim Preserve and
' empty themselves on Dispose. NSD_MEMORY_SEARCH_INFO keeps two arrays side by side, search names
' and their display settings, and AddSearchKeyAndDispInfo adds the name entry before the display
' entry. SetMasterDefaltFileNo, AddUniqueInfo, AddItemInfo, AddSearchKeyAndDispInfo and the
' three-name AddSearchKeyInfo catch every exception and report failure only as False. Several
' classes carry XmlSerializer attributes that map them and their fields to short element names.
Partial Public Class NSDDataFile
    Implements System.IDisposable

#Region "  データファイル情報クラス"

    ''' <summary>
    ''' データファイル情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSD_DataFileInfo
        Implements System.IDisposable

        ''' <summary>
        ''' The members carry explicit values 0 to 3, so each kind keeps its integer value even if
        ''' the list is reordered or the value is stored as a number.
        ''' </summary>
        Public Enum NSD_DATAFILE_FILE_KIND
            FILE_MASTER = 0
            FILE_DENPYOU_HEAD = 1
            FILE_DENPYOU_MEISAI = 2
            FILE_LINK = 3
        End Enum

        ''' <summary>
        ''' Sets every search-related file number of this file-info object from its own FileNo. Two
        ''' ranges are handled: the master files from File_Master_StaffMaster_M to
        ''' File_Master_CustomerMaster_M, and the name-view files from File_Master_ViewStaffName to
        ''' File_Master_ViewCustomerName. It returns True only when FileNo lies in one of those
        ''' ranges. For any other FileNo nothing is assigned and the result is False.
        ''' </summary>
        Public Function SetMasterDefaltFileNo() As Boolean
            ' Stays False unless a Case branch runs to its end. It is also False when the empty
            ' Catch swallows an exception.
            Dim BLnRtn As Boolean = False

            Try
                Dim IntP_Increment As Integer = 0


                ' Select Case with To ranges compares the underlying integers. The mapping
                ' therefore needs the masters of each range declared contiguously and in the same
                ' order as the entries of every derived file family.
                Select Case FileNo
                    Case NSD_FILE_NO.File_Master_StaffMaster_M To NSD_FILE_NO.File_Master_CustomerMaster_M
                        ' This is the distance of FileNo from the first master in the range. For
                        ' example, if FileNo is declared two positions after
                        ' File_Master_StaffMaster_M, the increment is 2, and each number below is
                        ' the StaffMaster entry of its family plus 2.
                        IntP_Increment = CInt(FileNo) - CInt(NSD_FILE_NO.File_Master_StaffMaster_M)

                        ' Each line adds the same offset to the StaffMaster base of a different
                        ' file family. CType turns the integer sum back into NSD_FILE_NO without
                        ' checking that the result is a declared member.
                        SearchManagementFileNo = CType(NSD_FILE_NO.File_Master_StaffMaster_SRM + IntP_Increment, NSD_FILE_NO)
                        SearchFileNo = CType(NSD_FILE_NO.File_Master_StaffMaster_SRD + IntP_Increment, NSD_FILE_NO)
                        SearchLinkFileNo = CType(NSD_FILE_NO.File_Master_StaffMaster_SRL + IntP_Increment, NSD_FILE_NO)
                        SearchSubFileNo = CType(NSD_FILE_NO.File_Master_StaffMaster_SRS + IntP_Increment, NSD_FILE_NO)
                        SearchSubDeleteFileNo = CType(NSD_FILE_NO.File_Master_StaffMaster_SRSD + IntP_Increment, NSD_FILE_NO)
                        SearchFileNoM = CType(NSD_FILE_NO.File_Master_StaffMaster_SRDM + IntP_Increment, NSD_FILE_NO)
                        SearchFileNoS = CType(NSD_FILE_NO.File_Master_StaffMaster_SRDS + IntP_Increment, NSD_FILE_NO)

                        ' The delete-management number follows the same base-plus-offset rule,
                        ' with the StaffMaster MD entry as its base.
                        DeleteManagementFileNo = CType(NSD_FILE_NO.File_Master_StaffMaster_MD + IntP_Increment, NSD_FILE_NO)
                        BLnRtn = True
                    Case NSD_FILE_NO.File_Master_ViewStaffName To NSD_FILE_NO.File_Master_ViewCustomerName
                        ' Uses the same offset scheme, but measures from File_Master_ViewStaffName
                        ' and applies the offset to the ViewStaffName bases. A view file therefore
                        ' maps into the view families and never into the master ones.
                        IntP_Increment = CInt(FileNo) - CInt(NSD_FILE_NO.File_Master_ViewStaffName)

                        SearchManagementFileNo = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRM + IntP_Increment, NSD_FILE_NO)
                        SearchFileNo = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRD + IntP_Increment, NSD_FILE_NO)
                        SearchLinkFileNo = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRL + IntP_Increment, NSD_FILE_NO)
                        SearchSubFileNo = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRS + IntP_Increment, NSD_FILE_NO)
                        SearchSubDeleteFileNo = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRSD + IntP_Increment, NSD_FILE_NO)
                        SearchFileNoM = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRDM + IntP_Increment, NSD_FILE_NO)
                        SearchFileNoS = CType(NSD_FILE_NO.File_Master_ViewStaffName_SRDS + IntP_Increment, NSD_FILE_NO)

                        DeleteManagementFileNo = CType(NSD_FILE_NO.File_Master_ViewStaffName_MD + IntP_Increment, NSD_FILE_NO)
                        BLnRtn = True
                End Select

            Catch ex As Exception

            End Try

            ' Callers can use this result to tell whether the search file numbers were actually
            ' set.
            Return BLnRtn
        End Function

    End Class

#End Region

#Region "検索キー情報設定クラス"

    ''' <summary>
    ''' 検索キー情報設定クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_SEARCH_KEY_SETTING_INFO
        ''' <summary>
        ''' 名称
        ''' </summary>
        ''' <remarks>検索時に手操作で指定する名称</remarks>
        Public SearchName As String = Nothing
        ''' <summary>
        ''' 検索キー項目名一覧
        ''' </summary>
        ''' <remarks>フィールド名をカンマ区切りで列挙する</remarks>
        Public SearchKeyNames As String = Nothing
        ''' <summary>
        ''' 検索キー項目定義一覧
        ''' </summary>
        ''' <remarks>フィールド定義を数字にてカンマ区切りで列挙する</remarks>
        Public SearchKeyDataStyle As String = Nothing

        ''' <summary>
        ''' 管理ファイル名
        ''' </summary>
        Public SearchKeyManagementFileName As String = Nothing
        ''' <summary>
        ''' 検索キーデータファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyFileName As String = Nothing
        ''' <summary>
        ''' リンクキーファイル名
        ''' </summary>
        ''' <remarks>リンク項目のファイル名称</remarks>
        Public SearchKeyLinkFileName As String = Nothing
        ''' <summary>
        ''' 検索キーサブデータファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyFileNameSub As String = Nothing
        ''' <summary>
        ''' 検索キーミラーファイル名(システム予備：検索最適化設定を行う場合は指定しても構わない)
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyMirrorFileName As String = Nothing
        ''' <summary>
        ''' 管理レコード付き検索キーファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyManagementRecodeFileName As String = Nothing

        ''' <summary>
        ''' 連結キーフィールド名称
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyLinkKeyName As String = Nothing

        ''' <summary>
        ''' 検索キーデータファイルの１ブロックの長さ
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyOneDataBlockSize As Integer = 256

        ''' <summary>
        ''' 検索オプション
        ''' </summary>
        ''' <remarks>検索キーの特殊設定情報</remarks>
        Public SearchOption As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = Nothing

    End Class
    ''' <summary>
    ''' 検索キー情報設定クラス
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class NSD_SEARCH_KEY_ITEMINFO
        ''' <summary>
        ''' ファイル情報Yクラスのインデックス
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_FileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown
        ''' <summary>
        ''' Starts as File_UnKnown until it is assigned. The setter stores any value it is given
        ''' without a check.
        ''' </summary>
        Friend Property FileNo As NSD_FILE_NO
            Get
                Return Int_FileNo
            End Get
            Set(value As NSD_FILE_NO)
                Int_FileNo = value
            End Set
        End Property

        ''' <summary>
        ''' 読込開始位置
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_StartNo As Integer = 0
        ''' <summary>
        ''' StartNo and EndNo both start at 0. Neither setter checks the range or the order of the
        ''' two values.
        ''' </summary>
        Friend Property StartNo As Integer
            Get
                Return Int_StartNo
            End Get
            Set(value As Integer)
                Int_StartNo = value
            End Set
        End Property

        ''' <summary>
        ''' 読込終了位置
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_EndNo As Integer = 0
        Friend Property EndNo As Integer
            Get
                Return Int_EndNo
            End Get
            Set(value As Integer)
                Int_EndNo = value
            End Set
        End Property

        ''' <summary>
        ''' データスタイル
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_DataStyle As NSDData.NSD_DATA_STYLE
        ''' <summary>
        ''' The backing field has no initializer, so DataStyle holds the enum's zero value until it
        ''' is assigned.
        ''' </summary>
        Friend Property DataStyle As NSDData.NSD_DATA_STYLE
            Get
                Return Int_DataStyle
            End Get
            Set(value As NSDData.NSD_DATA_STYLE)
                Int_DataStyle = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' 検索キー情報設定クラス
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class NSD_SEARCH_KEY_INFO

        ''' <summary>
        ''' ファイル情報Yクラスのインデックス
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_FileNo As NSD_FILE_NO
        ''' <summary>
        ''' The three search file numbers below start at File_UnKnown. This backing field has no
        ''' initializer and starts at the enum's zero value instead.
        ''' </summary>
        Friend Property FileNo As NSD_FILE_NO
            Get
                Return Int_FileNo
            End Get
            Set(value As NSD_FILE_NO)
                Int_FileNo = value
            End Set
        End Property

        ''' <summary>
        ''' 検索キー種類
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_SearchKeyType As NSD_DATACLASS_STYLE_TYPE = NSD_DATACLASS_STYLE_TYPE.Cls_UnKnown
        ''' <summary>
        ''' Starts as Cls_UnKnown until a key type is assigned.
        ''' </summary>
        Friend Property SearchKeyType As NSD_DATACLASS_STYLE_TYPE
            Get
                Return Int_SearchKeyType
            End Get
            Set(value As NSD_DATACLASS_STYLE_TYPE)
                Int_SearchKeyType = value
            End Set
        End Property

        ''' <summary>
        ''' 検索データファイル
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_SearchFileNo As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown
        Friend Property SearchFileNo As NSD_FILE_NO
            Get
                Return Int_SearchFileNo
            End Get
            Set(value As NSD_FILE_NO)
                Int_SearchFileNo = value
            End Set
        End Property

        ''' <summary>
        ''' 検索データファイル(管理レコード含む)
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_SearchFileNoM As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown
        Friend Property SearchFileNoM As NSD_FILE_NO
            Get
                Return Int_SearchFileNoM
            End Get
            Set(value As NSD_FILE_NO)
                Int_SearchFileNoM = value
            End Set
        End Property

        ''' <summary>
        ''' 検索データファイル(サブ)
        ''' </summary>
        ''' <remarks></remarks>
        Private Int_SearchFileNoS As NSD_FILE_NO = NSD_FILE_NO.File_UnKnown
        Friend Property SearchFileNoS As NSD_FILE_NO
            Get
                Return Int_SearchFileNoS
            End Get
            Set(value As NSD_FILE_NO)
                Int_SearchFileNoS = value
            End Set
        End Property

        ''' <summary>
        ''' 検索キー項目一覧
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_Item() As NSD_SEARCH_KEY_ITEMINFO
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so changing an element through
        ''' it changes this object's list. The setter likewise keeps the caller's array.
        ''' </summary>
        Friend Property Item As NSD_SEARCH_KEY_ITEMINFO()
            Get
                Return Cls_Item
            End Get
            Set(value As NSD_SEARCH_KEY_ITEMINFO())
                Cls_Item = value
            End Set
        End Property

        ''' <summary>
        ''' 画面表示用項目一覧
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_DispItem() As NSD_SEARCH_KEY_ITEMINFO
        ''' <summary>
        ''' Works like Item: same element type and the same by-reference get and set, but held as a
        ''' separate list for display fields.
        ''' </summary>
        Friend Property DispItem As NSD_SEARCH_KEY_ITEMINFO()
            Get
                Return Cls_DispItem
            End Get
            Set(value As NSD_SEARCH_KEY_ITEMINFO())
                Cls_DispItem = value
            End Set
        End Property

    End Class

#End Region

#Region "検索キー結果情報クラス"

    ''' <summary>
    ''' 検索キー結果情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_SEARCH_RECODE_MANAGEMENT_READINFO
        ''' <summary>
        ''' 管理レコードファイルNo
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_FileNo As Integer = 0
        ''' <summary>
        ''' 検索管理レコードファイルの１レコード長さ
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_OneDataBlockSize As Integer = 0
        ''' <summary>
        ''' 構造種類
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_StructureStyle As NSDDataFile.NSD_DATACLASS_STYLE_TYPE                    '構造種類
        ''' <summary>
        ''' 管理レコードブロックバッファー
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_pReadBuffPtr As IntPtr                                                   '検索管理レコードを読み込むためのバッファー

    End Class

#End Region

#Region "検索データ情報クラス"

    ''' <summary>
    ''' 検索データ情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    <System.Xml.Serialization.XmlRoot("SAI")>
    Public Class NSD_SEARCH_ARGUMENT_INFO

        ''' <summary>
        ''' 検索開始キー情報
        ''' </summary>
        Public SearchStartKey As NSD_DATA_SearchKeyInfo = Nothing
        ''' <summary>
        ''' 検索終了キー情報
        ''' </summary>
        Public SearchEndKey As NSD_DATA_SearchKeyInfo = Nothing
        ''' <summary>
        ''' 検索対象データファイル情報
        ''' </summary>
        Public FileInfo As NSD_DataFileInfo = Nothing
        ''' <summary>
        ''' 検索対象キー情報
        ''' </summary>
        Public SearchInfo As NSD_SEARCH_DATA_INFO = Nothing
        ''' <summary>
        ''' 検索対象キー選択番号
        ''' </summary>
        Public SearchInfoNo As Integer = 0

    End Class

    ''' <summary>
    ''' 検索キーデータ情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    <System.Xml.Serialization.XmlRoot(ElementName:="SK")>
    Public Class NSD_SEARCH_KEY_DATA_INFO

        ''' <summary>
        ''' 削除済みかどうか
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="DL", Order:=0)>
        Public Byte_Delete As Byte = 0
        ''' <summary>
        ''' 検索キーの識別
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="DK", Order:=1)>
        Public Byte_DateKind As Byte = 0
        ''' <summary>
        ''' 対象データのレコード番号
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="RN", Order:=2)>
        Public Int64_RecodeNo As Long = 0
        ''' <summary>
        ''' 表示用データ
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="DP", Order:=3)>
        Public Cls_DispData As NSD_SEARCH_KEY_DATA_ENTRY_INFO = Nothing
        ''' <summary>
        ''' 検索キー
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="SH", Order:=4)>
        Public Cls_Data As NSD_SEARCH_KEY_DATA_ENTRY_INFO = Nothing

    End Class
    ''' <summary>
    ''' 検索キーデータ情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    <System.Xml.Serialization.XmlRoot(ElementName:="SKE")>
    Public Class NSD_SEARCH_KEY_DATA_ENTRY_INFO
        ''' <summary>
        ''' データエントリー
        ''' </summary>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="DA")>
        Public Str_Data() As String = Nothing

    End Class

    ''' <summary>
    ''' 検索データレコード範囲情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_SEARCH_DATA_RECODE_MANAGEMENT_INFO
        ''' <summary>
        ''' 開始のレコードの値
        ''' </summary>
        ''' <remarks></remarks>
        Public Int64_StartRecodeNo As Long

        ''' <summary>
        ''' 終了のレコードの値
        ''' </summary>
        ''' <remarks></remarks>
        Public Int64_EndRecodeNo As Long

        ''' <summary>
        ''' 開始のキー情報
        ''' </summary>
        ''' <remarks></remarks>
        Public Obj_StartKey As Object

        ''' <summary>
        ''' 終了のキー情報
        ''' </summary>
        ''' <remarks></remarks>
        Public Obj_EndKey As Object

    End Class

    ''' <summary>
    ''' 検索キー追加引数情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION
        ''' <summary>
        ''' テキスト検索種類
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_ComparisonType As StringComparison = StringComparison.Ordinal

        ''' <summary>
        ''' データソート指定
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_ItemSortType() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = Nothing

        ''' <summary>
        ''' ID項目のソート指定
        ''' </summary>
        ''' <remarks></remarks>
        Public Int_IDSortType As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC

    End Class

    ''' <summary>
    ''' 検索関連引数情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_SEARCH_DATA_ARGUMENT
        ''' <summary>
        ''' 対象の値
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_SearchDataListIndex As Integer = -1

        ''' <summary>
        ''' 比較対象の数
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_ItemLoopMax As Integer = -1

        ''' <summary>
        ''' テキスト比較種類
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_StringComparison As StringComparison = StringComparison.Ordinal

        ''' <summary>
        ''' キー取得方法
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_GetStyle As NSD_SEARCH_GET_STYLE = NSD_SEARCH_GET_STYLE.GET_EQUAL

        ''' <summary>
        ''' データソート指定
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_SortType() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = Nothing

        ''' <summary>
        ''' ID項目のソート指定
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_IDSortType As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC

        ''' <summary>
        ''' 比較項目の存在するチェックをしない場合、次のキーへ
        ''' </summary>
        ''' <remarks></remarks>
        Public Bln_LastItemChcek As Boolean = True

        ''' <summary>
        ''' 取得数
        ''' </summary>
        ''' <remarks></remarks>
        Public Int32_GetCount As Integer = -1

        ''' <summary>
        ''' 指定検索ID
        ''' </summary>
        ''' <remarks></remarks>
        Public Int64_SearchID As Long = -1

    End Class

    ''' <summary>
    ''' ユニークなデータの項目及び、検索情報保持クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_UNIQUEDATA_FIELD_INFO
        Implements System.IDisposable

        ''' <summary>
        ''' プライベート登録クラス
        ''' </summary>
        ''' <remarks></remarks>
        Private ClsPrv_UniqueDataFieldInfo() As NSD_ONE_UNIQUEDATA_FIELD_INFO = Nothing
        ''' <summary>
        ''' データの項目情報をクリア
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

            ' The constructor does no work. The array starts as Nothing, which UniqueInfoCount
            ' reports as 0.
            Try

            Catch ex As Exception

            End Try

        End Sub
        ''' <summary>
        ''' 解放
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose

            Try
                ' Empties each slot and then drops the array; the elements have no Dispose of
                ' their own to call. Afterwards UniqueInfoCount returns 0 and AddUniqueInfo starts
                ' again at index 0. A second call skips the loop because of this Nothing check.
                If ClsPrv_UniqueDataFieldInfo Is Nothing = False Then
                    For i As Integer = 0 To ClsPrv_UniqueDataFieldInfo.Length - 1
                        ClsPrv_UniqueDataFieldInfo(i) = Nothing
                    Next
                    ClsPrv_UniqueDataFieldInfo = Nothing
                End If
            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' ユニークデータ項目数
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend ReadOnly Property UniqueInfoCount As Integer
            Get
                ' Returns the array length, or 0 before any entry is added and after Dispose.
                Dim IntRtn As Integer = 0
                If ClsPrv_UniqueDataFieldInfo Is Nothing = False Then
                    IntRtn = ClsPrv_UniqueDataFieldInfo.Length
                End If

                Return IntRtn
            End Get
        End Property

        ''' <summary>
        ''' Indexes the array directly with no bounds check. An index outside 0 to UniqueInfoCount -
        ''' 1 throws IndexOutOfRangeException, and any index throws NullReferenceException while the
        ''' array is Nothing. The setter replaces an existing slot and cannot add one; AddUniqueInfo
        ''' is the only way to grow the list.
        ''' </summary>
        Default Friend Property UniqueInfo(ByVal IntVal_Index As Integer) As NSD_ONE_UNIQUEDATA_FIELD_INFO
            Get
                Return ClsPrv_UniqueDataFieldInfo(IntVal_Index)
            End Get
            Set(ByVal value As NSD_ONE_UNIQUEDATA_FIELD_INFO)
                ClsPrv_UniqueDataFieldInfo(IntVal_Index) = value
            End Set
        End Property

        ''' <summary>
        ''' データ要素追加
        ''' </summary>
        ''' <param name="ClsVal_DataFileInfo">データファイル情報</param>
        ''' <param name="StrVal_SearchName">検索名称</param>
        ''' <param name="StrVal_FieldName">フィールド名</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AddUniqueInfo(ByVal ClsVal_DataFileInfo As NSD_DataFileInfo, ByVal StrVal_SearchName As String, ByVal StrVal_FieldName As String) As Boolean
            ' Appends one entry and returns True. Any exception is swallowed and gives False.
            Dim BLnRtn As Boolean = False

            Try
                Dim IntP_Loop As Integer = 0

                If ClsPrv_UniqueDataFieldInfo Is Nothing = False Then
                    ' The current length becomes the index of the new slot. For example, with 2
                    ' entries IntP_Loop is 2, ReDim Preserve raises the upper bound to 2 (length
                    ' 3), and the new entry lands at index 2. With no array yet, it lands at index
                    ' 0.
                    IntP_Loop = ClsPrv_UniqueDataFieldInfo.Length
                End If

                ' ReDim Preserve copies the whole array into a new one that is one longer. Adding
                ' n entries one at a time therefore costs time that grows with n squared.
                ReDim Preserve ClsPrv_UniqueDataFieldInfo(IntP_Loop)

                ClsPrv_UniqueDataFieldInfo(IntP_Loop) = New NSD_ONE_UNIQUEDATA_FIELD_INFO
                With ClsPrv_UniqueDataFieldInfo(IntP_Loop)
                    .FieldName = StrVal_FieldName
                    ' FieldName is assigned before this lookup runs. If ClsVal_DataFileInfo is
                    ' Nothing, the call throws and the method returns False. The new entry stays
                    ' in the list, with its FieldName set and SearchDataNameNo left at -1.
                    .SearchDataNameNo = ClsVal_DataFileInfo.GetSearchInfoIndex(StrVal_SearchName)
                End With
                BLnRtn = True

            Catch ex As Exception

            End Try

            Return BLnRtn
        End Function

    End Class
    ''' <summary>
    ''' ユニークな一つのデータの項目及び、検索情報保持クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_ONE_UNIQUEDATA_FIELD_INFO
        ''' <summary>
        ''' フィールド名称
        ''' </summary>
        ''' <remarks></remarks>
        Public FieldName As String = Nothing

        ''' <summary>
        ''' 検索データ情報インデックス
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchDataNameNo As Integer = -1

    End Class

    ''' <summary>
    ''' 読み込みデータ要素保持クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_READ_DATA_ITEM

        ''' <summary>
        ''' フィールド名
        ''' </summary>
        ''' <remarks></remarks>
        Public FieldName As String

        ''' <summary>
        ''' 複数行データかどうか
        ''' </summary>
        ''' <remarks></remarks>
        Public Multiline As Boolean

    End Class
    ''' <summary>
    ''' 読み込みデータ要素情報保持クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_READ_DATA_ITEM_INFO
        Implements System.IDisposable

        ''' <summary>
        ''' プライベート登録クラス
        ''' </summary>
        ''' <remarks></remarks>
        Private ClsPrv_Item() As NSD_READ_DATA_ITEM

        ''' <summary>
        ''' データの項目情報をクリア
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()

            ' The constructor does no work. The array starts as Nothing, which ItemCount reports
            ' as 0.
            Try

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' 解放
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Dispose() Implements IDisposable.Dispose

            Try

                ' Empties the list the same way as the unique-field list: each slot is cleared,
                ' the array is dropped and ItemCount returns 0. Repeat calls skip the loop.
                If ClsPrv_Item Is Nothing = False Then
                    For i As Integer = 0 To ClsPrv_Item.Length - 1
                        ClsPrv_Item(i) = Nothing
                    Next
                    ClsPrv_Item = Nothing
                End If

            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' データ項目数
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Friend ReadOnly Property ItemCount As Integer
            Get
                ' Returns the array length, or 0 before the first AddItemInfo and after Dispose.
                Dim IntRtn As Integer = 0
                If ClsPrv_Item Is Nothing = False Then
                    IntRtn = ClsPrv_Item.Length
                End If

                Return IntRtn
            End Get
        End Property

        ''' <summary>
        ''' Has the same bounds behaviour as UniqueInfo. An index outside the list throws, and the
        ''' setter only replaces an existing slot.
        ''' </summary>
        Default Friend Property ItemInfo(ByVal IntVal_Index As Integer) As NSD_READ_DATA_ITEM
            Get
                Return ClsPrv_Item(IntVal_Index)
            End Get
            Set(ByVal value As NSD_READ_DATA_ITEM)
                ClsPrv_Item(IntVal_Index) = value
            End Set
        End Property

        ''' <summary>
        ''' データ要素追加
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AddItemInfo(ByVal ClsVal_Item As NSD_READ_DATA_ITEM) As Boolean
            ' Appends the caller's item to the end of the list and returns True. The empty Catch
            ' turns any exception into False.
            Dim BLnRtn As Boolean = False

            Try
                Dim IntP_Loop As Integer = 0

                If ClsPrv_Item Is Nothing = False Then
                    IntP_Loop = ClsPrv_Item.Length
                End If

                ' The array grows by one, as in AddUniqueInfo. For example, 3 existing items give
                ' a new slot at index 3.
                ReDim Preserve ClsPrv_Item(IntP_Loop)

                ClsPrv_Item(IntP_Loop) = New NSD_READ_DATA_ITEM
                ' The object created on the previous line is replaced at once, so the stored
                ' element is the caller's own instance and later changes to it show through
                ' ItemInfo. Passing Nothing stores Nothing and still returns True.
                ClsPrv_Item(IntP_Loop) = ClsVal_Item
                BLnRtn = True

            Catch ex As Exception

            End Try

            Return BLnRtn

        End Function

    End Class

#End Region

#Region "検索データ名情報クラス"

    ''' <summary>
    ''' 検索データ情報名情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_SEARCH_DATA_NAME_INFO

        ''' <summary>
        ''' 検索データ名前
        ''' </summary>
        ''' <remarks></remarks>
        Public Name As String = Nothing
        ''' <summary>
        ''' 検索キー項目名一覧
        ''' </summary>
        ''' <remarks>フィールド名をカンマ区切りで列挙する</remarks>
        Public SearchKeyNames As String = Nothing
        ''' <summary>
        ''' 検索キー項目定義一覧
        ''' </summary>
        ''' <remarks>フィールド定義を数字にてカンマ区切りで列挙する</remarks>
        Public SearchKeyDataStyle As String = Nothing

        ''' <summary>
        ''' 検索ファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchFileName As String = Nothing
        ''' <summary>
        ''' 検索管理レコードファイル名
        ''' </summary>
        Public SearchManagementFileName As String = Nothing
        ''' <summary>
        ''' 検索リンクファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchLinkFileName As String = Nothing
        ''' <summary>
        ''' 検索サブファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchSubFileName As String = Nothing
        ''' <summary>
        ''' 検索サブ削除ファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchSubDeleteFileName As String = Nothing
        ''' <summary>
        ''' ミラー検索データファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchFileNameM As String = Nothing
        ''' <summary>
        ''' サイズ検索データファイル名
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchFileNameS As String = Nothing

        ''' <summary>
        ''' データ項目名
        ''' </summary>
        ''' <remarks>フィールド名称の一覧</remarks>
        Public FieldNames() As String = Nothing

        ''' <summary>
        ''' データ項目のサイズ情報一覧
        ''' </summary>
        ''' <remarks>文字サイズの一覧</remarks>
        Public FieldSize() As Integer = Nothing

        ''' <summary>
        ''' データ項目のデータサイズ情報一覧
        ''' </summary>
        ''' <remarks>文字サイズの一覧</remarks>
        Public FieldDataSize() As Integer = Nothing

        ''' <summary>
        ''' データスタイル
        ''' </summary>
        Public DataStyle() As NSDData.NSD_DATA_STYLE

        ''' <summary>
        ''' 検索データスタイル
        ''' </summary>
        Public SearchDataStyle() As NSD_SEARCH_DATA_STYLE

        ''' <summary>
        ''' 検索キー種類
        ''' </summary>
        Public SearchClassStyle As NSD_DATACLASS_STYLE_TYPE = NSD_DATACLASS_STYLE_TYPE.Cls_UnKnown

        ''' <summary>
        ''' 検索キーデータファイルの１ブロックの長さ
        ''' </summary>
        ''' <remarks></remarks>
        Public SearchKeyOneDataBlockSize As Integer = 256

        ''' <summary>
        ''' 検索データ
        ''' </summary>
        ''' <remarks></remarks>
        Public DataInfo As NSD_SEARCH_DATA_INFO = Nothing

        ''' <summary>
        ''' 検索時の比較種類
        ''' </summary>
        ''' <remarks></remarks>
        Public ComparisonType As StringComparison = StringComparison.Ordinal

        ''' <summary>
        ''' データソート指定
        ''' </summary>
        ''' <remarks></remarks>
        Public SortType() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = Nothing

        ''' <summary>
        ''' ID項目のソート指定
        ''' </summary>
        ''' <remarks></remarks>
        Public IDSortType As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC

        ''' <summary>
        ''' 情報配列上のインデックス情報
        ''' </summary>
        ''' <remarks>検索情報追加の際に作成される</remarks>
        Public Index As Integer = -1

        ''' <summary>
        ''' Holds the help display settings tied to this search name. It starts as Nothing until it
        ''' is assigned.
        ''' </summary>
        Public SearchHelpDispInfo As NSD_SEARCH_DATA_DISPLAY_NAME_INFO = Nothing

        ''' <summary>
        ''' 文字列取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overrides Function ToString() As String
            ' String conversion of this object, for example when it is shown as a list item,
            ' yields the search name. It yields Nothing when Name was never set.
            Return Name
        End Function

    End Class
    ''' <summary>
    ''' 検索データ情報名情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_SEARCH_DATA_DISPLAY_NAME_INFO

        ''' <summary>
        ''' 検索データ名前
        ''' </summary>
        ''' <remarks></remarks>
        Public DispNames() As String = Nothing

        ''' <summary>
        ''' AddSearchKeyAndDispInfo stores this array by reference, whereas it clones the other
        ''' arrays of this class. Changing the caller's Width array later therefore changes the
        ''' stored entry too.
        ''' </summary>
        Public Width() As Integer = Nothing

        ''' <summary>
        ''' AddSearchKeyAndDispInfo calls Clone on this array and on DispNames, MainDispNames,
        ''' SubDispNames, DispHelpList, HelpListTableNo and HelpValueField. All of them must be
        ''' non-Nothing for that call to succeed.
        ''' </summary>
        Public FieldNames() As String = Nothing

        Public MainDispNames() As String = Nothing

        Public SubDispNames() As String = Nothing

        ''' <summary>
        ''' ヘルプリスト表示を行うかどうか
        ''' </summary>
        ''' <remarks></remarks>
        Public DispHelpList() As Boolean = Nothing

        ''' <summary>
        ''' ヘルプリスト取得用テーブル№
        ''' </summary>
        ''' <remarks></remarks>
        Public HelpListTableNo() As Integer = Nothing

        Public HelpValueField() As String = Nothing

    End Class

#End Region

#Region "検索データ全情報保持クラス"

    ''' <summary>
    ''' 検索データ情報全情報保持クラス
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSD_MEMORY_SEARCH_INFO

        ''' <summary>
        ''' 検索データ情報表示用クラス
        ''' </summary>
        ''' <remarks></remarks>
        Private ClsPrv_SearchDispNameInfo() As NSD_SEARCH_DATA_DISPLAY_NAME_INFO = Nothing
        ''' <summary>
        ''' 検索データ情報表示用クラス
        ''' </summary>
        ''' <remarks></remarks>
        Private ClsPrv_SearchNameInfo() As NSD_SEARCH_DATA_NAME_INFO = Nothing

        ''' <summary>
        ''' The constructor leaves both arrays Nothing. Entries appear only through the Add methods
        ''' or the property setters.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The getter returns the stored array itself. The setter replaces it without comparing its
        ''' length with SearchNameInfo, so assigning only one of the two properties can leave them
        ''' with different lengths.
        ''' </summary>
        Public Property SearchDispNameInfo() As NSD_SEARCH_DATA_DISPLAY_NAME_INFO()
            Get
                Return ClsPrv_SearchDispNameInfo
            End Get
            Set(ByVal value As NSD_SEARCH_DATA_DISPLAY_NAME_INFO())
                ClsPrv_SearchDispNameInfo = value
            End Set
        End Property

        ''' <summary>
        ''' Has the same by-reference get and set as SearchDispNameInfo. Entries normally come from
        ''' AddSearchKeyInfo, which appends one NSD_SEARCH_DATA_NAME_INFO per successful call.
        ''' </summary>
        Public Property SearchNameInfo() As NSD_SEARCH_DATA_NAME_INFO()
            Get
                Return ClsPrv_SearchNameInfo
            End Get
            Set(ByVal value As NSD_SEARCH_DATA_NAME_INFO())
                ClsPrv_SearchNameInfo = value
            End Set
        End Property

        ''' <summary>
        ''' 検索キー情報エントリー
        ''' </summary>
        ''' <param name="ClsVal_SettingIngo"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function AddSearchKeyAndDispInfo(ByVal ClsVal_SettingIngo As NSD_SEARCH_KEY_SETTING_INFO, ByVal ClsVal_DispNameInfo As NSD_SEARCH_DATA_DISPLAY_NAME_INFO) As Boolean
            ' Becomes True only after both the search-key entry and the display entry have been
            ' written.
            Dim BLnRtn As Boolean = False

            Try
                ' This calls the one-argument overload taking NSD_SEARCH_KEY_SETTING_INFO. The
                ' display entry is appended only when that overload returns True. Otherwise the
                ' display array is left untouched and the result is False.
                ' Without display info nothing is added and the result is False, so
                ' SearchDispNameInfo and SearchNameInfo keep the same length.
                If ClsVal_DispNameInfo Is Nothing = True Then Exit Try
                If AddSearchKeyInfo(ClsVal_SettingIngo) = True Then

                    Dim IntP_DispIndex As Integer = 0
                    If ClsPrv_SearchDispNameInfo Is Nothing = False Then
                        ' The current length becomes the new index. For example, with 3 display
                        ' entries the new one goes at index 3 and the array grows to length 4;
                        ' with none it goes at index 0.
                        IntP_DispIndex = ClsPrv_SearchDispNameInfo.Length
                    End If
                    '    '検索名称情報を１つ拡張
                    ReDim Preserve ClsPrv_SearchDispNameInfo(0 To IntP_DispIndex)

                    '生成
                    ClsPrv_SearchDispNameInfo(IntP_DispIndex) = New NSD_SEARCH_DATA_DISPLAY_NAME_INFO
                    With ClsPrv_SearchDispNameInfo(IntP_DispIndex)
                        ' Clone makes a new array holding the same elements, so the stored entry
                        ' does not follow later changes to the caller's arrays. If any cloned
                        ' array is Nothing, Clone throws and the empty Catch returns False. Both
                        ' the search-key entry added above and the partly filled display slot then
                        ' remain.
                        .DispNames = CType(ClsVal_DispNameInfo.DispNames.Clone, String())
                        .FieldNames = CType(ClsVal_DispNameInfo.FieldNames.Clone, String())

                        .Width = ClsVal_DispNameInfo.Width

                        .MainDispNames = CType(ClsVal_DispNameInfo.MainDispNames.Clone, String())
                        .SubDispNames = CType(ClsVal_DispNameInfo.SubDispNames.Clone, String())

                        .DispHelpList = CType(ClsVal_DispNameInfo.DispHelpList.Clone, Boolean())
                        .HelpListTableNo = CType(ClsVal_DispNameInfo.HelpListTableNo.Clone, Integer())
                        .HelpValueField = CType(ClsVal_DispNameInfo.HelpValueField.Clone, String())

                    End With
                    ' Reached only after every field has been copied without an exception.
                    BLnRtn = True
                End If

            Catch ex As Exception

            End Try

            Return BLnRtn

        End Function

        ''' <summary>
        ''' Registers a search name with its key field names and management file name. An empty or
        ''' Nothing name skips everything and returns False. A non-empty name with empty or Nothing
        ''' key names also returns False before anything is added. The new entry's other file names,
        ''' field lists and styles keep their defaults, and its Index stays -1 here.
        ''' </summary>
        Public Function AddSearchKeyInfo(ByVal StrVal_Name As String, ByVal StrVal_SearchKeyNames As String, ByVal StrVal_SearchManagementFileNames As String, Optional ClsVal_Option As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = Nothing) As Boolean
            Dim BLnRtn As Boolean = False

            Try

                If String.IsNullOrEmpty(StrVal_Name) = False Then
                    If String.IsNullOrEmpty(StrVal_SearchKeyNames) = True Then Exit Try

                    Dim IntP_SearchNameIndex As Integer = 0
                    If ClsPrv_SearchNameInfo Is Nothing = False Then
                        ' Appends at the current length, as in the display list. For example, 2
                        ' registered names put the new entry at index 2 and make the array length
                        ' 3.
                        IntP_SearchNameIndex = ClsPrv_SearchNameInfo.Length
                    End If
                    '    '検索名称情報を１つ拡張
                    ReDim Preserve ClsPrv_SearchNameInfo(0 To IntP_SearchNameIndex)

                    '生成
                    ClsPrv_SearchNameInfo(IntP_SearchNameIndex) = New NSD_SEARCH_DATA_NAME_INFO
                    With ClsPrv_SearchNameInfo(IntP_SearchNameIndex)
                        .Name = StrVal_Name
                        .SearchManagementFileName = StrVal_SearchManagementFileNames

                        .SearchKeyNames = StrVal_SearchKeyNames

                        ' Without an option object a fresh default one is used. That gives Ordinal
                        ' comparison, no per-item sort array and ascending ID sort.
                        Dim Opt As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = ClsVal_Option
                        If Opt Is Nothing = True Then
                            Opt = New NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION
                        End If
                        .ComparisonType = Opt.Int_ComparisonType

                        ' SortType keeps the caller's array itself, not a copy, so later changes
                        ' to Int_ItemSortType in the option object show in this entry.
                        .SortType = Opt.Int_ItemSortType
                        .IDSortType = Opt.Int_IDSortType
                    End With

                    ' Reached only when both the name and the key names are non-empty.
                    BLnRtn = True
                End If

            Catch ex As Exception

            End Try

            Return BLnRtn

        End Function

        Public Function AddSearchKeyInfo(ByVal StrVal_Name As String, ByVal StrVal_SearchKeyNames As String, ByVal StrVal_SearchManagementFileNames As String, StrVal_SearchFileName As String, ByVal IntVal_SearchStructureStyle As NSD_DATACLASS_STYLE_TYPE, Optional ByVal ClsVal_Option As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = Nothing) As Boolean
            ' Forwards to the eight-argument AddSearchKeyInfo overload. It passes the search file
            ' name and structure style through, and Nothing for the two arguments between them.
            ' The result is that overload's result.
            Return AddSearchKeyInfo(StrVal_Name, StrVal_SearchKeyNames, StrVal_SearchManagementFileNames, StrVal_SearchFileName, Nothing, Nothing, IntVal_SearchStructureStyle, ClsVal_Option)
        End Function

    End Class

#End Region

End Class
