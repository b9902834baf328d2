' Defines the shared data shapes for the search code in NSDDataFile, a comparer that orders search
' records, and the routine that registers search keys on NSD_MEMORY_SEARCH_INFO.
' NSD_SEARCH_DATA_INFO acts as both record and comparer. One instance is configured through
' SetSortType, IDSortType and ComparisonType, then orders other records by their Item arrays
' position by position and breaks ties on ID. Each successful AddSearchKeyInfo call appends one
' NSD_SEARCH_DATA_NAME_INFO to ClsPrv_SearchNameInfo and fills in missing companion file names
' from the main search file name. Errors are caught and reported only as a False return.
Option Explicit On
Option Infer On

Imports NSD_FILE_NO = DenpyouPrint.NSDDataFile.NSD_FILE_NO
Imports System.Threading

Partial Public Class NSDDataFile : Implements IDisposable


#Region "定義:構造体"

#Region "定義:構造体:ManagementCallBack 関連"

    ''' <summary>
    ''' STYLE_AUTO is the first member, so it has the value 0 and is what an unset variable of this
    ''' type holds.
    ''' </summary>
    Public Enum NSD_DATAFILE_DATEFIELD_GET_VALUE_STYLE
        STYLE_AUTO  '自動
        STYLE_DATE     '日 TYPE_DATEの時
        STYLE_DATETIME '日時 TYPE_DATEの時
        STYLE_TIME     '時刻 TYPE_DATEの時
    End Enum
#End Region

#Region "定義:構造体:SearchCallBack 関連"

    ''' <summary>
    ''' Groups several per-field search keys; each entry pairs a field name with the values searched
    ''' for in that field.
    ''' </summary>
    Public Class NSD_SEARCH_KEY_FIELDS_INFO
        Public Item() As NSD_SEARCH_KEY_FIELD_INFO = Nothing
    End Class
    Public Class NSD_SEARCH_KEY_FIELD_INFO
        Public FieldName As String = Nothing
        Public SearchData() As Object = Nothing
    End Class
    ''' <summary>
    ''' Three independent ranges, each with its own start, end and result slot, plus a stop flag; a
    ''' new instance starts with every number at 0 and Bln_Stop False.
    ''' </summary>
    Public Class NSD_SEARCH_ONE_DATA_CHECK_INFO
        '範囲 1
        Public Int64_StartNo1 As Int64 = 0  '範囲1の開始No 検索
        Public Int64_EndNo1 As Int64 = 0    '範囲1の終了No 検索
        Public Int64_Value1 As Int64 = 0    '範囲1が成立しているかを記録
        '範囲 2
        Public Int64_StartNo2 As Int64 = 0  '範囲2の開始No 新規
        Public Int64_EndNo2 As Int64 = 0    '範囲2の終了No 新規
        Public Int64_Value2 As Int64 = 0    '範囲2が成立しているかを記録
        '範囲 3
        Public Int64_StartNo3 As Int64 = 0  '範囲3の開始No 新規
        Public Int64_EndNo3 As Int64 = 0    '範囲3の終了No 新規
        Public Int64_Value3 As Int64 = 0    '範囲3が成立しているかを記録

        Public Bln_Stop As Boolean = False '中断なしの状態

    End Class
#End Region


#End Region


