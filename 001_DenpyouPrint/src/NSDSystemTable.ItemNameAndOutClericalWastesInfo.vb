' Describes the columns of search lists and data exports as plain records, and builds the fixed
' column list for the business general waste manifest output. NSDSearch_ItemName holds one
' search-list column, filled either from a few named arguments or from a positional object array.
' NSDOut_Manifest_ClericalWastes_InfoInfo counts through a Select Case in its constructor and
' turns each case's object array into an NSDOut_ItemName. It numbers ColNo in order and attaches
' link-value info from NSDOut_ItemNameInfo to the four number columns that refer to other tables.
' NSDOut_ItemName is XML-serialized under the short element names N000 to N009 in a fixed Order,
' so changing an ElementName or Order changes the stored layout; NSDOut_ItemNames only wraps an
' array of them. Constructors with a Try block discard any exception, so a failure leaves the
' object partly filled instead of raising.
Partial Public Class NSDSystemTable
    Implements IDisposable

    ''' <summary>
    ''' [NSDData_ItemNames]
    ''' データ検索使用時項目名出力情報
    ''' </summary>
    ''' <remarks>データベースバージョン3で使用禁止になるテーブル</remarks>
    Public Class NSDSearch_ItemName
        '---------------------------------------------------------------------
        '日付 : 09/10/26
        '参照 : Master_Mサーチ時参照情報
        '---------------------------------------------------------------------

        'プロパティ（パブリック）
        ''' <summary>
        ''' ヘッダー部出力文字（表示名）
        ''' </summary>
        Public DispName As String = Nothing
        ''' <summary>
        ''' 出力カラム標準名
        ''' </summary>
        Public InsideName As String = Nothing
        ''' <summary>
        ''' 出力カラム幅
        ''' </summary>
        Public DispWidth As Integer = 0
        ''' <summary>
        ''' メインの表示名
        ''' </summary>
        Public MainDispName As String = Nothing
        ''' <summary>
        ''' サブの表示名
        ''' </summary>
        Public SubDispName As String = Nothing
        ''' <summary>
        ''' ヘルプリストを表示します
        ''' 既定値はTrueです
        ''' </summary>
        Public DispHelpList As Boolean = True
        ''' <summary>
        ''' 検索キー値0:テキスト型 1:数値型
        ''' NULL(Nothing,空文字)および2以上は0と等しい
        ''' </summary>
        Public SearchKeyDataStyle As String = Nothing
        ''' <summary>
        ''' ヘルプリスト表示用テーブル番号
        ''' </summary>
        Public HelpListTableNo As TableNo = TableNo.Tbl_Unknown
        ''' <summary>
        ''' テーブルに格納している値を出力するフィールド名
        ''' </summary>
        Public HelpValueField As String = Nothing

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' Nothing is set here, so every field keeps its declared default: DispHelpList is
            ' True, HelpListTableNo is Tbl_Unknown and SearchKeyDataStyle stays Nothing, which the
            ' field's own rule reads as text.
            Try

            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' コンストラクタ（ヘッダー部表示文字、カラム名）
        ''' </summary>
        ''' <param name="StrVal_DispName">ヘッダー部表示文字</param>
        ''' <param name="StrVal_InsideName">カラム名</param>
        ''' <param name="IntVal_Width">列幅</param>
        Public Sub New(ByVal StrVal_DispName As String, ByVal StrVal_InsideName As String,
                       ByVal IntVal_Width As Integer)
            ' Only the header text, column name and width are set; MainDispName, SubDispName and
            ' SearchKeyDataStyle stay Nothing, and unlike the array constructor SearchKeyDataStyle
            ' is not turned into "0" here.
            Try
                Me.DispName = StrVal_DispName
                Me.InsideName = StrVal_InsideName
                Me.DispWidth = IntVal_Width

            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' コンストラクタ（ヘッダー部表示文字、カラム名）
        ''' </summary>
        ''' <param name="StrVal_DispName">ヘッダー部表示文字</param>
        ''' <param name="StrVal_InsideName">カラム名</param>
        ''' <param name="IntVal_Width">列幅</param>
        ''' <param name="StrVal_SubDispName">サブ名表示名</param>
        Public Sub New(ByVal StrVal_DispName As String, ByVal StrVal_InsideName As String,
                       ByVal IntVal_Width As Integer, ByVal StrVal_SubDispName As String)
            ' Same as the three-argument form plus SubDispName; MainDispName still stays Nothing,
            ' so it can only be filled through the array constructor or by setting the field
            ' afterwards.
            Try
                Me.DispName = StrVal_DispName
                Me.InsideName = StrVal_InsideName
                Me.DispWidth = IntVal_Width
                Me.SubDispName = StrVal_SubDispName
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' コンストラクタ（オブジェクト配列）
        ''' </summary>
        ''' <param name="Obj_Data">オブジェクト配列</param>
        Public Sub New(ByVal Obj_Data() As Object)
            ' Elements are matched by position: 0 DispName, 1 InsideName, 2 DispWidth, 3
            ' MainDispName, 4 SubDispName, 5 DispHelpList, 6 SearchKeyDataStyle, 7
            ' HelpListTableNo, 8 HelpValueField. A shorter array leaves the later fields at their
            ' defaults, and elements past index 8 are ignored. A Nothing array throws on Length
            ' inside the Try, so the object keeps its defaults and even the "0" step below is
            ' skipped.
            Try
                ' Walking the array and switching on the index, rather than reading Obj_Data(0) to
                ' Obj_Data(8) directly, is what lets a short array pass without an
                ' IndexOutOfRangeException.
                For Cnt As Integer = 0 To Obj_Data.Length - 1
                    Select Case Cnt
                        Case 0
                            ' The assignments from Object rely on Visual Basic's implicit
                            ' conversion. An element that cannot convert, such as "abc" at index
                            ' 2, throws, and the Catch ends the whole loop, so every later field
                            ' keeps its default.
                            Me.DispName = Obj_Data(Cnt)

                        Case 1
                            Me.InsideName = Obj_Data(Cnt)

                        Case 2
                            ' Converted to Integer: a string "120" becomes 120 and a Nothing
                            ' element becomes 0.
                            Me.DispWidth = Obj_Data(Cnt)

                        Case 3
                            Me.MainDispName = Obj_Data(Cnt)

                        Case 4
                            Me.SubDispName = Obj_Data(Cnt)

                        Case 5
                            ' A Nothing element converts to False here and overrides the True
                            ' default, so the help list stays shown only if True is passed
                            ' explicitly or the array is shorter than six elements.
                            Me.DispHelpList = Obj_Data(Cnt)

                        Case 6
                            ' Stored as text: a numeric 1 becomes "1", which the field's rule
                            ' treats as a numeric key, while any other value counts as text.
                            Me.SearchKeyDataStyle = Obj_Data(Cnt)

                        Case 7
                            ' Only a numeric value is copied into the TableNo enum, so Nothing or
                            ' a non-numeric entry keeps Tbl_Unknown instead of throwing and
                            ' cutting the loop short; for example 5 becomes the TableNo value 5.
                            If Obj_Data(Cnt) IsNot Nothing AndAlso IsNumeric(Obj_Data(Cnt)) Then
                                Me.HelpListTableNo = Obj_Data(Cnt)
                            End If

                        Case 8
                            Me.HelpValueField = Obj_Data(Cnt)

                    End Select
                Next Cnt
                ' Only a missing value is replaced with "0"; an empty string stays empty, which
                ' the field's rule already reads the same as 0. This runs only when the loop
                ' finished without an exception.
                If Me.SearchKeyDataStyle Is Nothing Then
                    Me.SearchKeyDataStyle = Convert.ToInt32(0).ToString
                End If
            Catch ex As Exception
            End Try
        End Sub

    End Class


    ''' <summary>
    ''' [NSDOut_ManifestDataItemName]
    ''' マニフェストデータ出力時のカラム名
    ''' </summary>
    ''' <remarks>データベースバージョン6から追加されたテーブル</remarks>
    Public Class NSDOut_Manifest_ClericalWastes_InfoInfo
        '---------------------------------------------------------------------
        '日付 : 20/11/11
        '
        '参照 : マニフェストデータ出力項目情報
        '---------------------------------------------------------------------

        '公開プロパティ
        ''' <summary>
        ''' アイテム情報
        ''' </summary>
        Public Items() As NSDOut_ItemName

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
            ' The loop asks the Select Case for one column per pass, starting at case 0, and stops
            ' at the first number that has no case, currently 47, which leaves Items with entries
            ' 0 to 46. A new column must take the next unused case number, because a gap would end
            ' the loop there and silently drop every later case.
            Try
                Dim Obj_ItemValues() As Object
                Dim NSDOut_ItemNameInfo As NSDOut_ItemNameInfo
                Dim IntCls_Cnt As Integer = 0
                Dim IntCls_ColNo As Integer = 0
                ' This helper only supplies the link-value objects for the number columns and is
                ' released after the loop.
                NSDOut_ItemNameInfo = New NSDOut_ItemNameInfo
                While True
                    Obj_ItemValues = Nothing
                    ' Declared with an explicit Nothing inside the loop body because a Visual
                    ' Basic local declared in a loop without an initializer keeps its value from
                    ' the previous pass; without it, the link info of case 2 would also be
                    ' attached to case 3 and onward.
                    Dim NSDOut_ItemName_Value As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case IntCls_Cnt
                        ' The element order of every array below must match the array constructor
                        ' of NSDOut_ItemName. The Excel format "@" stores cells as text, so
                        ' values such as numbers and postal codes keep their leading zeros.
                        Case 0
                            '伝票№
                            Obj_ItemValues = New Object() {"自社伝票№", StrPub_Field_Name_JisyaDenpyouNo,
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                        ' Dates carry two formats: "yyyy/MM/dd" is the .NET format string, where
                        ' uppercase MM is the month, and "yyyy/mm/dd" is the Excel cell format,
                        ' where Excel reads mm placed between year and day as the month.
                        Case 1
                            '-----------------------
                            '伝票事項
                            '-----------------------
                            '作成年月日
                            Obj_ItemValues = New Object() {"伝票作成 - 年月日", "Date_GrantDay",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd",
                                                    "yyyy/mm/dd", True}
                        ' The discharging business number is the first column with link data:
                        ' GetItemNameValueInfo_LinkData is given table Tbl_PBInfo and its number
                        ' field, and the loop stores the result in this entry's ValueInfo; the zip
                        ' code, address and name columns that follow get none.
                        Case 2
                            '-----------------------
                            '排出事業者
                            '-----------------------
                            '事業者名称
                            Obj_ItemValues = New Object() {"排出事業者 - 事業者№", "Str_DischargeEntrepreneur_LinkNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                            '事業者Noリンクデータ
                            NSDOut_ItemName_Value = NSDOut_ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 3
                            '郵便番号
                            Obj_ItemValues = New Object() {"排出事業者 - 郵便番号", "Str_DischargeEntrepreneur_ZipCode",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                        Case 4
                            '住所
                            Obj_ItemValues = New Object() {"排出事業者 - 住所", "Str_DischargeEntrepreneur_Address",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                        Case 5
                            '事業者名
                            Obj_ItemValues = New Object() {"排出事業者 - 事業者名", "Str_Entrepreneur_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                        Case 6
                            '電話番号
                            Obj_ItemValues = New Object() {"排出事業者 - 電話番号", "Str_DischargeEntrepreneur_TelNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                        ' The place number links to the same Tbl_PBInfo table and number field as
                        ' the business number in case 2, not to a separate table.
                        Case 7
                            '事業所№
                            Obj_ItemValues = New Object() {"排出事業者 - 場所№", "Str_DischargeEntrepreneur_Place_LinkNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                            '事業者Noリンクデータ
                            NSDOut_ItemName_Value = NSDOut_ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)

                        Case 8
                            'ビル住所上段
                            Obj_ItemValues = New Object() {"排出事業者 - 住所(上段)", "Str_DischargeEntrepreneur_Place_Address1",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 9
                            'ビル住所下段
                            Obj_ItemValues = New Object() {"排出事業者 - 住所(下段)", "Str_DischargeEntrepreneur_Place_Address2",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 10
                            '事業所名上段
                            Obj_ItemValues = New Object() {"排出事業者 - 名称(上段)", "Str_Office_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 11
                            '事業所名下段
                            Obj_ItemValues = New Object() {"排出事業者 - 名称(下段)", "Str_Office_Name2",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' The slip creator's number is the only link column pointing at
                        ' Tbl_Tantousya; cases 2, 7 and 25 all point at Tbl_PBInfo.
                        Case 12
                            '-----------------------
                            '伝票作成者
                            '-----------------------
                            '担当者No
                            Obj_ItemValues = New Object() {"伝票作成者 - 担当者№", "Str_GrantTantousya_LinkNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                            '担当者Noリンクデータ
                            NSDOut_ItemName_Value = NSDOut_ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_Tantousya, StrPub_Field_Name_No)

                        Case 13
                            '氏名
                            Obj_ItemValues = New Object() {"伝票作成者 - 氏名", "Str_Tantousya_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 14
                            '電話番号
                            Obj_ItemValues = New Object() {"伝票作成者 - 電話番号", "Str_Create_TelNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 15
                            '-----------------------
                            '事業系一般廃棄物種類・量
                            '-----------------------
                            '生ごみ
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 生ごみ", "Str_RawGarbageWaste_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 16
                            '木くず
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 木くず", "Str_TreeWaste_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 17
                            '刈草・剪定枝
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 刈草・剪定枝", "Str_GrassWaste_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 18
                            '紙くず
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 紙くず", "Str_WastePaper_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 19
                            '大型ごみ
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 大型ごみ", "Str_LargeGarbageWaste_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' Kinds 6 and 7 take two columns each, a column labelled as the name
                        ' followed by one labelled as the value, so cases 20 to 23 alternate name
                        ' and value.
                        Case 20
                            '6
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 6(名前)", "Str_6_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}


                        Case 21
                            '6値
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 6(値)", "Str_6_Quantity_Value",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 22
                            '7
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 7(名前)", "Str_7_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 23
                            '7値
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 7(値)", "Str_7_Quantity_Value",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' The total is its own source column, Str_Total_Quantity; nothing here
                        ' adds up the amounts of cases 15 to 23.
                        Case 24
                            '合計
                            Obj_ItemValues = New Object() {"事業系一般廃棄物種類・量 - 全体量", "Str_Total_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' The collector number links to the same Tbl_PBInfo table and number field
                        ' as the discharging business and place numbers.
                        Case 25
                            '-----------------------
                            '収集・運搬業者
                            '-----------------------
                            '収集・運搬業者№
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 収集・運搬業者№", "Str_Collection_LinkNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                            '事業者Noリンクデータ
                            NSDOut_ItemName_Value = NSDOut_ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)

                        Case 26
                            '郵便番号
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 郵便番号", "Str_Collection_ZipNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 27
                            '住所
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 住所", "Str_Collection_Addres",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 28
                            '名称
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 事業者名", "Str_Collection_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 29
                            '運転者名
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 運転者名", "Str_Collection_Driver",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 30
                            '運転者TEL
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 運転者TEL", "Str_Collection_Driver_TelNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' Although the column names of cases 31 and 34 start with Int, they get
                        ' the text format "@" and no .NET format, like the string columns.
                        Case 31
                            '車種
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 車種", "Int_Collection_CarStyle",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 32
                            '車両番号
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 車両番号", "Str_Collection_CarNo",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 33
                            '車両重量
                            Obj_ItemValues = New Object() {"収集・運搬業者 - 車両重量", "Str_Car_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 34
                            '搬入先
                            Obj_ItemValues = New Object() {"搬入先", "Int_Collection_Destination",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}
                        Case 35
                            '搬入先その他
                            Obj_ItemValues = New Object() {"搬入先 - その他", "Str_Collection_DestinationName",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 36
                            '許可番号
                            Obj_ItemValues = New Object() {"許可番号", "Str_Collection_PermissionNumber",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 37
                            '受領印（許可業者）
                            Obj_ItemValues = New Object() {"受領印（許可業者）", "Str_Receipt_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' Uses the same pair of .NET and Excel date formats as the slip creation
                        ' date in case 1.
                        Case 38
                            '受領年月日
                            Obj_ItemValues = New Object() {"受領年月日", "Date_Receipt_Day",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd",
                                                    "yyyy/mm/dd", True}


                        Case 39
                            '-----------------------
                            '処理施設
                            '-----------------------
                            '処理施設
                            Obj_ItemValues = New Object() {"処理施設", "Str_Processing_Facility_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 40
                            '処理年月日
                            Obj_ItemValues = New Object() {"処理年月日", "Date_Processing_Facility_Day",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd",
                                                    "yyyy/mm/dd", True}

                        Case 41
                            '検印（排出業者）
                            Obj_ItemValues = New Object() {"検印(排出業者)", "Str_SealOfApproval_Name",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}


                        ' The cumulative count and the cumulative weight in case 43 are read as
                        ' stored columns; this constructor does no counting or summing.
                        Case 42
                            'Str_Cumulative  累計
                            Obj_ItemValues = New Object() {"累計(社)", "Str_Cumulative",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}


                        Case 43
                            'Str_Cumulative_Quantity  累計(kg)
                            Obj_ItemValues = New Object() {"累計(Kg)", "Str_Cumulative_Quantity",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        Case 44
                            'Bln_DenpyouPrint  発行フラグ
                            Obj_ItemValues = New Object() {"発行フラグ", "Bln_DenpyouPrint",
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "",
                                                    "@", True}

                        ' Cases 45 and 46 read the same source column,
                        ' StrPub_Field_Name_DataInputLastDay, and differ only in their header and
                        ' formats.
                        Case 45
                            '-----------------------
                            '更新情報
                            '-----------------------
                            '更新日
                            Obj_ItemValues = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay,
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd",
                                                    "yyyy/mm/dd", True}

                        ' The time variant uses "HH:mm:ss" for .NET, where mm after HH is minutes,
                        ' and "h:mm:ss" for Excel, where mm after h is read as minutes. It is also
                        ' the only entry whose last array element is False instead of True.
                        Case 46
                            '更新時刻
                            Obj_ItemValues = New Object() {"更新日時", StrPub_Field_Name_DataInputLastDay,
                                                    -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss",
                                                    "yyyy/m/d h:mm:ss", False}

                        ' First reached at case 47; Exit While leaves the loop before the ReDim
                        ' below, so no empty entry is added at the end.
                        Case Else
                            Exit While
                    End Select
                    ' Grows the array by one slot per pass, copying the existing entries; Items
                    ' starts as Nothing, which ReDim Preserve accepts on the first pass. If
                    ' anything after this line throws, the Catch ends the constructor and the
                    ' newest slot may be left as Nothing.
                    ReDim Preserve Me.Items(IntCls_Cnt)
                    Me.Items(IntCls_Cnt) = New NSDOut_ItemName(Obj_ItemValues)
                    ' When the array gives no display name, the header falls back to the output
                    ' name.
                    If String.IsNullOrEmpty(Me.Items(IntCls_Cnt).DispName) Then
                        Me.Items(IntCls_Cnt).DispName = Me.Items(IntCls_Cnt).OutName
                    End If
                    ' ColNo is overwritten with a running counter, whatever the array supplied.
                    ' Since the counter and IntCls_Cnt both start at 0 and rise together, ColNo
                    ' always equals the entry's index; for example, the receipt date in case 38
                    ' gets ColNo 38.
                    Me.Items(IntCls_Cnt).ColNo = IntCls_ColNo
                    ' Assigned only when a case produced link info, so a ValueInfo set by the
                    ' NSDOut_ItemName constructor is not replaced by Nothing for ordinary columns.
                    If NSDOut_ItemName_Value IsNot Nothing Then
                        Me.Items(IntCls_Cnt).ValueInfo = NSDOut_ItemName_Value
                    End If
                    IntCls_ColNo += 1
                    IntCls_Cnt += 1
                End While
                ' Drops the helper reference once all link info has been created.
                NSDOut_ItemNameInfo = Nothing
            Catch ex As Exception
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' [NSDOut_ItemNames]
    ''' 出力項目名列
    ''' </summary>
    Public Class NSDOut_ItemNames
        '---------------------------------------------------------------------
        '日付 : 19/11/15
        '
        '参照 : データ出力コントロール用 共通で使用する
        '---------------------------------------------------------------------

        '公開プロパティ
        ''' <summary>
        ''' 出力項目名情報一覧
        ''' </summary>
        Public Items() As NSDOut_ItemName = Nothing

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub
    End Class

    ''' <summary>
    ''' [NSDOut_ItemName]
    ''' 出力項目説明　データ出力時使用
    ''' </summary>
    <System.Xml.Serialization.XmlRoot(ElementName:="Item")>
    Partial Public Class NSDOut_ItemName
        '---------------------------------------------------------------------
        '日付 : 19/11/15
        '参照 : データ出力項目情報
        '         Excel出力用のフォーマットを追加
        '         コンマ区切り用の情報を追加
        '---------------------------------------------------------------------

        '公開プロパティ
        ''' <summary>
        ''' 出力用項目名
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N000", Order:=0)>
        Public OutName As String = Nothing
        ''' <summary>
        ''' カラム名
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N001", Order:=1)>
        Public InsideName As String = Nothing
        ''' <summary>
        ''' 出力用項目幅
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N002", Order:=2)>
        Public OutWidth As Integer = -1
        ''' <summary>
        ''' DataTableのカラムNo
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N003", Order:=3)>
        Public ColNo As Integer = -1

        ''' <summary>
        ''' 表示項目名
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N004", Order:=4)>
        Public DispName As String = Nothing

        ''' <summary>
        ''' 動作区分
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N005", Order:=5)>
        Public RunNo As NSD_OutItemRunStyle = NSD_OutItemRunStyle.Run_Normal

        ''' <summary>
        ''' 出力時に使用するデータフォーマット
        ''' </summary>
        ''' <remarks>
        ''' 値がNothingの場合は与えられるデータ型から標準的な出力を行う
        ''' </remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="N006", Order:=6)>
        Public Format As String = Nothing

        ''' <summary>
        ''' excel出力を行う場合のセル形式
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N007", Order:=7)>
        Public ExcelFormat As String = "@"

        ''' <summary>
        ''' 値情報
        ''' </summary>
        ''' <remarks>特殊な値を出力する場合に使用する</remarks>
        <System.Xml.Serialization.XmlElement(ElementName:="N008", Order:=8)>
        Public ValueInfo As NSDOut_ItemName_ValueInfo = Nothing

        ''' <summary>
        ''' 既定値がOnか否か
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="N009", Order:=9)>
        Public DefaultOnOff As Boolean = True

        ''' <summary>
        ''' XmlIgnore keeps this counter out of the N000 to N009 elements, so it is not saved. It
        ''' reads back as 0 after deserialization, because the serializer builds objects through the
        ''' parameterless constructor.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore>
        Public IntCls_ToStringNo As Integer = 0

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()

            ' XmlSerializer needs this public parameterless constructor. It sets nothing, leaving
            ' OutWidth and ColNo at -1, RunNo at Run_Normal, ExcelFormat at "@", DefaultOnOff True
            ' and Format Nothing, which the field's remark says means output based on the value's
            ' own data type.
            Try

            Catch ex As Exception
            End Try
        End Sub

    End Class

End Class
