' Turns records from a data file into rows of a two-dimensional object array for page output, such
' as to Excel, driven by a list of output item definitions. A caller sets FileInfo and
' DataStyleNo, calls GetOutPatternInfo to load the item definitions for a pattern, then calls
' SetOutOneData once per record with the row index to fill. SetOutOneData reads the record, then
' resolves each item in turn. An item can be concatenated fields, an inside-number lookup, a
' linked-table lookup, a fixed dummy value or a counter. GetDataValue reads each named field by
' reflection and formats it. The table-number-to-file-number cache is filled lazily and kept for
' the life of the instance.
Imports NSDClass
Imports NSDDataFile
Imports NSDSystemTable
Imports NSDCalendar

''' <summary>
''' FileInfo and DataStyleNo are read by every later call, so both must be set before
''' GetOutPatternInfo or SetOutOneData is used.
''' </summary>
Public Class NSDOutPg
    Implements IDisposable

#Region "クラス内変数定義"
    ''' <summary>現在出力ファイル情報</summary>
    Private ClsPrv_FileInfo As NSD_DataFileInfo = Nothing
    ''' <summary>テーブルNoからファイルNoへの変換テーブル</summary>
    Private IntCls_TableNoToFileNo() As Integer
    ''' <summary>データスタイルNo</summary>
    Private IntCls_DataStyleNo As Integer = 0
#End Region

#Region "リソース解放"
    ''' <summary>
    ''' Only drops the reference to the file information; the lookup cache stays allocated.
    ''' </summary>
    Public Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        Try
            'ファイル情報解放
            ClsPrv_FileInfo = Nothing
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "コンストラクタ・デストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        Const FUNCTION_NAME As String = "Sub New"
        Try
            'テーブルNoからファイルNoへの変換テーブルの　生成
            ReDim IntCls_TableNoToFileNo(13)
            ' ReDim(13) gives indices 0 to 13, and -1 marks a table whose file number has not been
            ' looked up yet.
            For i As Integer = 0 To IntCls_TableNoToFileNo.Length - 1
                IntCls_TableNoToFileNo(i) = -1
            Next

        Catch ex As Exception
        Finally
        End Try
    End Sub
#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 出力したいデータテーブルの設定
    ''' </summary>
    ''' <value>出力したいデータテーブル</value>
    ''' <returns>現在の出力中のデータテーブル</returns>
    Public Property FileInfo() As NSD_DataFileInfo
        Get
            Return ClsPrv_FileInfo
        End Get
        Set(value As NSD_DataFileInfo)
            ClsPrv_FileInfo = value
        End Set
    End Property

    ''' <summary>
    ''' データスタイルNo設定用プロパティ
    ''' </summary>
    ''' <value>データスタイルNo</value>
    ''' <returns>現在のデータスタイルNo</returns>
    Public Property DataStyleNo() As Integer
        Get
            Return IntCls_DataStyleNo
        End Get
        Set(value As Integer)
            IntCls_DataStyleNo = value
        End Set
    End Property

#End Region

#Region "出力項目の取得"
    ''' <summary>
    ''' 出力パターン情報の取得
    ''' </summary>
    ''' <param name="ClsVal_OutPatternListItem">出力パターンリスト項目情報</param>
    ''' <param name="ClsRef_Item">出力パターン情報</param>
    ''' <returns>取得OK/NG</returns>
    Public Function GetOutPatternInfo(ByVal ClsVal_OutPatternListItem As NSD_OutPatternInfo.NSD_OutPattern_ListItem, ByRef ClsRef_Item() As NSDOut_ItemName) As Boolean
        ' Fails and returns False if FileInfo was never set, because the file-name step then
        ' throws into the empty Catch.
        Const FUNCTION_NAME As String = "GetOutPatternInfo"

        Dim BlnRtn As Boolean = False

        Dim StrPattenFileName As String   'パターンファイル名
        Dim ClsTmp_OutInfo() As NSDSystemTable.NSDOut_ItemName = Nothing

        Dim i As Integer

        Try
            ' An ItemCount of 0 makes ReDim(-1), which gives an empty array and so an empty item
            ' list.
            With ClsVal_OutPatternListItem
                '出力項目情報数の設定
                ReDim ClsTmp_OutInfo(.ItemCount - 1)
                '項目情報の生成
                For i = 0 To ClsTmp_OutInfo.Length - 1
                    ClsTmp_OutInfo(i) = New NSDSystemTable.NSDOut_ItemName()
                Next

                'パターン保存ファイル名の作成
                StrPattenFileName = ClsPub_Table.GetPattenFileName(ClsPrv_FileInfo.FileNo, _
                                                                   IntCls_DataStyleNo, _
                                                                   .PattenFileName, _
                                                                   True)

                ' The pattern file name depends on the current file number and data style number,
                ' so the same pattern name can map to different files.
                If Not ClsPub_Table.Read_OutInfo(StrPattenFileName, ClsTmp_OutInfo) Then
                    Exit Try
                End If

                '読み込み項目情報のコピー
                ClsRef_Item = ClsTmp_OutInfo

                ' The caller's array is replaced only on a successful read; on failure it keeps
                ' its previous contents.
                BlnRtn = True
            End With
        Catch ex As Exception
        End Try

        Return BlnRtn
    End Function