#Region "定義:構造体:SearchCallBack 関連。データをScan 及び配置するために使用する。データサイズが大きいため、不用意に使い回すと重くなるので要注意"
    ''' <summary>
    ''' Header and Meisai data are kept in separate Object arrays beside their record-number arrays;
    ''' every array here starts as Nothing and must be allocated by whoever fills it.
    ''' </summary>
    Public Class NSD_DENPYOU_DATA_STYLE_INFO
        Public Cls_HeaerData() As Object = Nothing
        Public Cls_MeisaiData() As Object = Nothing
        Public Int64_HeaderRecodeNo() As Int64 = Nothing
        Public Int64_MeisaiRecodeNo() As Int64 = Nothing

        ''' <summary>
        ''' These file-number arrays have no initializer, so they are Nothing until assigned.
        ''' </summary>
        Public Int_HeaderFileNo() As NSD_FILE_NO
        Public Int_MeisaiFileNo() As NSD_FILE_NO
        Public Int_LinkFileNo() As NSD_FILE_NO
        Public Int_DataStyle As NSD_DENPYOU_DATA_STYLE = NSD_DENPYOU_DATA_STYLE.STYLE_ONE_DATA

        '伝票番号がどのフィールドに格納されているのか
        '互換性条件により、STYLE_ONE_DATA,STYLE_HEADER_MEISAI_ONE_DATAの場合は伝票番号は存在する。伝票番号がNULLまたはEmptyの場合は追加しない
        Public Str_DenpyouNoField As String = Nothing


        '声のデータでいう、リンク
        '明細データの場合、どのフィールドが複数指定であるか通知しなければならないEmptyの場合は追加しない。
        Public Str_MeisaiLinkFields() As String = Nothing


        '明細データの場合、どのフィールドがヘッダーIDの場所であるかを通知しなけらばならない。Empty・nullの場合は変更しない
        Public Str_MeisaiHeaderId_Field As String = Nothing

        '明細データの場合、ヘッダーからどのようにリンクをしていくのかどのようにリンクしていくのか。CLS_UNKNOWNは変更しない
        '但し、NSD_DENPYOU_DATA_STYLE_INFO.Int_DataStyleが、明細のデータ構造時のみを参照。明細構造時以外には
        Public Int_HeaderMeisaiLinkStyle As NSD_DENPYOU_DATA_LINK_STYLE = NSD_DENPYOU_DATA_LINK_STYLE.STYLE_UNKNOWN


        Public Int_DenpyouNoStyle As NSD_DENPYOU_NO_STYLE = NSD_DENPYOU_NO_STYLE.STYLE_NO
        'Nullやemptyの場合は変更が無い事とする。
        Public Str_DenpyouNoStyleYMField As String = Nothing

        '明細データの場合、何番目の明細かどうか
        '複数指定の時には、どのブロックの中でどのハンドリングをしていくのかを通知する必要があるため、使用
        '非複数の場合は不要
        Public Int32_HeaderChangeCount() As Integer
        Public Int32_MeisaiChangeCount() As Integer

    End Class
#End Region


    ''' <summary>
    ''' One configured instance serves as the comparer, and x and y are other objects that expose
    ''' Item and ID, such as instances of this class. Item(i) is ordered by sort type i from
    ''' SetSortType, and ID breaks ties.
    ''' </summary>
    Public Class NSD_SEARCH_DATA_INFO
        Implements Collections.IComparer
