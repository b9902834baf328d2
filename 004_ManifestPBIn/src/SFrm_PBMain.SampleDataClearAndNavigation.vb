' Adds four pieces of behaviour to the main record form: a test routine that fills the data file
' with generated records, the routine that resets the input form, the handlers that colour the
' search area when it has focus, and the navigation that moves through records with the
' NUD_DispData spinner. The First, Before, Next and Last buttons mostly just change
' NUD_DispData.Value, and the ValueChanged handler does the real work: it either clears the form
' or calls Disp_SearchData. ClearData and the ValueChanged handler each guard against re-entry
' with their own flag. This matters because setting NUD_DispData.Value inside either routine
' raises ValueChanged again. IntCls64_ReadDataID is shared across these routines: zero means
' new-entry mode, and any other value means a stored record is loaded.
Option Explicit On

Imports NSDClass
Imports NSDDataFile
Imports NSDDBCommandControl
Imports NSDSystemTable

Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

    '↓****基本的にReadしたDataIDが入るので、追加時Writeは「0」を設定し、「登録:0」(DataID無しで登録)にする***

    'チェック処理中かどうか
    '   True :チェック処理中
    '   False:チェック処理中ではない

    '----------------------------------------------------------------------------
    '   処理内容：テスト用データ作成プロシージャ
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "テスト用データ作成プロシージャ"
    ''' <summary>
    ''' Builds one NSDTbl_PBInfo buffer per record number and writes it through
    ''' Mdl_Common.ClsPub_DataFile.Write_DataFile. At the end it shows a completion message. Any
    ''' exception raised inside is caught and ends the routine without that message.
    ''' </summary>
    Private Sub DebugSampleDataWrite()
        Const conIntStartDataNo As Integer = 1
        ' The loop therefore runs for record numbers 1 through 1000 inclusive, giving 1000
        ' iterations.
        Const conIntMaxDataNo As Integer = conIntStartDataNo + 999

        Try

            '各種定数宣言
            Dim ClsLib_SampleData As New NSDSystemTable.NSDTbl_PBInfo
            ' These four strings are declared outside the loop, so values from one pass survive
            ' into the next. Every remainder of k Mod 48 from 0 to 47 has a case below, so all
            ' four are overwritten on every pass.
            Dim StrInput_PrefName As String = Nothing
            Dim StrInput_PrefKana As String = Nothing
            Dim StrInput_CityName As String = Nothing
            Dim StrInput_CityKana As String = Nothing

            Dim BlnVal_DebugPush As Boolean = False

            If BlnVal_DebugPush = False Then
                'No:????を追加---Start
                Dim IntPlus_MaxDataNo As Integer = conIntMaxDataNo
                Dim IntPlus_ChangeNo As Integer
                Dim StrNo_4Keta_k As String = Nothing

                ' A single ClsLib_SampleData instance is reused for every record. Each field that
                ' matters is reassigned on every pass before the write.
                For k As Integer = conIntStartDataNo To IntPlus_MaxDataNo
                    ' Pumps the message queue so the form keeps repainting during the long loop.
                    ' Other UI events, including clicks on this form, can also run between
                    ' records.
                    Call System.Windows.Forms.Application.DoEvents()
                    With ClsLib_SampleData
                        ' Zero-pads the counter to eight characters, so k = 5 gives "00000005" and
                        ' k = 1000 gives "00001000".
                        .Str_No = k.ToString.PadLeft(8, "0")
                        ' Takes the last four digits of the padded number, e.g. "00000697" gives
                        ' "0697". This value is reused in the zip code and the phone numbers.
                        StrNo_4Keta_k = .Str_No.Substring(4, 4)
                        ' Cycles through 48 remainders but only 47 prefectures, because remainders
                        ' 0 and 1 share the same entry. For k = 697 the remainder is 25 (697 −
                        ' 14×48), so the record is built from the 滋賀県 / 大津 pair.
                        Select Case k Mod 48
                            Case 0, 1
                                StrInput_PrefName = "北海道"
                                StrInput_PrefKana = "ほっかいどう"
                                StrInput_CityName = "札幌"
                                StrInput_CityKana = "さっぽろ"
                            Case 2
                                StrInput_PrefName = "青森県"
                                StrInput_PrefKana = "あおもり"
                                StrInput_CityName = "青森"
                                StrInput_CityKana = "あおもり"
                            Case 3
                                StrInput_PrefName = "岩手県"
                                StrInput_PrefKana = "いわて"
                                StrInput_CityName = "盛岡"
                                StrInput_CityKana = "もりおか"
                            Case 4
                                StrInput_PrefName = "宮城県"
                                StrInput_PrefKana = "みやぎ"
                                StrInput_CityName = "仙台"
                                StrInput_CityKana = "せんだい"
                            Case 5
                                StrInput_PrefName = "秋田県"
                                StrInput_PrefKana = "あきた"
                                StrInput_CityName = "秋田"
                                StrInput_CityKana = "あきた"
                            Case 6
                                StrInput_PrefName = "山形県"
                                StrInput_PrefKana = "やまがた"
                                StrInput_CityName = "山形"
                                StrInput_CityKana = "やまがた"
                            Case 7
                                StrInput_PrefName = "福島県"
                                StrInput_PrefKana = "ふくしま"
                                StrInput_CityName = "福島"
                                StrInput_CityKana = "ふくしま"
                            Case 8
                                StrInput_PrefName = "茨城県"
                                StrInput_PrefKana = "いばらき"
                                StrInput_CityName = "水戸"
                                StrInput_CityKana = "みと"
                            Case 9
                                StrInput_PrefName = "栃木県"
                                StrInput_PrefKana = "とちぎ"
                                StrInput_CityName = "宇都宮"
                                StrInput_CityKana = "うつのみや"
                            Case 10
                                StrInput_PrefName = "群馬県"
                                StrInput_PrefKana = "ぐんま"
                                StrInput_CityName = "前橋"
                                StrInput_CityKana = "まえばし"
                            Case 11
                                StrInput_PrefName = "埼玉県"
                                StrInput_PrefKana = "さいたま"
                                StrInput_CityName = "さいたま"
                                StrInput_CityKana = "さいたま"
                            Case 12
                                StrInput_PrefName = "千葉県"
                                StrInput_PrefKana = "ちば"
                                StrInput_CityName = "千葉"
                                StrInput_CityKana = "ちば"
                            Case 13
                                StrInput_PrefName = "東京都"
                                StrInput_PrefKana = "とうきょう"
                                StrInput_CityName = "東京"
                                StrInput_CityKana = "とうきょう"
                            Case 14
                                StrInput_PrefName = "神奈川県"
                                StrInput_PrefKana = "かながわ"
                                StrInput_CityName = "横浜"
                                StrInput_CityKana = "よこはま"
                            Case 15
                                StrInput_PrefName = "新潟県"
                                StrInput_PrefKana = "にいがた"
                                StrInput_CityName = "新潟"
                                StrInput_CityKana = "にいがた"
                            Case 16
                                StrInput_PrefName = "富山県"
                                StrInput_PrefKana = "とやま"
                                StrInput_CityName = "富山"
                                StrInput_CityKana = "とやま"
                            Case 17
                                StrInput_PrefName = "石川県"
                                StrInput_PrefKana = "いしかわ"
                                StrInput_CityName = "金沢"
                                StrInput_CityKana = "かなざわ"
                            Case 18
                                StrInput_PrefName = "福井県"
                                StrInput_PrefKana = "ふくい"
                                StrInput_CityName = "福井"
                                StrInput_CityKana = "ふくい"
                            Case 19
                                StrInput_PrefName = "山梨県"
                                StrInput_PrefKana = "やまなし"
                                StrInput_CityName = "甲府"
                                StrInput_CityKana = "こうふ"
                            Case 20
                                StrInput_PrefName = "長野県"
                                StrInput_PrefKana = "ながの"
                                StrInput_CityName = "長野"
                                StrInput_CityKana = "ながの"
                            Case 21
                                StrInput_PrefName = "岐阜県"
                                StrInput_PrefKana = "ぎふ"
                                StrInput_CityName = "岐阜"
                                StrInput_CityKana = "ぎふ"
                            Case 22
                                StrInput_PrefName = "静岡県"
                                StrInput_PrefKana = "しずおか"
                                StrInput_CityName = "静岡"
                                StrInput_CityKana = "しずおか"
                            Case 23
                                StrInput_PrefName = "愛知県"
                                StrInput_PrefKana = "あいち"
                                StrInput_CityName = "名古屋"
                                StrInput_CityKana = "なごや"
                            Case 24
                                StrInput_PrefName = "三重県"
                                StrInput_PrefKana = "みえ"
                                StrInput_CityName = "津"
                                StrInput_CityKana = "つ"
                            Case 25
                                StrInput_PrefName = "滋賀県"
                                StrInput_PrefKana = "しが"
                                StrInput_CityName = "大津"
                                StrInput_CityKana = "おおつ"
                            Case 26
                                StrInput_PrefName = "京都府"
                                StrInput_PrefKana = "きょうと"
                                StrInput_CityName = "京都"
                                StrInput_CityKana = "きょうと"
                            Case 27
                                StrInput_PrefName = "大阪府"
                                StrInput_PrefKana = "おおさか"
                                StrInput_CityName = "大阪"
                                StrInput_CityKana = "おおさか"
                            Case 28
                                StrInput_PrefName = "兵庫県"
                                StrInput_PrefKana = "ひょうご"
                                StrInput_CityName = "神戸"
                                StrInput_CityKana = "こうべ"
                            Case 29
                                StrInput_PrefName = "奈良県"
                                StrInput_PrefKana = "なら"
                                StrInput_CityName = "奈良"
                                StrInput_CityKana = "なら"
                            Case 30
                                StrInput_PrefName = "和歌山県"
                                StrInput_PrefKana = "わかやま"
                                StrInput_CityName = "和歌山"
                                StrInput_CityKana = "わかやま"
                            Case 31
                                StrInput_PrefName = "鳥取県"
                                StrInput_PrefKana = "とっとり"
                                StrInput_CityName = "鳥取"
                                StrInput_CityKana = "とっとり"
                            Case 32
                                StrInput_PrefName = "島根県"
                                StrInput_PrefKana = "しまね"
                                StrInput_CityName = "松江"
                                StrInput_CityKana = "まつえ"
                            Case 33
                                StrInput_PrefName = "岡山県"
                                StrInput_PrefKana = "おかやま"
                                StrInput_CityName = "岡山"
                                StrInput_CityKana = "おかやま"
                            Case 34
                                StrInput_PrefName = "広島県"
                                StrInput_PrefKana = "ひろしま"
                                StrInput_CityName = "広島"
                                StrInput_CityKana = "ひろしま"
                            Case 35
                                StrInput_PrefName = "山口県"
                                StrInput_PrefKana = "やまぐち"
                                StrInput_CityName = "山口"
                                StrInput_CityKana = "やまぐち"
                            Case 36
                                StrInput_PrefName = "徳島県"
                                StrInput_PrefKana = "とくしま"
                                StrInput_CityName = "徳島"
                                StrInput_CityKana = "とくしま"
                            Case 37
                                StrInput_PrefName = "香川県"
                                StrInput_PrefKana = "かがわ"
                                StrInput_CityName = "高松"
                                StrInput_CityKana = "たかまつ"
                            Case 38
                                StrInput_PrefName = "愛媛県"
                                StrInput_PrefKana = "えひめ"
                                StrInput_CityName = "松山"
                                StrInput_CityKana = "まつやま"
                            Case 39
                                StrInput_PrefName = "高知県"
                                StrInput_PrefKana = "こうち"
                                StrInput_CityName = "高知"
                                StrInput_CityKana = "こうち"
                            Case 40
                                StrInput_PrefName = "福岡県"
                                StrInput_PrefKana = "ふくおか"
                                StrInput_CityName = "福岡"
                                StrInput_CityKana = "ふくおか"
                            Case 41
                                StrInput_PrefName = "佐賀県"
                                StrInput_PrefKana = "さが"
                                StrInput_CityName = "佐賀"
                                StrInput_CityKana = "さが"
                            Case 42
                                StrInput_PrefName = "長崎県"
                                StrInput_PrefKana = "ながさき"
                                StrInput_CityName = "長崎"
                                StrInput_CityKana = "ながさき"
                            Case 43
                                StrInput_PrefName = "熊本県"
                                StrInput_PrefKana = "くまもと"
                                StrInput_CityName = "熊本"
                                StrInput_CityKana = "くまもと"
                            Case 44
                                StrInput_PrefName = "大分県"
                                StrInput_PrefKana = "おおいた"
                                StrInput_CityName = "大分"
                                StrInput_CityKana = "おおいた"
                            Case 45
                                StrInput_PrefName = "宮崎県"
                                StrInput_PrefKana = "みやざき"
                                StrInput_CityName = "宮崎"
                                StrInput_CityKana = "みやざき"
                            Case 46
                                StrInput_PrefName = "鹿児島県"
                                StrInput_PrefKana = "かごしま"
                                StrInput_CityName = "鹿児島"
                                StrInput_CityKana = "かごしま"
                            Case 47
                                StrInput_PrefName = "沖縄県"
                                StrInput_PrefKana = "おきなわ"
                                StrInput_CityName = "那覇"
                                StrInput_CityKana = "なは"
                        End Select

                        ' The name field always gets the prefecture name followed by the full
                        ' eight-digit number, so every generated name is distinct.
                        .Str_Name = StrInput_PrefName & .Str_No
                        ' IntPlus_MaxDataNo / 2 is a floating-point division giving 500. So
                        ' records 500 to 1000 get the bare city name and bare prefecture kana,
                        ' while records 1 to 499 have the number appended. The later records
                        ' therefore repeat the same personal and kana names.
                        If k >= IntPlus_MaxDataNo / 2 Then
                            .Str_PersonalName = StrInput_CityName
                        Else
                            .Str_PersonalName = StrInput_CityName & .Str_No
                        End If
                        If k >= IntPlus_MaxDataNo / 2 Then
                            .Str_KanaName = StrInput_PrefKana
                        Else
                            .Str_KanaName = StrInput_PrefKana & .Str_No
                        End If
                        ' For k = 697 the zip code becomes "761-0697".
                        .Str_ZipCode = "761-" & StrNo_4Keta_k
                        .Str_Address_1 = StrInput_PrefName & StrInput_CityName & "市" & .Str_No
                        .Str_Address_2 = "住所2-" & .Str_No
                        ' Rotates the first phone number through three notations of the same
                        ' digits: hyphenated, ASCII parentheses and full-width parentheses. For k
                        ' = 697 the remainder is 1, giving "000(555)0697".
                        Select Case k Mod 3
                            Case 0 : .Str_Tel_1 = "000-555-" & StrNo_4Keta_k
                            Case 1 : .Str_Tel_1 = "000(555)" & StrNo_4Keta_k
                            Case 2 : .Str_Tel_1 = "000（555）" & StrNo_4Keta_k
                            Case Else : .Str_Tel_1 = "000-555-" & StrNo_4Keta_k
                        End Select
                        .Str_Tel_2 = "000-001-" & StrNo_4Keta_k
                        .Str_Tel_3 = ""
                        ' The last decimal digit of k becomes the classification string, so k =
                        ' 697 stores "7".
                        IntPlus_ChangeNo = k Mod 10
                        .Str_Bunrui1 = IntPlus_ChangeNo.ToString
                        ' The URL cycles with period four. The memo below uses the same k Mod 4
                        ' remainder, so each URL always appears alongside the same memo length.
                        Select Case k Mod 4
                            Case 0 : .Str_URL = "http://www.vendor.example/"
                            Case 1 : .Str_URL = "http://www.vendor.example/products/"
                            Case 2 : .Str_URL = "http://www.portal.example/caminfo/"
                            Case 3 : .Str_URL = "http://www.portal.example/birdinfo/"
                            Case Else : .Str_URL = "http://www.vendor.example/"
                        End Select
                        .Str_EMail = "info@vendor.example"
                        ' Produces memos of one, two, four or five lines joined with vbCrLf,
                        ' giving multi-line memo content of varying height. For k = 697 the
                        ' remainder is 1, giving two lines.
                        Select Case k Mod 4
                            Case 0
                                .Str_Memo = "あいうえお"
                            Case 1
                                .Str_Memo = "あいうえお" & vbCrLf & "かきくけこ"
                            Case 2
                                .Str_Memo = "あいうえお" & vbCrLf & "かきくけこ" & vbCrLf & "さしすせそ" & vbCrLf & "たちつてと"
                            Case 3
                                .Str_Memo = "あいうえお" & vbCrLf & "かきくけこ" & vbCrLf & "さしすせそ" & vbCrLf & "たちつてと" & vbCrLf & "なにぬねの"
                        End Select
                        ' The tests run in order, so a number divisible by 15 or 25 gets 30 even
                        ' when it is also divisible by 17. Example: k = 697 gives 697 Mod 15 = 7
                        ' and 697 Mod 25 = 22, but 697 = 17×41, so it gets 90. k = 255 is
                        ' divisible by both 15 and 17 and gets 30.
                        If k Mod 15 = 0 OrElse k Mod 25 = 0 Then
                            .Int_UseKind = 30
                        ElseIf k Mod 17 = 0 Then
                            .Int_UseKind = 90
                        Else
                            .Int_UseKind = 10
                        End If
                    End With 'ClsLib_SampleData

                    'DataFileに書き込み
                    If k = 697 Then
                        ' Only the pass with k = 697 sets BlnPub_DebugOn to True and clears
                        ' BlnPub_DebugOn2. Every other pass resets BlnPub_DebugOn to False and
                        ' leaves BlnPub_DebugOn2 as it was.
                        BlnPub_DebugOn = True
                        BlnPub_DebugOn2 = False
                    Else
                        BlnPub_DebugOn = False
                    End If

                    ' Reset before every write, so that an ID held in this shared form field from
                    ' an earlier read or write is not carried into the record being added.
                    IntCls64_ReadDataID = 0
                    Dim IntWriteErrCount_l As Integer = 0
                    ' Write_DataFile is called twice per pass with the same buffer, change
                    ' counter, table file number and ID. Only the second call's failure leaves a
                    ' different value in IntWriteErrCount_l, which is local to the pass.
                    If Not Mdl_Common.ClsPub_DataFile.Write_DataFile(ClsLib_SampleData, Int32Cls_ChangeCount, _
                     Mdl_Common.ClsPub_Table.IntPub_TableFileNo(2), IntCls64_ReadDataID) Then
                        IntWriteErrCount_l = 0
                    End If

                    If Not Mdl_Common.ClsPub_DataFile.Write_DataFile(ClsLib_SampleData, Int32Cls_ChangeCount, _
                     Mdl_Common.ClsPub_Table.IntPub_TableFileNo(2), IntCls64_ReadDataID) Then
                        IntWriteErrCount_l = 1
                    End If
                Next 'Next k
            Else
                'No:1001を追加---Start
                Dim IntPlus_No As Integer = 1001

                With ClsLib_SampleData
                    .Str_No = IntPlus_No.ToString.PadLeft(5, "0")
                    StrInput_PrefName = "兵庫県"
                    StrInput_PrefKana = "ひょうご"
                    StrInput_CityName = "神戸"
                    StrInput_CityKana = "こうべ"

                    .Str_Name = StrInput_PrefName & .Str_No
                    .Str_PersonalName = StrInput_CityName & .Str_No
                    .Str_KanaName = StrInput_PrefKana & .Str_No
                    .Str_ZipCode = "761-" & .Str_No
                    .Str_Address_1 = StrInput_PrefName & StrInput_CityName & "市" & .Str_No
                    .Str_Address_2 = "住所2-" & .Str_No
                    .Str_Tel_1 = "000-555-" & .Str_No
                    .Str_Tel_2 = "000-001-" & .Str_No
                    .Str_Tel_3 = ""
                    .Str_Bunrui1 = ""
                End With 'ClsLib_SampleData

                'DataFileに書き込み
                IntCls64_ReadDataID = 0
                Call Mdl_Common.ClsPub_DataFile.Write_DataFile(ClsLib_SampleData, Int32Cls_ChangeCount, _
                 Mdl_Common.ClsPub_Table.IntPub_TableFileNo(2), IntCls64_ReadDataID)

                'No:1001を追加---End

            End If


            '登録終了のメッセージを表示する
            Call Mdl_Msg.NSDMsgBox("登録しました。", System.Windows.Forms.MessageBoxButtons.OK, Nothing, _
             System.Windows.Forms.MessageBoxIcon.Information, System.Windows.Forms.MessageBoxDefaultButton.Button1, Nothing)

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：全てのコントロールクリアプロシージャ
    '   備　　考：BlnVal_MoveCtrl = True :先頭コントロールにフォーカスを移動
    '             BlnVal_MoveCtrl = False:フォーカスを移動しない
    '----------------------------------------------------------------------------
#Region "全てのコントロールクリアプロシージャ"
    ''' <summary>
    ''' Resets the form to new-entry mode. There are two outcomes: a full clear, or, if the user
    ''' agrees, keeping a loaded record's values as a new unsaved record with only the No field
    ''' emptied. In both cases it resets the record ID, search list, spinner, count label, edit-kind
    ''' label and change-tracking values.
    ''' </summary>
    Private Sub ClearData(Optional ByVal BlnVal_MoveCtrl As Boolean = True)
        Try
            '2013/08/08 項目がクリアされない件を対処。二重クリアで内部処理の優先度が−になっていた為? BlnClear_CheckRun_TextBox ===>   BlnCls_CheckRun_ClearData
            If BlnCls_CheckRun_ClearData = False Then
                Try
                    ' Guard flag set before any work. It matters because setting
                    ' NUD_DispData.Value below raises ValueChanged, which can call ClearData
                    ' again; that nested call then sees True and returns at once. The Finally
                    ' block releases the flag even if a step throws.
                    BlnCls_CheckRun_ClearData = True '---Start

                    '********************
                    '*呼込みデータ内容で新規データにすれば、直ぐにそのデータで新規登録が可能な仕組み******END
                    '判定
                    Dim BlnVal_AllClear As Boolean = True
                    ' The copy-as-new question is asked only when the system setting allows it and
                    ' a stored record is loaded (IntCls64_ReadDataID is not 0). In new mode, or if
                    ' the setting is off, the routine always does a full clear.
                    If Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Bln_CheckNewDataUseReadData Then
                        If IntCls64_ReadDataID = 0 Then
                            '新規モードだった場合
                        Else
                            '登録済データを呼び込んでいる場合
                            '（上記 TextBoxCheck処理で、入力データがクリアされる件を対処）
                            '呼込みデータ内容で新規データにしますか？
                            If Mdl_Msg.NSDMsgBox("読込データの内容を新規データにしますか？", System.Windows.Forms.MessageBoxButtons.YesNo, Nothing, _
                             System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                                'このモードで、Noコントロールだけクリアにする
                                '   Noは、キー項目なので！！
                                '********************
                                BlnVal_AllClear = False
                                ' Each object in the chain is checked for Nothing, so a form whose
                                ' control table is not yet built skips the No clear instead of
                                ' throwing.
                                If Cls_CtrlInfo IsNot Nothing Then
                                    If Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput) IsNot Nothing Then
                                        If Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox IsNot Nothing Then
                                            ' Only the No box is emptied because No is the key
                                            ' field. The other boxes keep the loaded values, which
                                            ' the user can then register as a new record.
                                            Cls_CtrlInfo.Cls_TextBox(IntCls_TextIndex_NoInput).SetTextBox.Text = Nothing
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    '読み込みデータIDクリア
                    IntCls64_ReadDataID = 0

                    '他のコントロールクリア
                    If BlnVal_AllClear = True Then
                        'データバッファクリア
                        Call SetCtrlToDataBuffer(NSD_PG_SetCtrlBuffStyle.CONTROL_CLEAR_BUFF, Nothing)
                    End If

                    '検索キー情報クリア
                    Cls_SearchKeyList = Nothing

                    'NUD_DispDataクリア
                    With NUD_DispData
                        ' Zero is the spinner's "no record" position. Cls_SearchKeyList has just
                        ' been set to Nothing, so the ValueChanged handler takes its no-search
                        ' branch and calls ClearData. That nested call is stopped by the guard
                        ' flag, so it does not recurse.
                        .Value = 0

                        'データ数クリア
                        Call SetLbl_MaxDataCount(Mdl_Common.ClsPub_DataFile.GetDataCount(Cls_FileInfo, NSD_DATA_USE_KIND.USE_OK))
                    End With 'NUD_DispData

                    '新規No用入力文字列セット
                    Call SetNewNoInputText()

                    '編集区分セット
                    Call SetLbl_EditKind()

                    '先頭コントロールにフォーカスを移動
                    If BlnVal_MoveCtrl = True Then
                        ' Focus goes to the first input box only when the caller asks for it; the
                        ' default argument is True.
                        If Cls_CtrlInfo IsNot Nothing Then
                            If Cls_CtrlInfo.Cls_TextBox(0).SetTextBox IsNot Nothing Then
                                Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
                            End If
                        End If
                    End If

                    '「登録先への変更」を無効化
                    TSMI_ChangeNo.Enabled = False

                    'チェック前入力データの更新
                    Call SetTextBoxChangeBeforeValue()

                    '初回入力チェック処理後の処理
                    If BlnVal_AllClear = False Then
                        '初回入力チェック
                        If Cls_CtrlInfo IsNot Nothing Then
                            If Cls_CtrlInfo.Cls_TextBox IsNot Nothing Then
                                ' Scans the text boxes in index order and clears the input-check
                                ' object of the first one whose Text is not Nothing. Exit For
                                ' ensures at most one box is affected per call.
                                For IntLoopCount_j As Integer = 0 To Cls_CtrlInfo.Cls_TextBox.Length - 1
                                    With Cls_CtrlInfo.Cls_TextBox(IntLoopCount_j)
                                        If .SetTextBox.Text IsNot Nothing Then
                                            .SetInputCheckObject = Nothing
                                            ' Stops after the first match, so later boxes keep
                                            ' their check objects.
                                            Exit For
                                        End If
                                    End With 'Cls_CtrlInfo.Cls_TextBox(IntLoopCount_j)
                                Next
                            End If
                        End If

                        '登録ボタン使用可能
                        Call SetEnabled_WriteButton(True)
                    End If

                Catch ex As Exception
                    '例外
                Finally
                    ' Released in Finally so that an exception in any step above cannot leave
                    ' ClearData permanently blocked.
                    BlnCls_CheckRun_ClearData = False '---End
                End Try
            End If

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：終了プロシージャ
    '   備　　考：フォームを終了する
    '----------------------------------------------------------------------------
#Region "終了プロシージャ"
    ''' <summary>
    ''' Closes the form. Any exception raised by Close, including one from a closing handler, is
    ''' caught here and ignored.
    ''' </summary>
    Private Sub PgEnd()
        Try
            Close() '終了処理

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

#Region "テキストボックス入力系イベント"

    '----------------------------------------------------------------------------
    '   処理内容：検索：フォーカス取得イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "検索：フォーカス取得イベント"
    ''' <summary>
    ''' Shared by all five navigation buttons. Whichever one gains focus highlights the search group
    ''' box border in the configured title colour.
    ''' </summary>
    Private Sub Btn_SearchData_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_FirstData.GotFocus, Btn_LastData.GotFocus, Btn_HelpList.GotFocus, Btn_NextData.GotFocus, Btn_BeforeData.GotFocus
        Try

            '枠の色を入れ替える
            Me.GB_Search.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            ' Refresh forces an immediate repaint so the new border colour shows without waiting
            ' for the next paint cycle.
            Me.GB_Search.Refresh() '再描画

        Catch ex As System.Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：検索：フォーカス喪失イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "検索：フォーカス喪失イベント"
    ''' <summary>
    ''' Paired with the GotFocus handler above for the same five buttons, returning the search group
    ''' border to white.
    ''' </summary>
    Private Sub Btn_SearchData_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_FirstData.LostFocus, Btn_LastData.LostFocus, Btn_HelpList.LostFocus, Btn_NextData.LostFocus, Btn_BeforeData.LostFocus
        Try
            '枠の色を入れ替える
            GB_Search.BorderColor = Color.White
            GB_Search.Refresh() '再描画

        Catch ex As System.Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：検索No:フォーカス取得イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "検索No:フォーカス取得イベント"
    ''' <summary>
    ''' Highlights the spinner while it has focus by giving it the configured input background
    ''' colour and a font size from GetTextFontSize. It also applies the same search-area border
    ''' highlight as the navigation buttons.
    ''' </summary>
    Private Sub NUD_DispData_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_DispData.GotFocus
        Try
            Dim NumUpDown As NumericUpDown = CType(sender, NumericUpDown)
            NumUpDown.BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            ' A new Font object is created on each focus change, keeping the current font family
            ' and changing only the size.
            NumUpDown.Font = New Font(NumUpDown.Font.FontFamily, GetTextFontSize(-1, -1))

            '枠の色を入れ替える
            GB_Search.BorderColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TitleForColor
            GB_Search.Refresh() '再描画
        Catch ex As System.Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：検索No:フォーカス喪失イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "検索No:フォーカス喪失イベント"
    ''' <summary>
    ''' Undoes the GotFocus styling: white background, normal-size font and white group border.
    ''' </summary>
    Private Sub NUD_DispData_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_DispData.LostFocus
        Try
            Dim NumUpDown As NumericUpDown = CType(sender, NumericUpDown)
            '2016/06/23  数値チェック コントロールの内容物を大きくする。背景色を白に戻す。
            NumUpDown.BackColor = Color.White
            NumUpDown.Font = New Font(NumUpDown.Font.FontFamily, GetTextFontSize( , NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))
            '枠の色を入れ替える
            GB_Search.BorderColor = Color.White
            GB_Search.Refresh() '再描画

        Catch ex As System.Exception
            '例外
        End Try
    End Sub
#End Region

#End Region

#Region "検索エリア内のプロシージャ"

    '----------------------------------------------------------------------------
    '   処理内容：先頭データを検索イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "先頭データを検索イベント"
    ''' <summary>
    ''' The click handler only delegates, so the same navigation can be triggered from code through
    ''' the _Sub method.
    ''' </summary>
    Private Sub Btn_FirstData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FirstData.Click
        Try
            Call Btn_FirstData_Click_Sub()
        Catch ex As System.Exception
            '例外
        End Try
    End Sub

    ''' <summary>
    ''' Changing Value to 1 lets the ValueChanged handler load the first record. When the spinner
    ''' already shows 1, no ValueChanged event would fire, so Disp_SearchData is called directly to
    ''' reload the first record.
    ''' </summary>
    Private Sub Btn_FirstData_Click_Sub()
        Try
            If NUD_DispData.Value <> 1 Then
                NUD_DispData.Value = 1
            Else
                Call Disp_SearchData(NSD_PG_SearchDataNoStyle.Data_First, 0)

            End If

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：前データを検索イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "前データを検索イベント"
    ''' <summary>
    ''' Delegates to Btn_BeforeData_Click_Sub, so the step back can also be triggered from code.
    ''' </summary>
    Private Sub Btn_BeforeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BeforeData.Click
        Try
            Call Btn_BeforeData_Click_Sub()
        Catch ex As System.Exception
            '例外
        End Try
    End Sub

    Private Sub Btn_BeforeData_Click_Sub()
        Try
            With NUD_DispData
                ' Never steps from 1 down to 0. Zero would make ValueChanged clear the form, so
                ' "previous" stops at the first record. Example: Value 5 becomes 4; Value 1 stays
                ' 1.
                If .Value <> 1 AndAlso .Value > .Minimum Then .Value -= 1
            End With 'NUD_DispData

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：次データを検索イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "次データを検索イベント"
    ''' <summary>
    ''' Delegates to Btn_NextData_Click_Sub, so the step forward can also be triggered from code.
    ''' </summary>
    Private Sub Btn_NextData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_NextData.Click
        Try
            Call Btn_NextData_Click_Sub()
        Catch ex As System.Exception
            '例外
        End Try
    End Sub

    Private Sub Btn_NextData_Click_Sub()
        Try
            With NUD_DispData
                ' Steps forward one position, stopping silently at Maximum. The ValueChanged
                ' handler then loads the new position.
                If .Value < .Maximum Then .Value += 1
            End With 'NUD_DispData

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：最終データを検索イベント
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "最終データを検索イベント"
    ''' <summary>
    ''' Delegates to Btn_LastData_Click_Sub, so the jump to the last record can also be triggered
    ''' from code.
    ''' </summary>
    Private Sub Btn_LastData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_LastData.Click
        Try
            Call Btn_LastData_Click_Sub()
        Catch ex As System.Exception
            '例外
        End Try
    End Sub

    Private Sub Btn_LastData_Click_Sub()
        Try
            With NUD_DispData
                ' Same pattern as the First button. Moving to Maximum raises ValueChanged to load
                ' the record. If the spinner is already at Maximum, no event fires, so
                ' Disp_SearchData is called directly with the maximum as the position.
                If .Value <> .Maximum Then
                    .Value = .Maximum
                Else
                    Call Disp_SearchData(NSD_PG_SearchDataNoStyle.Data_Last, CType(.Maximum, Integer))

                End If
            End With 'NUD_DispData

        Catch ex As Exception
            '例外
        End Try
    End Sub