#End Region

#Region "データの出力"
    ''' <summary>
    ''' データの出力
    ''' </summary>
    ''' <param name="IntVal_PgOutStyle">ページ出力スタイル</param>
    ''' <param name="IntVal64_RecodeNo">レコードNo</param>
    ''' <param name="IntVal_AllDataCount">全体データ数</param>
    ''' <param name="ClsRef_Item">データ項目情報</param>
    ''' <param name="IntVal_SetLineIndex">設定行</param>
    ''' <param name="ObjRef_Data">データセット用多次元配列</param>
    ''' <returns>出力OK/NG</returns>
    Public Function SetOutOneData(ByVal IntVal_PgOutStyle As ClsSystemMain.NSD_PG_OutStyle, _
                                  ByVal IntVal64_RecodeNo As Int64, _
                                  ByVal IntVal_AllDataCount As Integer, _
                                  ByVal ClsRef_Item() As NSDSystemTable.NSDOut_ItemName,
                                  ByVal IntVal_SetLineIndex As Integer, _
                                  ByRef ObjRef_Data(,) As Object) As Boolean

        Const FUNCTION_NAME As String = "SetOutOneData"

        Dim BlnRtn As Boolean = False   ' 関数戻り値 

        Try
            'データの読み込み
            Dim ObjVal_Read_Data As Object = Nothing
            Dim Data_Count As Integer = 0

            Dim BlnReadFile As Boolean = False

            ' Only a slip table with the one-any-style layout, or a master table, is read; any
            ' other style leaves BlnReadFile False, and the function returns False without
            ' touching the output array.
            Select Case ClsPrv_FileInfo.DataTableStyle

                'データ伝票形式の場合
                Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                    Select Case ClsPrv_FileInfo.DataTableDenpyouStyle

                        'データ伝票スタイルが『ひとつの任意スタイル』の場合 
                        Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
                            ' The slip-kind field name and the data style number select which
                            ' record layout the record is read into.
                            BlnReadFile = ClsPub_DataFile.Read_AnyStyleDataFile(ObjVal_Read_Data, Data_Count, ClsPrv_FileInfo.FileNo, IntVal64_RecodeNo, Mdl_Common.StrPub_Field_Name_DenpyouKind, IntCls_DataStyleNo)

                    End Select

                    'マスタテーブルの場合
                Case NSD_DATA_TABLE_STYLE.STYLE_MASTER
                    BlnReadFile = ClsPub_DataFile.Read_DataFile(ObjVal_Read_Data, Data_Count, ClsPrv_FileInfo.FileNo, IntVal64_RecodeNo)

            End Select

            If BlnReadFile Then

                Dim BlnChangeExcel As Boolean = False

                ' Any output style other than Excel keeps BlnChangeExcel False, so per-item
                ' formats are applied instead of the fixed Excel date format.
                Select Case IntVal_PgOutStyle
                    'エクセル出力の場合
                    Case ClsSystemMain.NSD_PG_OutStyle.Out_Excel
                        BlnChangeExcel = True
                End Select

                Dim i As Integer
                Dim j As Integer
                Dim k As Integer

                Dim ObjTmp_OutData As Object
                Dim Split_Data() As String

                ' Column i of the output row matches item i, so item order decides column order.
                For i = 0 To ClsRef_Item.Length - 1

                    '出力データの取得
                    ObjTmp_OutData = Nothing

                    Select Case ClsRef_Item(i).RunNo
                        Case NSDSystemTable.NSD_OutItemRunStyle.Run_Normal
                            ' An inside name such as "Code+Name" names two fields whose values are
                            ' joined with no separator.
                            Split_Data = ClsRef_Item(i).InsideName.Split("+"c)  ' 複数項目の連結対応

                            For j = 0 To Split_Data.Length - 1
                                ' VB's & treats Nothing as an empty string, so the result is
                                ' always a String. For fields holding "A1" and "Widget" it is
                                ' "A1Widget", and even a single numeric field ends up as text.
                                ObjTmp_OutData = ObjTmp_OutData & GetDataValue(ObjVal_Read_Data, Split_Data(j), ClsRef_Item(i), BlnChangeExcel)
                            Next


                            If Not ClsRef_Item(i).ValueInfo Is Nothing Then
                                Select Case ClsRef_Item(i).ValueInfo.ValueStyle
                                    '内部No変換の場合
                                    Case NSDSystemTable.NSD_OutItemValueStyle.Value_ChangeInsideNoToDispValue
                                        '項目用入力情報数分ループ
                                        For j = 0 To ClsRef_Item(i).ValueInfo.ValueCount - 1
                                            ' The first matching inside value wins. If none
                                            ' matches, the joined raw value is kept.
                                            If ClsRef_Item(i).ValueInfo.ValueEntry(j).InsideValue = ObjTmp_OutData Then
                                                '一致値を検索した場合
                                                ObjTmp_OutData = ClsRef_Item(i).ValueInfo.ValueEntry(j).DispValue
                                                ' 一致データ有り
                                                Exit For
                                            End If
                                        Next

                                        'リンク情報を取得する場合
                                    Case NSDSystemTable.NSD_OutItemValueStyle.Value_GetLinkData
                                        Dim ObjVal_LinkData As Object = Nothing
                                        Dim Int64_NoValue As Int64 = 0

                                        ' A non-numeric value leaves the number at 0, which then
                                        ' falls to the Nothing branch below.
                                        If IsNumeric(ObjTmp_OutData) Then
                                            Int64_NoValue = Convert.ToInt64(ObjTmp_OutData)
                                        End If

                                        If Int64_NoValue > 0 Then
                                            ' Only the first value entry's link table and field
                                            ' are used. A table number outside 0 to 13 throws here
                                            ' and makes the whole call return False.
                                            Dim FileNo As Integer = IntCls_TableNoToFileNo(ClsRef_Item(i).ValueInfo.ValueEntry(0).LinkTableNo)

                                            'リンクファイルNoが取得されていない場合、テーブルNoからリンクファイル
                                            'Noを取得する
                                            If FileNo = -1 Then

                                                Dim TmpFileInfo As NSD_DataFileInfo
                                                TmpFileInfo = ClsPub_DataFile.GetFileInfo(ClsRef_Item(i).ValueInfo.ValueEntry(0).LinkTableNo)
                                                FileNo = TmpFileInfo.FileNo
                                                ' Caching means GetFileInfo runs at most once per
                                                ' linked table for this instance.
                                                IntCls_TableNoToFileNo(ClsRef_Item(i).ValueInfo.ValueEntry(0).LinkTableNo) = FileNo
                                            End If

                                            ' The joined value is used as the record number in the
                                            ' linked file. If that read fails, the joined number
                                            ' itself stays as the output.
                                            If ClsPub_DataFile.Read_DataFile(ObjVal_LinkData, Data_Count, FileNo, Int64_NoValue) Then

                                                '該当データのリンクテーブル項目名からデータの取得
                                                Split_Data = ClsRef_Item(i).ValueInfo.ValueEntry(0).LinkFieldName.Split("+"c)
                                                ObjTmp_OutData = Nothing
                                                For k = 0 To Split_Data.Length - 1
                                                    ' The linked fields are formatted with this item's
                                                    ' format and the same Excel flag as the main record.
                                                    ObjTmp_OutData = ObjTmp_OutData & GetDataValue(ObjVal_LinkData, Split_Data(k), ClsRef_Item(i), BlnChangeExcel)
                                                Next

                                            End If
                                        Else
                                            ' Zero, negative or non-numeric link numbers output
                                            ' Nothing instead of the raw value.
                                            ObjTmp_OutData = Nothing
                                        End If

                                End Select
                            End If

                            'Dummy項目の場合
                        Case NSDSystemTable.NSD_OutItemRunStyle.Run_DummyItem
                            ' Dummy items ignore the record and always output the first entry's
                            ' display value.
                            ObjTmp_OutData = ClsRef_Item(i).ValueInfo.ValueEntry(0).DispValue
                            'カウンタの場合
                        Case NSDSystemTable.NSD_OutItemRunStyle.Run_CountNo
                            ' The counter advances by the overall data count: with start 1, step 1
                            ' and IntVal_AllDataCount 4 the cell gets 5.
                            ObjTmp_OutData = ClsRef_Item(i).ValueInfo.ValueEntry(0).StartCountNo + (IntVal_AllDataCount * ClsRef_Item(i).ValueInfo.ValueEntry(0).NoAddCounter)
                    End Select

                    'データの格納
                    ObjRef_Data(IntVal_SetLineIndex, i) = Nothing
                    ' The caller must size ObjRef_Data to at least IntVal_SetLineIndex+1 rows and
                    ' one column per item. An out-of-range index throws and makes the call return
                    ' False.
                    ObjRef_Data(IntVal_SetLineIndex, i) = ObjTmp_OutData

                Next

                ' True only after every item has been written; an exception partway leaves earlier
                ' columns of the row already filled.
                BlnRtn = True
            End If

        Catch ex As Exception
        Finally
        End Try

        Return BlnRtn
    End Function