#Region "IComparer member"
        ''' <summary>
        ''' The arguments are late-bound Object values, so x.Item, y.Item and ID are resolved at run
        ''' time. SetSortType must have been called with at least as many entries as x.Item has,
        ''' because the sign arrays are indexed by item position.
        ''' </summary>
        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            Dim ItemNo As Integer
            Dim TmpCompare As Integer
            Dim TmpComparison As System.Globalization.CultureInfo
#Region "文字列を大小比較"
            ' The loop length comes from x alone, so y.Item must be at least as long as x.Item.
            For ItemNo = 0 To CInt(x.Item.length - 1)
                ' Nothing counts as the smaller value. Under ASC a Nothing item sorts first, and
                ' under DESC it sorts last. Two Nothing items are treated as equal and the next
                ' position decides.
                If x.Item(ItemNo) Is Nothing AndAlso y.Item(ItemNo) Is Nothing Then Continue For
                If x.Item(ItemNo) Is Nothing Then Return Int_X_Small(ItemNo)
                If y.Item(ItemNo) Is Nothing Then Return Int_Y_Small(ItemNo)

                ' Only x's item type chooses the branch; when x holds a String, y's item is
                ' converted with CStr before comparing.
                If TypeOf (x.Item(ItemNo)) Is String Then
                    TmpComparison = System.Globalization.CultureInfo.CurrentCulture
                    TmpCompare = 0
                    Try
                        ' Culture-sensitive values of ComparisonType compare by the thread's
                        ' current culture, so the thread is switched to the invariant culture to
                        ' make string order the same on every machine; Ordinal comparisons are
                        ' unaffected.
                        System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                        TmpCompare = String.Compare(CStr(x.Item(ItemNo)), CStr(y.Item(ItemNo)), Int_ComparisonType)
                    Catch ex As Exception
                    Finally
                        ' Finally puts the caller's culture back even when the comparison throws.
                        ' In that case the empty Catch leaves TmpCompare at 0, and this position
                        ' counts as equal.
                        System.Threading.Thread.CurrentThread.CurrentCulture = TmpComparison
                    End Try
                    ' The string result takes the sign pair of the item's sort type, so DESC
                    ' reverses the order given by ComparisonType.
                    If TmpCompare <> 0 Then
                        Return If(TmpCompare < 0, Int_X_Small(ItemNo), Int_Y_Small(ItemNo))
                    End If
                Else
                    'CLS_YYYYMMDDHHMMSS,CLS_DATE,CLS_CURRENCY,CLS_NUMERIC,CLS_LONG,CLS_DOUBLE,
                    If x.Item(ItemNo) > y.Item(ItemNo) Then
                        Return Int_Y_Small(ItemNo)
                    ElseIf x.Item(ItemNo) < y.Item(ItemNo) Then
                        Return Int_X_Small(ItemNo)
                    End If
                End If

            Next
#End Region

            ' The ID is reached only when every item position compared equal, and 0 is returned
            ' only when the IDs also match.
            If x.ID > y.ID Then
                Return Int_Y_ID_Small
            ElseIf x.ID < y.ID Then
                Return Int_X_ID_Small
            End If
            Return 0
        End Function


        ''' <summary>
        ''' The pair starts as the ASC signs, so IDs ascend until IDSortType is set to DESC.
        ''' </summary>
        Private Int_X_ID_Small As Integer = -1  ' ID
        Private Int_Y_ID_Small As Integer = 1   ' ID
        Private Int_X_Small() As Integer        '項目
        Private Int_Y_Small() As Integer        '項目
        ''' <summary>
        ''' Ordinal is the default, so strings compare by character code unless ComparisonType is
        ''' changed.
        ''' </summary>
        Private Int_ComparisonType As StringComparison = StringComparison.Ordinal
        Public Property ComparisonType As StringComparison
            Get
                Return Int_ComparisonType
            End Get

            Set(value As StringComparison)
                Int_ComparisonType = value
            End Set
        End Property
        Private IntPrv_SortType() As NSD_SEARCH_SORT_TYPE
        Private Int_IDSortType As NSD_SEARCH_SORT_TYPE = NSD_SEARCH_SORT_TYPE.ASC
        Public Property IDSortType As NSD_SEARCH_SORT_TYPE
            Get
                Return Int_IDSortType
            End Get
            Set(value As NSD_SEARCH_SORT_TYPE)
                Int_IDSortType = value
                ' Setting the property recomputes the sign pair at once; a value other than ASC or
                ' DESC keeps the previous pair.
                Select Case Int_IDSortType
                    Case NSD_SEARCH_SORT_TYPE.ASC
                        Int_X_ID_Small = -1
                        Int_Y_ID_Small = 1
                    Case NSD_SEARCH_SORT_TYPE.DESC
                        Int_X_ID_Small = 1
                        Int_Y_ID_Small = -1
                End Select
            End Set
        End Property


        ''' <summary>
        ''' Copies the sort types and builds one sign pair per position: ASC gives -1/1 and DESC
        ''' gives 1/-1, which Compare returns directly.
        ''' </summary>
        Public Function SetSortType(ByVal IntVal_SortType() As NSD_SEARCH_SORT_TYPE) As Boolean
            Dim BlnTmp_Bow As Boolean = False
            Try

                ' A Nothing argument leaves the earlier arrays in place and still returns True.
                If Not IntVal_SortType Is Nothing Then
                    ' ReDim without Preserve replaces all three arrays, so the previous settings
                    ' are discarded rather than merged.
                    ReDim IntPrv_SortType(IntVal_SortType.Length - 1)
                    ReDim Int_X_Small(IntVal_SortType.Length - 1)
                    ReDim Int_Y_Small(IntVal_SortType.Length - 1)
                    For ItemNo As Integer = 0 To IntPrv_SortType.Length - 1
                        IntPrv_SortType(ItemNo) = IntVal_SortType(ItemNo)
                        Select Case IntPrv_SortType(ItemNo)
                            Case NSD_SEARCH_SORT_TYPE.ASC
                                Int_X_Small(ItemNo) = -1
                                Int_Y_Small(ItemNo) = 1
                            Case NSD_SEARCH_SORT_TYPE.DESC
                                Int_X_Small(ItemNo) = 1
                                Int_Y_Small(ItemNo) = -1
                        End Select
                    Next
                End If
                BlnTmp_Bow = True
            Catch ex As Exception

            End Try
            Return BlnTmp_Bow
        End Function

        ''' <summary>
        ''' The caller gets the stored array itself, and editing its elements does not update
        ''' Int_X_Small or Int_Y_Small; call SetSortType to change the order.
        ''' </summary>
        Public Function GetSortType(ByRef IntRef_SortType() As NSD_SEARCH_SORT_TYPE) As Boolean
            Dim BlnTmp_Bow As Boolean = False
            Try
                IntRef_SortType = IntPrv_SortType
                BlnTmp_Bow = True
            Catch ex As Exception

            End Try
            Return BlnTmp_Bow
        End Function