#End Region

    '----------------------------------------------------------------------------
    '   処理内容：NUD_DispDataにFocusがある状態でReturnKeyを押された場合
    '   備　　考：なし
    '----------------------------------------------------------------------------
#Region "検索：キー操作イベント"
    ''' <summary>
    ''' Enter in the spinner moves focus to the first input box, so the user can go from choosing a
    ''' record straight to editing it. All other keys are left to the control.
    ''' </summary>
    Private Sub NUD_DispData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NUD_DispData.KeyDown
        Try

            With e
                Select Case .KeyCode
                    Case System.Windows.Forms.Keys.Enter
                        '先頭コントロールにフォーカスを移動
                        If Cls_CtrlInfo IsNot Nothing Then
                            ' Cls_TextBox(0) is used as the first input box here, the same index
                            ' that ClearData focuses.
                            If Cls_CtrlInfo.Cls_TextBox(0).SetTextBox IsNot Nothing Then
                                Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
                            End If
                        End If
                End Select
            End With 'e

        Catch ex As System.Exception
            '例外
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Entry point for every spinner change, whether typed by the user, made by the navigation
    ''' buttons or set in code. The actual load or clear happens in NUD_DispData_ValueChanged_Sub,
    ''' which receives the value and maximum as integers.
    ''' </summary>
    Private Sub NUD_DispData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUD_DispData.ValueChanged
        Try
            If BlnCls_NUD_DispData_ValueChanged_Flag = True Then Exit Sub '処理中の場合、抜ける
            ' While this flag is True, value changes made inside the sub are ignored. For example,
            ' when the sub restores the previous value after the user declines to clear, the event
            ' raised by that restore exits at the check above.
            BlnCls_NUD_DispData_ValueChanged_Flag = True

            With CType(sender, NumericUpDown)
                Call NUD_DispData_ValueChanged_Sub(CInt(.Value), CInt(.Maximum))

            End With 'CType(sender, NumericUpDown)

            ' Released only after the sub returns, so every nested ValueChanged raised during the
            ' sub is suppressed.
            BlnCls_NUD_DispData_ValueChanged_Flag = False
        Catch ex As Exception
            '例外
        End Try

    End Sub

    ''' <summary>
    ''' Position 0 always means "back to a new record". There are two ways of turning a non-zero
    ''' position into a record, depending on whether a search key list exists.
    ''' </summary>
    Private Sub NUD_DispData_ValueChanged_Sub(ByVal IntVal_DataNo As Integer, ByVal IntVal_Max As Integer)
        Try
            ' Without a search list, zero clears the form immediately with no question asked, and
            ' any other value is passed to Disp_SearchData unchanged.
            If Cls_SearchKeyList Is Nothing OrElse Cls_SearchKeyList.Length = 0 Then
                If IntVal_DataNo = 0 Then
                    '全てのコントロールをクリア
                    Call ClearData()

                Else
                    Call Disp_SearchData(NSD_PG_SearchDataNoStyle.Data_SelectNo, IntVal_DataNo)

                End If
            Else
                ' With a search list, leaving the loaded data needs confirmation. Non-zero
                ' positions are passed to Disp_SearchData reduced by one, so spinner value 3
                ' requests entry 2 of the search list, while the no-list branch would pass 3.
                If IntVal_DataNo = 0 Then
                    ' Yes clears everything, which also discards the search list in ClearData. No
                    ' keeps the loaded record.
                    If Mdl_Msg.NSDMsgBox("呼び出しデータを初期化して、新規状態に戻します。" & vbCrLf & "よろしいですか？", System.Windows.Forms.MessageBoxButtons.YesNo, Nothing, _
                     System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button1, Nothing) = System.Windows.Forms.DialogResult.Yes Then
                        Call ClearData()
                    Else
                        'NUD_DispData現在値を再設定し抜ける
                        If IntCls_DispDataNo <> -1 Then
                            ' Puts the spinner back on the last displayed position and exits
                            ' before SetLbl_EditKind runs. If IntCls_DispDataNo is -1 there is
                            ' nothing to restore, so the spinner stays at 0 and execution falls
                            ' through to the label update.
                            NUD_DispData.Value = IntCls_DispDataNo '前回の値へ戻す
                            Exit Sub
                        End If
                    End If
                Else
                    '2006/02/20追加
                    Call Disp_SearchData(NSD_PG_SearchDataNoStyle.Data_SelectNo, IntVal_DataNo - 1)

                End If

            End If

            '編集状態の表示を更新する
            Call SetLbl_EditKind()

        Catch ex As Exception
            '例外
        Finally
        End Try
    End Sub
#End Region

End Class