#End Region

#Region "データ取得"
    ''' <summary>
    ''' データの取得
    ''' </summary>
    ''' <param name="ObjVal_Data">読み込みデータ</param>
    ''' <param name="StrVal_FieldName">項目フィールド名</param>
    ''' <param name="ClsVal_Item">出力項目情報</param>
    ''' <param name="BlnVal_ChangeExcel">エクセル出力用変換の有無</param>
    ''' <returns>出力値</returns>
    Private Function GetDataValue(ByVal ObjVal_Data As Object, _
                                  ByVal StrVal_FieldName As String, _
                                  ByVal ClsVal_Item As NSDSystemTable.NSDOut_ItemName,
                                  ByVal BlnVal_ChangeExcel As Boolean) As Object

        Const FUNCTION_NAME As String = "GetDataValue"

        Dim ObjRtn As Object = Nothing

        Try
            '指定項目フィールドの取得
            Dim FieldInfo As System.Reflection.FieldInfo
            ' GetField finds only public instance fields by default, so the name must match such a
            ' field of the record's type.
            FieldInfo = ObjVal_Data.GetType.GetField(StrVal_FieldName)

            '指定項目フィールド値の取得
            Dim ObjVal_FieldValue As Object
            ' When the field name is not found, this call throws and the Catch returns Nothing, so
            ' the Nothing check below is never reached with a missing field.
            ObjVal_FieldValue = FieldInfo.GetValue(ObjVal_Data)

            'フィールド取得結果
            If Not FieldInfo Is Nothing Then

                '日付フィールドかの判定
                If ClsPub_DataFile.IsDateField(FieldInfo) Then

                    '日付フィールドの場合

                    '日付フィールドが設定あり、かつ日付項目が初期状態でない場合
                    If Not ObjVal_FieldValue Is Nothing _
                    AndAlso Not (System.DateTime.MinValue = ObjVal_FieldValue) Then

                        ' Reached only for a date that is set and is not DateTime.MinValue. An
                        ' unset date yields Nothing, which shows as an empty cell.
                        Dim ClsTmp_NSDDate As NSDDate = Nothing

                        Try
                            ClsTmp_NSDDate = New NSDDate()

                            If BlnVal_ChangeExcel Then
                                ' Excel output always uses this fixed full date-time pattern and
                                ' ignores the item's own format.
                                ObjRtn = ClsTmp_NSDDate.DateFormat(ObjVal_FieldValue, "yyyy/MM/dd HH:mm:ss")
                            Else
                                '書式指定がない場合
                                If String.IsNullOrEmpty(ClsVal_Item.Format) Then
                                    ' With no format the date value is returned as is. The
                                    ' caller's & concatenation then turns it into text.
                                    ObjRtn = ObjVal_FieldValue
                                    '書式指定がある場合
                                Else
                                    ObjRtn = ClsTmp_NSDDate.DateFormat(ObjVal_FieldValue, ClsVal_Item.Format)
                                End If
                            End If
                        Catch ex As Exception
                        Finally
                            ClsTmp_NSDDate = Nothing
                        End Try

                    End If

                Else

                    '日付フィールドでない場合

                    If BlnVal_ChangeExcel Then
                        ' Excel output takes non-date values unformatted.
                        ObjRtn = ObjVal_FieldValue
                        'エクセル出力でない場合
                    Else
                        If String.IsNullOrEmpty(ClsVal_Item.Format) Then
                            ObjRtn = ObjVal_FieldValue
                        Else
                            ' Uses the VB Format function, so the item format follows its numeric
                            ' and date format strings.
                            ObjRtn = Format(ObjVal_FieldValue, ClsVal_Item.Format)
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
        End Try

        ' Nothing here means a missing field, an unset date or a formatting error; callers cannot
        ' tell these cases apart.
        Return ObjRtn
    End Function
#End Region


End Class
