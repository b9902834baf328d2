''' <summary>
''' 006 TblOut の出力ダイアログを呼ぶ側の処理だけを行う例。
''' TblOutExample.exe データフォルダ OutData|PatternItem|SelectOutItem|SelectAddress
''' データフォルダを SFrm_PrnMain と同じく Cls_Main_Init(PG_DataOut) で開き、事業所台帳と
''' Cls_Main_Init が書いた最初の出力パターンでダイアログを開く。選ばれた結果は標準出力に書く。
''' </summary>
Module Mdl_Main

    ''' <summary>
    ''' Expects at least two arguments: StrArgs(0) is the data folder and StrArgs(1) picks which
    ''' dialog to open.
    ''' </summary>
    Sub Main(ByVal StrArgs() As String)
        Application.EnableVisualStyles()

        'データフォルダを開く(出力パターンも作成される)
        ClsPub_PgInfo.Str_SystemDataFolder = StrArgs(0)
        ClsPub_PgInfo.Str_SystemClientDataFolder = GetSystemClientDataFolder()
        ClsPub_Table = New NSDSystemTable
        Using ClsInit As New Cls_Main_Init
            ' If initialisation fails, Main returns before any dialog opens. Later lines read
            ' ClsPub_Table and ClsPub_DataFile, so this step must run first.
            If ClsInit.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, ClsPub_PgInfo.Str_SystemClientDataFolder, Cls_Main_Init.NSD_Program_Style.PG_DataOut) = False Then Return
        End Using

        '台帳(事業所)とパターン一覧の最初のパターン
        Dim ClsFileInfo As NSDDataFile.NSD_DataFileInfo = ClsPub_DataFile(ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo))
        Dim ClsPattern As New NSDClass.NSD_OutPatternInfo
        ' Only the first pattern file (index 0) is read, and List(0) below assumes it holds at
        ' least one pattern.
        ClsPattern.Read_PatternList(ClsPub_Table.GetPattenFileName(ClsFileInfo.FileNo, 0))
        Dim ClsItems() As NSDSystemTable.NSDOut_ItemName = Nothing
        Using ClsOutPg As New NSDOutPg With {.FileInfo = ClsFileInfo}
            ' ClsItems is passed by reference and filled with the item names of that first
            ' pattern. The PatternItem and SelectOutItem cases use it.
            ClsOutPg.GetOutPatternInfo(ClsPattern.List(0), ClsItems)
        End Using
        ' One key per in-use record, in search-key-0 order.
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = SearchAll(ClsFileInfo)

        Select Case StrArgs(1)
            Case "OutData"
                ' The whole key array goes into KeysList as a single element, and MaxDataCount is
                ' the number of records.
                Using Dlg As New Dialog_OutData With {.FileInfo = ClsFileInfo, .DataStyleNo = 0, .ListItem = ClsPattern.List(0),
                                                      .KeysList = New ArrayList From {ClsKeys}, .MaxDataCount = ClsKeys.Length}
                    Dlg.ShowDialog()
                End Using
            Case "PatternItem"
                Using Dlg As New Dialog_PatternItem With {.PItem = ClsItems(0)}
                    ' DispName is read after the dialog closes, so the output shows any change
                    ' made to the item.
                    Console.WriteLine(Dlg.ShowDialog().ToString & " " & ClsItems(0).DispName)
                End Using
            Case "SelectOutItem"
                Using Dlg As New Dialog_SelectOutItem With {.StdItem = ClsItems}
                    ' Prints the chosen indexes separated by commas, for example "0,2".
                    If Dlg.ShowDialog() = DialogResult.OK AndAlso Dlg.SelectIndexs IsNot Nothing Then Console.WriteLine(String.Join(",", Dlg.SelectIndexs))
                End Using
            Case "SelectAddress"
                '台帳の住所一覧
                Dim StrAddress(ClsKeys.Length - 1) As String
                ' The addresses follow the key order, so the index printed after the dialog points
                ' back into ClsKeys.
                For i As Integer = 0 To ClsKeys.Length - 1
                    Dim ObjData As Object = Nothing
                    ClsPub_DataFile.Read_DataFile(ObjData, 0, ClsFileInfo.FileNo, ClsKeys(i).Int64_RecodeNo)
                    ' ObjData is declared as Object, so these fields are resolved at run time. The
                    ' two address parts are joined without a separator.
                    StrAddress(i) = ObjData.Str_Address_1 & ObjData.Str_Address_2
                Next
                Using Dlg As New Dialog_SelectAddress With {.AddressList = StrAddress}
                    If Dlg.ShowDialog() = DialogResult.OK Then Console.WriteLine(Dlg.SelectIndex)
                End Using
        End Select
    End Sub

    ''' <summary>使用中の全レコードの検索キーを検索キー0の順に取得する</summary>
    Private Function SearchAll(ByVal ClsFileInfo As NSDDataFile.NSD_DataFileInfo) As NSDDataFile.NSD_DATA_SearchKeyInfo()
        Dim ClsSearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = ClsFileInfo.SearchInfo(0)
        Dim IntStyle(ClsSearchInfo.FieldNames.Length - 1) As NSDDataFile.NSD_SEARCH_GET_STYLE
        Dim ObjRange(1) As Object
        ' Pass 0 builds the lower bound from "10" and pass 1 the upper bound from "11", the same
        ' for every key field.
        For i As Integer = 0 To 1
            Dim ClsFields As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
            ReDim ClsFields.Item(ClsSearchInfo.FieldNames.Length - 1)
            For j As Integer = 0 To ClsFields.Item.Length - 1
                '使用中(10)から停止中の手前まで
                ClsFields.Item(j) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO With {.FieldName = ClsSearchInfo.FieldNames(j), .SearchData = {If(i = 0, "10", "11")}}
                IntStyle(j) = NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT_EQUAL
            Next
            ObjRange(i) = ClsPub_DataFile.SetDataClassSearchKeyData(ClsFileInfo, ClsFields)
        Next
        ' The two built keys are passed as the start and end of the range.
        Dim ClsArg As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO = ClsPub_DataFile.GetArgumentInfo(ClsFileInfo, 0, 0, ObjRange(0), ClsSearchInfo, ObjRange(1), -1)
        ' Starts as an empty array rather than Nothing.
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = {}
        ClsPub_DataFile.GetInputSearchKeyData(ClsArg, IntStyle, ClsSearchInfo, 0, ClsKeys)
        Return ClsKeys
    End Function

End Module