#End Region

#Region "検索項目範囲サーチ用にfrom到達後、Toにてブレイクする"
        Public Enum NSD_SEARCH_SORT_TYPE
            ASC = 0
            DESC = 1
        End Enum
#End Region

        ''' <summary>
        ''' Item holds the sort-key values, read position by position by Compare.
        ''' </summary>
        Public Item As Object()
        Public ItemType() As Type
        Public SearchType() As Type
        Public SearchDataStyle() As NSD_SEARCH_DATA_STYLE
        ''' <summary>
        ''' ID is the final tie-breaker, ordered by IDSortType.
        ''' </summary>
        Public ID As Int64

    End Class


    ''' <summary>
    ''' This Friend enum is visible only inside the assembly. Its public counterpart below repeats
    ''' just the first two members, and that is the type AddSearchKeyInfo accepts.
    ''' </summary>
    Friend Enum NSD_DATACLASS_STYLE
        Cls_UnKnown
        Cls_ManagementInfo
        Cls_SearchManagementInfo
        Cls_SearchRecodeInfo
    End Enum
    Public Enum NSD_DATACLASS_STYLE_TYPE
        Cls_UnKnown
        Cls_ManagementInfo
    End Enum
    Public Partial Class NSD_MEMORY_SEARCH_INFO

        ''' <summary>
        ''' Both the name and the key names must be non-empty, otherwise nothing is added and False
        ''' is returned. A name that is already registered is not checked, so repeating a call adds
        ''' a second entry.
        ''' </summary>
        Public Function AddSearchKeyInfo(StrVal_Name As String, StrVal_SearchKeyNames As String,
                                    StrVal_SearchManagementFileNames As String, StrVal_SearchFileName As String,
                                    StrVal_SearchFileNameM As String, StrVal_SearchFileNameS As String,
                                    IntVal_SearchClassStyle As NSD_DATACLASS_STYLE_TYPE,
                                    Optional ClsVal_Option As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = Nothing) As Boolean
            Dim BlnTmp_Bow As Boolean = False
            Try
                If String.IsNullOrEmpty(StrVal_Name) = False Then
                    If String.IsNullOrEmpty(StrVal_SearchKeyNames) = False Then
                        Dim IntTmp_Count As Integer = 0
                        If ClsPrv_SearchNameInfo Is Nothing = False Then
                            IntTmp_Count = ClsPrv_SearchNameInfo.Length
                        End If
                        ' The array grows by one slot per call, and the new entry goes at the old
                        ' length, which is 0 when the array was Nothing.
                        ReDim Preserve ClsPrv_SearchNameInfo(IntTmp_Count)
                        ClsPrv_SearchNameInfo(IntTmp_Count) = New NSD_SEARCH_DATA_NAME_INFO
                        With ClsPrv_SearchNameInfo(IntTmp_Count)
                            .Name = StrVal_Name
                            .SearchManagementFileName = StrVal_SearchManagementFileNames
                            .SearchKeyNames = StrVal_SearchKeyNames
                            .SearchFileName = StrVal_SearchFileName
                            .SearchFileNameM = StrVal_SearchFileNameM
                            .SearchFileNameS = StrVal_SearchFileNameS

                            ' Companion names are derived only when a main file name exists;
                            ' otherwise SearchFileNameM and SearchFileNameS stay as given, even if
                            ' empty.
                            If String.IsNullOrEmpty(.SearchFileName) = False Then
                                Dim FileTypeCount As Integer
                                Dim StrTmp_1 As String
                                Dim StrTmp_2 As String
                                Dim StrTmp_3 As String
                                Dim IntTmp_IchiPeriod As Integer

                                StrTmp_3 = Nothing
                                StrTmp_2 = Nothing
                                StrTmp_1 = Nothing
                                For FileTypeCount = 0 To 1
                                    Select Case FileTypeCount
                                        Case 0
                                            StrTmp_1 = .SearchFileNameM
                                        Case 1
                                            StrTmp_1 = .SearchFileNameS
                                    End Select
                                    ' An explicitly supplied name is kept, and only an empty one
                                    ' is replaced by a name derived from SearchFileName.
                                    If String.IsNullOrEmpty(StrTmp_1) = True Then
                                        StrTmp_1 = .SearchFileName
                                        ' The name is split at the last period, so "a.b.dat" gives
                                        ' base "a.b" and extension "dat". A period at index 0 or
                                        ' no period keeps the whole name as the base, and the
                                        ' extension stays Nothing.
                                        IntTmp_IchiPeriod = StrTmp_1.LastIndexOf(".")
                                        If IntTmp_IchiPeriod > 0 Then
                                            StrTmp_2 = StrTmp_1.Substring(0, IntTmp_IchiPeriod)
                                            If StrTmp_1.Length > IntTmp_IchiPeriod Then
                                                StrTmp_3 = StrTmp_1.Substring(IntTmp_IchiPeriod + 1)
                                            End If
                                        Else
                                            StrTmp_2 = StrTmp_1
                                        End If
                                        Select Case FileTypeCount
                                            Case 0
                                                ' Example: "keys.dat" gives "keys_M.dat" here and
                                                ' "keys_S.dat" below. A name without a period, such
                                                ' as "keys", gives "keys_M." with a trailing period.
                                                .SearchFileNameM = StrTmp_2 & "_M." & StrTmp_3
                                            Case 1
                                                .SearchFileNameS = StrTmp_2 & "_S." & StrTmp_3
                                        End Select
                                    End If
                                Next
                            End If
                            .SearchClassStyle = IntVal_SearchClassStyle
                            ' When no option object is passed, a freshly constructed one supplies
                            ' the default comparison type, item sort types and ID sort type.
                            Dim OptionTmp_Class As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = ClsVal_Option
                            If OptionTmp_Class Is Nothing = True Then
                                OptionTmp_Class = New NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION
                            End If
                            .ComparisonType = OptionTmp_Class.Int_ComparisonType
                            .SortType = OptionTmp_Class.Int_ItemSortType
                            .IDSortType = OptionTmp_Class.Int_IDSortType
                        End With
                        ' True is set only after the entry is fully filled. An exception earlier
                        ' in the block is swallowed and yields False, while the slot already added
                        ' by ReDim stays in the array.
                        BlnTmp_Bow = True
                    End If
                End If
            Catch ex As Exception

            End Try
            Return BlnTmp_Bow
        End Function

        ''' <summary>
        ''' This overload takes every value from one settings object, which must not be Nothing. It
        ''' also sets SearchKeyDataStyle and SearchKeyOneDataBlockSize, but not SearchClassStyle,
        ''' which only the other overload sets.
        ''' </summary>
        Public Function AddSearchKeyInfo(ClsVal_SettingIngo As NSD_SEARCH_KEY_SETTING_INFO) As Boolean
            Dim BlnTmp_Bow As Boolean = False
            Try
                If String.IsNullOrEmpty(ClsVal_SettingIngo.SearchName) = False Then
                    If String.IsNullOrEmpty(ClsVal_SettingIngo.SearchKeyNames) = False Then
                        Dim IntTmp_Count As Integer = 0
                        If ClsPrv_SearchNameInfo Is Nothing = False Then
                            IntTmp_Count = ClsPrv_SearchNameInfo.Length
                        End If
                        ' The array grows the same way as in the other overload, one slot per
                        ' successful name check.
                        ReDim Preserve ClsPrv_SearchNameInfo(IntTmp_Count)
                        ClsPrv_SearchNameInfo(IntTmp_Count) = New NSD_SEARCH_DATA_NAME_INFO
                        With ClsPrv_SearchNameInfo(IntTmp_Count)
                            .Name = ClsVal_SettingIngo.SearchName
                            .SearchManagementFileName = ClsVal_SettingIngo.SearchKeyManagementFileName
                            .SearchKeyNames = ClsVal_SettingIngo.SearchKeyNames
                            .SearchKeyDataStyle = ClsVal_SettingIngo.SearchKeyDataStyle
                            .SearchFileName = ClsVal_SettingIngo.SearchKeyFileName
                            .SearchFileNameM = ClsVal_SettingIngo.SearchKeyMirrorFileName
                            .SearchFileNameS = ClsVal_SettingIngo.SearchKeyManagementRecodeFileName

                            If String.IsNullOrEmpty(.SearchFileName) = False Then
                                Dim FileTypeCount As Integer
                                Dim StrTmp_1 As String
                                Dim StrTmp_2 As String
                                Dim StrTmp_3 As String
                                Dim IntTmp_IchiPeriod As Integer

                                StrTmp_3 = Nothing
                                StrTmp_2 = Nothing
                                StrTmp_1 = Nothing
                                ' Five companion names are derived here, three more than in the
                                ' other overload, using the same split at the last period.
                                For FileTypeCount = 0 To 4
                                    Select Case FileTypeCount
                                        Case 0
                                            StrTmp_1 = .SearchFileNameM
                                        Case 1
                                            StrTmp_1 = .SearchFileNameS
                                        Case 2
                                            ' The Sub, SubDelete and Link names are not copied
                                            ' from the settings. They are read from the new entry
                                            ' and derived only when it holds them empty.
                                            StrTmp_1 = .SearchSubFileName
                                        Case 3
                                            StrTmp_1 = .SearchSubDeleteFileName
                                        Case 4
                                            StrTmp_1 = .SearchLinkFileName
                                    End Select
                                    If String.IsNullOrEmpty(StrTmp_1) = True Then
                                        StrTmp_1 = .SearchFileName
                                        IntTmp_IchiPeriod = StrTmp_1.LastIndexOf(".")
                                        If IntTmp_IchiPeriod > 0 Then
                                            StrTmp_2 = StrTmp_1.Substring(0, IntTmp_IchiPeriod)
                                            If StrTmp_1.Length > IntTmp_IchiPeriod Then
                                                StrTmp_3 = StrTmp_1.Substring(IntTmp_IchiPeriod + 1)
                                            End If
                                        Else
                                            StrTmp_2 = StrTmp_1
                                        End If
                                        Select Case FileTypeCount
                                            Case 0
                                                .SearchFileNameM = StrTmp_2 & "_M." & StrTmp_3
                                            Case 1
                                                .SearchFileNameS = StrTmp_2 & "_S." & StrTmp_3
                                            Case 2
                                                ' Example: "keys.dat" yields "keys_Sub.dat",
                                                ' "keys_SubDelete.dat" and "keys_Link.dat".
                                                .SearchSubFileName = StrTmp_2 & "_Sub." & StrTmp_3
                                            Case 3
                                                .SearchSubDeleteFileName = StrTmp_2 & "_SubDelete." & StrTmp_3
                                            Case 4
                                                .SearchLinkFileName = StrTmp_2 & "_Link." & StrTmp_3
                                        End Select
                                    End If
                                Next
                            End If
                            ' The block size is copied as given, whether or not a main file name
                            ' was present.
                            .SearchKeyOneDataBlockSize = ClsVal_SettingIngo.SearchKeyOneDataBlockSize
                            Dim OptionTmp_Class As NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION = ClsVal_SettingIngo.SearchOption
                            If OptionTmp_Class Is Nothing = True Then
                                OptionTmp_Class = New NSD_ADD_SEARCH_KEY_ARGUMENT_OPTION
                            End If
                            .ComparisonType = OptionTmp_Class.Int_ComparisonType
                            .SortType = OptionTmp_Class.Int_ItemSortType
                            .IDSortType = OptionTmp_Class.Int_IDSortType
                        End With
                        BlnTmp_Bow = True
                    End If
                End If
            Catch ex As Exception

            End Try
            Return BlnTmp_Bow
        End Function

    End Class
End Class
