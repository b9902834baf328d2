' Defines, inside the IDisposable class NSDSystemTable, the column layout used to export
' continuous-form industrial-waste manifest records. The nested class's constructor steps a
' counter upward from 0 through a Select Case table. Each case's object array becomes an
' NSDOut_ItemName, which is appended to Items and given a zero-based column number. Nine of the
' cases also fetch link value info from one shared NSDOut_ItemNameInfo helper, which ties a number
' column to the linked table's number field. The first counter value that has no case ends the
' loop, so the case list alone decides how many columns exist and in what order.
Partial Public Class NSDSystemTable
    Implements IDisposable

#Region "クラス"
    Partial Public Class NSDOut_DManifest_IndustrialWaste_A_Nonstop_InfoInfo
        ''' <summary>
        ''' Builds the export column list for the continuous-form industrial-waste manifest slip.
        ''' Each Case adds one NSDOut_ItemName in ascending case order, so case order is both
        ''' column order and array order.
        ''' </summary>
        Public Sub New()
            ' The Catch only rethrows. A failure in any NSDOut_ItemName constructor or link lookup
            ' below therefore aborts the whole constructor, and no half-built column list reaches
            ' the caller.
            Try
                ' Num is both the Select Case key and the Items index. It starts at 0, so Case 0
                ' becomes Items(0), the first exported column.
                Dim Num As Integer = 0
                ' ColNo starts at the same value as Num and is incremented with it on every pass,
                ' so each item's ColNo equals its array index. For example, the 交付日付 item sits at
                ' Items(1) with ColNo 1.
                Dim ColNo As Integer = 0
                ' One helper instance serves every link lookup (cases 4, 6, 12, 91, 96, 103, 110,
                ' 117 and 133) and is released after the loop.
                Dim NSDOItem As New NSDOut_ItemNameInfo
                ' The loop has no condition of its own. It ends only through Exit Do in Case Else,
                ' which with the cases listed happens when Num reaches 149.
                Do
                    ' Both locals are reset to Nothing on every pass. In Visual Basic a local
                    ' declared inside a loop without an initializer keeps its value from the
                    ' previous pass. Without "= Nothing", the link info set in Case 4 would still
                    ' be present in Case 5 and would be attached to the 交付担当者 column too.
                    Dim ItemObj As Object() = Nothing
                    Dim m_ItemNameValueInfo As NSDOut_ItemName_ValueInfo = Nothing
                    ' Each case produces a ten-element array that goes unchanged to the
                    ' NSDOut_ItemName constructor. The first two elements are the heading and the
                    ' source field name, and every case repeats the pattern -1, -1, "",
                    ' Run_Normal, 0. Case numbers must stay contiguous from 0: a gap would fall
                    ' into Case Else and silently drop every later column.
                    Select Case Num
                        Case 0
                            ' The field name comes from a shared Mdl_Common constant rather than a
                            ' literal, so this column always reads whatever field that constant
                            ' names.
                            ItemObj = {"自社伝票№", Mdl_Common.StrPub_Field_Name_JisyaDenpyouNo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            ' Date columns carry two format strings. The eighth element uses .NET
                            ' casing, where MM is month and mm would be minutes, and the ninth
                            ' spells the same layout in lowercase. Text and flag columns leave the
                            ' eighth empty and use "@" as the ninth. A new date column needs both
                            ' set as a pair, for example yyyy/MM/dd beside yyyy/mm/dd.
                            ItemObj = {"交付日付", "Date_GrantDay", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 2
                            ItemObj = {"交付番号", "Str_GrantNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            ItemObj = {"整理番号", "Str_ReferenceNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 4
                            ItemObj = {"交付担当者No", "Str_GrantTantousya_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' This is the only link column that points at Tbl_Tantousya. The other
                            ' eight link columns all resolve against Tbl_PBInfo with the same
                            ' Mdl_Common number field. The value info stays in m_ItemNameValueInfo
                            ' until after the Select, where it is attached to this item only.
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_Tantousya, Mdl_Common.StrPub_Field_Name_No)
                        Case 5
                            ItemObj = {"交付担当者", "Str_Tantousya_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            ItemObj = {"事業者 - 事業者№", "Str_Entrepreneur_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' Uses the same lookup arguments as the office, final-disposal place,
                            ' trustee, destination office, disposal trustee, transshipment and
                            ' performed-disposal number columns, but the helper is called once for
                            ' each such column.
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 7
                            ItemObj = {"事業者 - 名称", "Str_Entrepreneur_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 8
                            ItemObj = {"事業者 - 郵便番号", "Str_Entrepreneur_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 9
                            ItemObj = {"事業者 - 電話番号", "Str_Entrepreneur_TelNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 10
                            ItemObj = {"事業者 - 住所(上段)", "Str_Entrepreneur_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 11
                            ItemObj = {"事業者 - 住所(下段)", "Str_Entrepreneur_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 12
                            ItemObj = {"事業場 - 事業場№", "Str_Office_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 13
                            ItemObj = {"事業場 - 名称", "Str_Office_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 14
                            ItemObj = {"事業場 - 郵便番号", "Str_Office_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 15
                            ItemObj = {"事業場 - 電話番号", "Str_Office_TelNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 16
                            ItemObj = {"事業場 - 所在地(上段)", "Str_Office_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 17
                            ItemObj = {"事業場 - 所在地(下段)", "Str_Office_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 18
                            ' This group flag and every Bln_ field after it are exported with an
                            ' empty eighth element and "@" as the ninth, exactly like plain text
                            ' columns. Nothing in the array itself marks them as flags.
                            ItemObj = {"産業廃棄物 - 種類(普通の産業廃棄物)", "Bln_IndustrialWaste_Kind_ALL_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 19
                            ' Cases 19 to 42 form the ordinary-waste checkbox group. The numbered
                            ' waste codes run in ascending code order and are followed by two free
                            ' slots. Each slot is a flag column immediately followed by its name
                            ' column.
                            ItemObj = {"普通の産業廃棄物 - 0100 燃えがら", "Bln_IndustrialWaste_Kind1_0100", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 20
                            ItemObj = {"普通の産業廃棄物 - 0200 汚泥", "Bln_IndustrialWaste_Kind1_0200", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 21
                            ItemObj = {"普通の産業廃棄物 - 0300 廃油", "Bln_IndustrialWaste_Kind1_0300", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 22
                            ItemObj = {"普通の産業廃棄物 - 0400 廃酸", "Bln_IndustrialWaste_Kind1_0400", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 23
                            ItemObj = {"普通の産業廃棄物 - 0500 廃アルカリ", "Bln_IndustrialWaste_Kind1_0500", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 24
                            ItemObj = {"普通の産業廃棄物 - 0600 廃プラスチック類", "Bln_IndustrialWaste_Kind1_0600", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 25
                            ItemObj = {"普通の産業廃棄物 - 0700 紙くず", "Bln_IndustrialWaste_Kind1_0700", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 26
                            ItemObj = {"普通の産業廃棄物 - 0800 木くず", "Bln_IndustrialWaste_Kind1_0800", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 27
                            ItemObj = {"普通の産業廃棄物 - 0900 繊維くず", "Bln_IndustrialWaste_Kind1_0900", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 28
                            ItemObj = {"普通の産業廃棄物 - 1000 動植物性残さ", "Bln_IndustrialWaste_Kind1_1000", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 29
                            ItemObj = {"普通の産業廃棄物 - 1100 ゴムくず", "Bln_IndustrialWaste_Kind1_1100", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 30
                            ItemObj = {"普通の産業廃棄物 - 1200 金属くず", "Bln_IndustrialWaste_Kind1_1200", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 31
                            ItemObj = {"普通の産業廃棄物 - 1300 ガラス・コンクリート・陶磁器くず", "Bln_IndustrialWaste_Kind1_1300", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 32
                            ItemObj = {"普通の産業廃棄物 - 1400 鉱さい", "Bln_IndustrialWaste_Kind1_1400", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 33
                            ItemObj = {"普通の産業廃棄物 - 1500 がれき類", "Bln_IndustrialWaste_Kind1_1500", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 34
                            ItemObj = {"普通の産業廃棄物 - 1600 家畜のふん尿", "Bln_IndustrialWaste_Kind1_1600", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 35
                            ItemObj = {"普通の産業廃棄物 - 1700 家畜の死体", "Bln_IndustrialWaste_Kind1_1700", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 36
                            ItemObj = {"普通の産業廃棄物 - 1800 ばいじん", "Bln_IndustrialWaste_Kind1_1800", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 37
                            ItemObj = {"普通の産業廃棄物 - 1900 13号廃棄物", "Bln_IndustrialWaste_Kind1_1900", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 38
                            ItemObj = {"普通の産業廃棄物 - 4000 動物系固形不要物", "Bln_IndustrialWaste_Kind1_4000", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 39
                            ItemObj = {"普通の産業廃棄物 - 追加項目1", "Bln_IndustrialWaste_Kind1_Space1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 40
                            ItemObj = {"普通の産業廃棄物 - 追加項目1(名前)", "Str_IndustrialWaste_Kind1_Space1_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 41
                            ItemObj = {"普通の産業廃棄物 - 追加項目2", "Bln_IndustrialWaste_Kind1_Space2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 42
                            ItemObj = {"普通の産業廃棄物 - 追加項目2(名前)", "Str_IndustrialWaste_Kind1_Space2_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 43
                            ' Group flag for the special-control block, which runs through Case
                            ' 69. Its four free slots at the end use the same flag-then-name
                            ' pairing as the ordinary group.
                            ItemObj = {"産業廃棄物 - 種類(特別管理産業廃棄物)", "Bln_IndustrialWaste_Kind_ALL_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 44
                            ItemObj = {"特別管理産業廃棄物 - 7000 引火性廃油", "Bln_IndustrialWaste_Kind2_7000", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 45
                            ItemObj = {"特別管理産業廃棄物 - 7010 引火性廃油(有害)", "Bln_IndustrialWaste_Kind2_7010", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 46
                            ItemObj = {"特別管理産業廃棄物 - 7100 強酸", "Bln_IndustrialWaste_Kind2_7100", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 47
                            ItemObj = {"特別管理産業廃棄物 - 7110 強酸(有害)", "Bln_IndustrialWaste_Kind2_7110", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 48
                            ItemObj = {"特別管理産業廃棄物 - 7200 強アルカリ", "Bln_IndustrialWaste_Kind2_7200", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 49
                            ItemObj = {"特別管理産業廃棄物 - 7210 強アルカリ(有害)", "Bln_IndustrialWaste_Kind2_7210", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 50
                            ItemObj = {"特別管理産業廃棄物 - 7300 感染性廃棄物", "Bln_IndustrialWaste_Kind2_7300", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 51
                            ItemObj = {"特別管理産業廃棄物 - 7410 PCB等", "Bln_IndustrialWaste_Kind2_7410", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 52
                            ItemObj = {"特別管理産業廃棄物 - 7421 廃石綿等", "Bln_IndustrialWaste_Kind2_7421", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 53
                            ItemObj = {"特別管理産業廃棄物 - 7422 指定下水汚泥", "Bln_IndustrialWaste_Kind2_7422", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 54
                            ItemObj = {"特別管理産業廃棄物 - 7423 鉱さい(有害)", "Bln_IndustrialWaste_Kind2_7423", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 55
                            ItemObj = {"特別管理産業廃棄物 - 7424 燃えがら(有害)", "Bln_IndustrialWaste_Kind2_7424", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 56
                            ItemObj = {"特別管理産業廃棄物 - 7425 廃油(有害)", "Bln_IndustrialWaste_Kind2_7425", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 57
                            ItemObj = {"特別管理産業廃棄物 - 7426 汚泥(有害)", "Bln_IndustrialWaste_Kind2_7426", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 58
                            ItemObj = {"特別管理産業廃棄物 - 7427 廃酸(有害)", "Bln_IndustrialWaste_Kind2_7427", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 59
                            ItemObj = {"特別管理産業廃棄物 - 7428 廃アルカリ(有害)", "Bln_IndustrialWaste_Kind2_7428", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 60
                            ItemObj = {"特別管理産業廃棄物 - 7429 ばいじん(有害)", "Bln_IndustrialWaste_Kind2_7429", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 61
                            ItemObj = {"特別管理産業廃棄物 - 7430 13号廃棄物(有害)", "Bln_IndustrialWaste_Kind2_7430", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 62
                            ItemObj = {"特別管理産業廃棄物 - 追加項目1", "Bln_IndustrialWaste_Kind2_Space1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 63
                            ItemObj = {"特別管理産業廃棄物 - 追加項目1(名前)", "Str_IndustrialWaste_Kind2_Space1_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 64
                            ItemObj = {"特別管理産業廃棄物 - 追加項目2", "Bln_IndustrialWaste_Kind2_Space2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 65
                            ItemObj = {"特別管理産業廃棄物 - 追加項目2(名前)", "Str_IndustrialWaste_Kind2_Space2_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 66
                            ItemObj = {"特別管理産業廃棄物 - 追加項目3", "Bln_IndustrialWaste_Kind2_Space3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 67
                            ItemObj = {"特別管理産業廃棄物 - 追加項目3(名前)", "Str_IndustrialWaste_Kind2_Space3_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 68
                            ItemObj = {"特別管理産業廃棄物 - 追加項目4", "Bln_IndustrialWaste_Kind2_Space4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 69
                            ItemObj = {"特別管理産業廃棄物 - 追加項目4(名前)", "Str_IndustrialWaste_Kind2_Space4_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 70
                            ' Quantity, packing, hazardous-substance, disposal-method and remarks
                            ' values are each split into upper, (middle,) and lower string fields.
                            ' Every row is exported as a column of its own rather than being
                            ' joined into one.
                            ItemObj = {"産業廃棄物 - 数量(上段)", "Str_Kind_Suu1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 71
                            ItemObj = {"産業廃棄物 - 数量(下段)", "Str_Kind_Suu2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 72
                            ItemObj = {"産業廃棄物 - 荷姿(上段)", "Str_Kind_Nisugata1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 73
                            ItemObj = {"産業廃棄物 - 荷姿(下段)", "Str_Kind_Nisugata2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 74
                            ItemObj = {"産業廃棄物 - 産業廃棄物の名称", "Str_Kind_SangyouHaikibutu_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 75
                            ' A slash ("斜線") flag sits just before the text rows it belongs to.
                            ' The same ordering recurs for remarks, intermediate treatment, each
                            ' trustee and office block, transshipment, and both commission blocks.
                            ItemObj = {"産業廃棄物 - 有害物質等の斜線", "Bln_Kind_YuugaiBussitu_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 76
                            ItemObj = {"産業廃棄物 - 有害物質等(上段)", "Str_Kind_YuugaiBussitu1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 77
                            ItemObj = {"産業廃棄物 - 有害物質等(下段)", "Str_Kind_YuugaiBussitu2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 78
                            ItemObj = {"産業廃棄物 - 処分方法(上段)", "Str_Kind_SyobunHouhou1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 79
                            ItemObj = {"産業廃棄物 - 処分方法(下段)", "Str_Kind_SyobunHouhou2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 80
                            ItemObj = {"産業廃棄物 - 備考・通信欄の斜線", "Bln_Kind_Bikou_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 81
                            ItemObj = {"産業廃棄物 - 備考・通信欄(上段)", "Str_Kind_Bikou1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 82
                            ItemObj = {"産業廃棄物 - 備考・通信欄(中段)", "Str_Kind_Bikou2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 83
                            ItemObj = {"産業廃棄物 - 備考・通信欄(下段)", "Str_Kind_Bikou3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 84
                            ItemObj = {"中間処理産業廃棄物 - 帳簿記載のとおり", "Bln_IntermediateTreatmentIndustrialWaste_Check1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 85
                            ItemObj = {"中間処理産業廃棄物 - 当欄記載のとおり", "Bln_IntermediateTreatmentIndustrialWaste_Check2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 86
                            ItemObj = {"中間処理産業廃棄物 - 斜線", "Bln_IntermediateTreatmentIndustrialWaste_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 87
                            ' Long headings such as this one are passed as they are; nothing in
                            ' this constructor shortens them.
                            ItemObj = {"中間処理産業廃棄物 - 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)(上段)", "Str_IntermediateTreatmentIndustrialWaste_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 88
                            ItemObj = {"中間処理産業廃棄物 - 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)(下段)", "Str_IntermediateTreatmentIndustrialWaste_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 89
                            ItemObj = {"最終処分の場所 - 委託契約書記載のとおり", "Bln_PlaceFinalDisposal_Check1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 90
                            ItemObj = {"最終処分の場所 - 当欄記載のとおり", "Bln_PlaceFinalDisposal_Check2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 91
                            ItemObj = {"最終処分の場所 - 場所No", "Str_PlaceFinalDisposal_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 92
                            ItemObj = {"最終処分の場所 - 名称", "Str_PlaceFinalDisposal_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 93
                            ItemObj = {"最終処分の場所 - 所在地", "Str_PlaceFinalDisposal_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 94
                            ItemObj = {"最終処分の場所 - 電話番号", "Str_PlaceFinalDisposal_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 95
                            ItemObj = {"運搬受託者 - 斜線", "Bln_ConveyanceTrustee_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 96
                            ItemObj = {"運搬受託者 - 運搬受託者No", "Str_ConveyanceTrustee_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 97
                            ItemObj = {"運搬受託者 - 名称", "Str_ConveyanceTrustee_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 98
                            ItemObj = {"運搬受託者 - 郵便番号", "Str_ConveyanceTrustee_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 99
                            ItemObj = {"運搬受託者 - 電話番号", "Str_ConveyanceTrustee_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 100
                            ItemObj = {"運搬受託者 - 住所(上段)", "Str_ConveyanceTrustee_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 101
                            ItemObj = {"運搬受託者 - 住所(下段)", "Str_ConveyanceTrustee_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 102
                            ItemObj = {"運搬先の事業場 - 斜線", "Bln_ConveyanceTrustee_Office_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 103
                            ItemObj = {"運搬先の事業場 - 事業場No", "Str_ConveyanceTrustee_Office_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 104
                            ItemObj = {"運搬先の事業場 - 名称", "Str_ConveyanceTrustee_Office_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 105
                            ItemObj = {"運搬先の事業場 - 郵便番号", "Str_ConveyanceTrustee_Office_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 106
                            ItemObj = {"運搬先の事業場 - 電話番号", "Str_ConveyanceTrustee_Office_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 107
                            ItemObj = {"運搬先の事業場 - 所在地(上段)", "Str_ConveyanceTrustee_Office_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 108
                            ItemObj = {"運搬先の事業場 - 所在地(下段)", "Str_ConveyanceTrustee_Office_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 109
                            ItemObj = {"処分受託者 - 斜線", "Bln_DisposalTrustee_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 110
                            ItemObj = {"処分受託者 - 処分受託者No", "Str_DisposalTrustee_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 111
                            ItemObj = {"処分受託者 - 名称", "Str_DisposalTrustee_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 112
                            ItemObj = {"処分受託者 - 郵便番号", "Str_DisposalTrustee_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 113
                            ItemObj = {"処分受託者 - 電話番号", "Str_DisposalTrustee_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 114
                            ItemObj = {"処分受託者 - 住所(上段)", "Str_DisposalTrustee_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 115
                            ItemObj = {"処分受託者 - 住所(下段)", "Str_DisposalTrustee_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 116
                            ItemObj = {"積替え又は保管 - 斜線", "Bln_DisposalTrustee_Transshipment_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 117
                            ItemObj = {"積替え又は保管 - 積替えNo", "Str_DisposalTrustee_Transshipment_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 118
                            ItemObj = {"積替え又は保管 - 名称", "Str_DisposalTrustee_Transshipment_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 119
                            ItemObj = {"積替え又は保管 - 郵便番号", "Str_DisposalTrustee_Transshipment_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 120
                            ItemObj = {"積替え又は保管 - 電話番号", "Str_DisposalTrustee_Transshipment_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 121
                            ItemObj = {"積替え又は保管 - 所在地(上段)", "Str_DisposalTrustee_Transshipment_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 122
                            ItemObj = {"積替え又は保管 - 所在地(下段)", "Str_DisposalTrustee_Transshipment_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 123
                            ItemObj = {"運搬の受託 - 斜線", "Bln_TrustOfConveyance_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 124
                            ItemObj = {"運搬の受託 - 受託者の氏名又は名称", "Str_TrustOfConveyance_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 125
                            ItemObj = {"運搬の受託 - 運搬担当者の氏名", "Str_TrustOfConveyance_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 126
                            ' Completion dates use the same yyyy/MM/dd and yyyy/mm/dd pair as the
                            ' grant date in Case 1.
                            ItemObj = {"運搬の受託 - 運搬終了年月日", "Date_TrustOfConveyance_Day", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 127
                            ItemObj = {"運搬の受託 - 有価物拾集量", "Str_TrustOfConveyance_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 128
                            ItemObj = {"処分の委託 - 斜線", "Bln_CommissionOfDisposal_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 129
                            ItemObj = {"処分の委託 - 受託者の氏名又は名称", "Str_CommissionOfDisposal_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 130
                            ItemObj = {"処分の委託 - 処分担当者の氏名", "Str_CommissionOfDisposal_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 131
                            ItemObj = {"処分の委託 - 処分終了年月日", "Date_CommissionOfDisposal_Day1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 132
                            ItemObj = {"処分の委託 - 最終処分終了年月日", "Date_CommissionOfDisposal_Day2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 133
                            ItemObj = {"最終処分を行った場所 - 場所No", "Str_PlaceWhichPerformedFinalDisposal_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            m_ItemNameValueInfo = NSDOItem.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, Mdl_Common.StrPub_Field_Name_No)
                        Case 134
                            ItemObj = {"最終処分を行った場所 - 名称", "Str_PlaceWhichPerformedFinalDisposal_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 135
                            ItemObj = {"最終処分を行った場所 - 住所", "Str_PlaceWhichPerformedFinalDisposal_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 136
                            ItemObj = {"最終処分を行った場所 - 電話番号", "Str_PlaceWhichPerformedFinalDisposal_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 137
                            ' The three collation-check columns (B2, D and E slips) are dates, not
                            ' flags, so they carry the date format pair rather than "@".
                            ItemObj = {"照合確認 - B2票", "Date_CollationCheck_Day1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 138
                            ItemObj = {"照合確認 - D票", "Date_CollationCheck_Day2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 139
                            ItemObj = {"照合確認 - E票", "Date_CollationCheck_Day3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 140
                            ItemObj = {"発行フラグ", "Bln_DenpyouPrint", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 141
                            ' Cases 141 and 142 both read the same DataInputLastDay field. The
                            ' first renders the date only. The second adds the time and is the
                            ' only entry whose last element is False.
                            ItemObj = {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 142
                            ItemObj = {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        Case 143
                            ' Cases 143 to 148 are appended after the update-date columns rather
                            ' than beside their related groups. For example, code 7440 sits at
                            ' column 143, away from the other special-control codes at 44 to 69.
                            ' Appending keeps every existing column position; inserting a case
                            ' earlier would shift the ColNo of every later item by one.
                            ItemObj = {"特別管理産業廃棄物 - 7440 廃水銀等", "Bln_IndustrialWaste_Kind2_7440", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 144
                            ' Cases 144 to 147 are remarks-area flags backed by a separate Kind3
                            ' field set, not by the Kind1 or Kind2 checkbox fields.
                            ItemObj = {"備考・通信欄 - 水銀使用製品産業廃棄物", "Bln_IndustrialWaste_Kind3_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 145
                            ItemObj = {"備考・通信欄 - 水銀含有ばいじん等", "Bln_IndustrialWaste_Kind3_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 146
                            ItemObj = {"備考・通信欄 - 石綿含有産業廃棄物", "Bln_IndustrialWaste_Kind3_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 147
                            ItemObj = {"備考・通信欄 - 特定産業廃棄物", "Bln_IndustrialWaste_Kind3_4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 148
                            ' This is the last defined case. A new column would take Case 149,
                            ' placed before Case Else, and would become column 149.
                            ItemObj = {"伝票様式", "Str_DenpyouSubKind", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case Else
                            ' Exit Do runs before ReDim, so no empty trailing element is created.
                            ' With cases 0 to 148, Items ends with upper bound 148, which is 149
                            ' elements.
                            Exit Do
                    End Select

                    ' Items grows by one slot on each pass. ReDim Preserve allocates a new array
                    ' and copies the existing references across, so earlier items survive.
                    ' Building 149 columns means 149 successive reallocations.
                    ReDim Preserve Items(Num)
                    ' The NSDOut_ItemName constructor interprets the raw array by position.
                    ' Reordering elements within a case's array changes what each value means, not
                    ' just where it sits.
                    Items(Num) = New NSDOut_ItemName(ItemObj)
                    ' When the constructed item has a null or empty DispName, OutName is copied
                    ' into it, so an item ends up with a display name whenever OutName is set.
                    If String.IsNullOrEmpty(Items(Num).DispName) Then Items(Num).DispName = Items(Num).OutName
                    ' ColNo is assigned after construction, overriding anything the constructor
                    ' set. Column numbering therefore comes solely from case order.
                    Items(Num).ColNo = ColNo
                    ' Only the nine link cases replace ValueInfo. For the other 140 items,
                    ' whatever the NSDOut_ItemName constructor left in ValueInfo stays in place.
                    If m_ItemNameValueInfo IsNot Nothing Then Items(Num).ValueInfo = m_ItemNameValueInfo
                    ' Both counters advance together after the item is stored. The next pass
                    ' therefore looks up the next case and writes to the next, not-yet-allocated
                    ' index.
                    ColNo += 1
                    Num += 1
                Loop
                ' Releases the helper reference once every link lookup has run. None of the items
                ' stored in Items refers to the helper variable itself.
                NSDOItem = Nothing
            Catch ex As Exception
                ' Throw with no argument rethrows the original exception with its stack trace
                ' intact. Because the constructor does not complete, the partly filled Items array
                ' is never seen by a caller.
                Throw
            End Try
        End Sub
    End Class
#End Region

End Class
