' Builds a fixed table of output columns for a construction-waste manifest record: 207 entries,
' each pairing a Japanese heading with the record field it reads and its format settings. The
' constructor of the nested class walks an index upward from 0 and takes the matching definition
' from one Select block. It wraps that definition in an NSDOut_ItemName, stores it in the Items
' array and gives it a column number equal to its index. Eight link-number entries also receive a
' ValueInfo obtained from a temporary NSDOut_ItemNameInfo. The first index with no case ends the
' loop, so the case numbers fix both the order and the count of the columns.
Partial Public Class NSDSystemTable
    Implements IDisposable

    Partial Public Class NSDOut_IndustrialWaste_Construction_Relation_Waste_Data_InfoInfo
        ''' <summary>
        ''' Takes no arguments and fills Items in one pass. The case number of each definition below
        ''' becomes both its slot in Items and its ColNo, so renumbering a case moves that item to a
        ''' different position and column.
        ''' </summary>
        Public Sub New()
            ' Everything, including the lookups, runs inside this Try, and the Catch below
            ' discards the exception. If the NSDOut_ItemName constructor or a lookup throws, the
            ' constructor still returns normally, Items keeps only the entries finished before the
            ' failure, and the caller gets no error.
            Try
                ' Index selects the case to build and is also the array slot. It starts at 0, so
                ' the first definition lands in Items(0).
                Dim Index As Integer = 0
                ' Col starts at 0 and is advanced in step with Index on every pass, so the two
                ' never differ and each entry's ColNo equals its position in Items. For example,
                ' the 年月日 entry at index 1 gets column 1.
                Dim Col As Integer = 0

                ' A single NSDOut_ItemNameInfo serves all eight link lookups in the loop. It is
                ' created before the loop so that cases needing a ValueInfo can call
                ' GetItemNameValueInfo_LinkData on it, and it is released after the loop ends.
                Dim ItemNameInfo As New NSDOut_ItemNameInfo
                ' Each pass handles one index: choose its definition, append it to Items, set its
                ' column, then advance. The loop has no bound of its own and ends only through the
                ' Exit Do in Case Else or through an exception.
                Do
                    ' This local is declared inside the loop with an explicit Nothing initialiser,
                    ' so it starts empty on every pass. In Visual Basic, a local declared in a
                    ' loop body without an initialiser keeps its value from the previous
                    ' iteration.
                    Dim NewItem As Object() = Nothing
                    ' The reset matters most here, because only eight cases assign ValueInfo.
                    ' Without the = Nothing, an ordinary entry that follows a link entry (index 4
                    ' after index 3, for instance) would inherit the previous pass's ValueInfo and
                    ' have it attached below.
                    Dim ValueInfo As NSDOut_ItemName_ValueInfo = Nothing
                    ' Every definition is a ten-element Object array in the same layout: heading,
                    ' field name, two -1 values, an empty string, NSD_OutItemRunStyle.Run_Normal,
                    ' 0, a .NET format string, a second format string and a Boolean. Each array is
                    ' passed whole to the NSDOut_ItemName constructor.
                    Select Case Index
                        ' Case numbers must run 0, 1, 2 and so on without gaps. The first index
                        ' that matches no case falls into Case Else and stops the loop, so a
                        ' missing number silently drops that entry and every entry after it. For
                        ' example, deleting Case 100 without renumbering leaves only the 100
                        ' entries 0 to 99.
                        Case 0
                            ' Index 0 takes its field name from the shared constant
                            ' StrPub_Field_Name_JisyaDenpyouNo, as do the last two entries; all
                            ' other entries use quoted field-name literals.
                            NewItem = New Object() {"自社伝票№", StrPub_Field_Name_JisyaDenpyouNo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            ' Date entries differ from the rest only in the two format elements.
                            ' They carry "yyyy/MM/dd", a .NET pattern in which MM is the month and
                            ' mm would be minutes, paired with "yyyy/mm/dd" in the next slot.
                            ' Non-date entries carry "" and "@" in those two slots.
                            NewItem = New Object() {"年月日", "Date_GrantDay", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 2
                            NewItem = New Object() {"交付番号", "Str_GrantNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            ' Index 3 is the first of eight link-number entries. Its ValueInfo
                            ' comes from TableNo.Tbl_Tantousya keyed on StrPub_Field_Name_No, and
                            ' it is the only entry tied to that table; the other seven link
                            ' entries use TableNo.Tbl_PBInfo.
                            NewItem = New Object() {"交付担当者No", "Str_GrantTantousya_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' The call goes to the ItemNameInfo created before the loop. Its
                            ' result waits in ValueInfo until the step after the Select attaches
                            ' it to Items(3).
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_Tantousya, StrPub_Field_Name_No)
                        Case 4
                            ' Indexes 4 and 5 hold the affiliation and name text shown beside the
                            ' number at index 3; they get no ValueInfo of their own.
                            NewItem = New Object() {"交付担当者 - 所属", "Str_GrantSyozoku", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            NewItem = New Object() {"交付担当者 - 氏名", "Str_Tantousya_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            ' Indexes 6 and 7 are plain text fields (reference number and
                            ' prior-consultation details) with no lookup and the default text
                            ' formats.
                            NewItem = New Object() {"整理番号", "Str_ReferenceNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 7
                            NewItem = New Object() {"事前協議　番号/年月日等", "Str_GrantPriorConsultation", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 8
                            ' Indexes 8 to 13 describe the business operator (事業者): link number,
                            ' name, postcode, address, a second name field and phone. Only the
                            ' link number at index 8 receives a ValueInfo, built from
                            ' TableNo.Tbl_PBInfo.
                            NewItem = New Object() {"事業者 - 事業者No", "Str_Entrepreneur_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 9
                            NewItem = New Object() {"事業者 - 事業者", "Str_Entrepreneur_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 10
                            NewItem = New Object() {"事業者 - 郵便番号", "Str_Entrepreneur_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 11
                            NewItem = New Object() {"事業者 - 住所", "Str_Entrepreneur_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 12
                            NewItem = New Object() {"事業者 - 氏名又は名称", "Str_Entrepreneur_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 13
                            NewItem = New Object() {"事業者 - 電話番号", "Str_Entrepreneur_TelNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 14
                            ' Indexes 14 to 19 repeat the same six-part layout for the business
                            ' site (事業場). Again, only the link number at index 14 receives a
                            ' Tbl_PBInfo ValueInfo.
                            NewItem = New Object() {"事業場 - 事業場No", "Str_Office_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 15
                            NewItem = New Object() {"事業場 - 事業場", "Str_Office_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 16
                            NewItem = New Object() {"事業場 - 郵便番号", "Str_Office_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 17
                            NewItem = New Object() {"事業場 - 住所", "Str_Office_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 18
                            NewItem = New Object() {"事業場 - 氏名又は名称", "Str_Office_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 19
                            NewItem = New Object() {"事業場 - 電話番号", "Str_Office_TelNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 20
                            ' Index 20 is a single unit setting that precedes the whole waste-type
                            ' block. It is the first Int_ field and, like every non-date entry,
                            ' carries the "" and "@" formats.
                            NewItem = New Object() {"産業廃棄物の種類 - 単位", "Int_IndustrialWaste_UnitNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 21
                            ' From index 21, the stable-type (安定型) wastes come in pairs: a Bln_
                            ' field followed by its 数量 quantity field. Item k (01 to 08) therefore
                            ' sits at index 19 + 2k with its quantity at 20 + 2k; for example, 01
                            ' is at 21 and 08 is at 35, with its quantity at 36.
                            NewItem = New Object() {"安定型品目 - 01 コンクリートがら", "Bln_IndustrialWaste_StableType_01", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 22
                            NewItem = New Object() {"安定型品目 - 01 コンクリートがら(数量)", "Str_IndustrialWaste_StableType_01_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 23
                            NewItem = New Object() {"安定型品目 - 02 アスコンがら", "Bln_IndustrialWaste_StableType_02", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 24
                            NewItem = New Object() {"安定型品目 - 02 アスコンがら(数量)", "Str_IndustrialWaste_StableType_02_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 25
                            NewItem = New Object() {"安定型品目 - 03 その他がれき類", "Bln_IndustrialWaste_StableType_03", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 26
                            NewItem = New Object() {"安定型品目 - 03 その他がれき類(数量)", "Str_IndustrialWaste_StableType_03_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 27
                            NewItem = New Object() {"安定型品目 - 04 ガラス・陶磁器くず", "Bln_IndustrialWaste_StableType_04", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 28
                            NewItem = New Object() {"安定型品目 - 04 ガラス・陶磁器くず(数量)", "Str_IndustrialWaste_StableType_04_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 29
                            NewItem = New Object() {"安定型品目 - 05 廃プラスチック類", "Bln_IndustrialWaste_StableType_05", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 30
                            NewItem = New Object() {"安定型品目 - 05 廃プラスチック類(数量)", "Str_IndustrialWaste_StableType_05_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 31
                            NewItem = New Object() {"安定型品目 - 06 金属くず", "Bln_IndustrialWaste_StableType_06", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 32
                            NewItem = New Object() {"安定型品目 - 06 金属くず(数量)", "Str_IndustrialWaste_StableType_06_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 33
                            NewItem = New Object() {"安定型品目 - 07 混合（安定型のみ）", "Bln_IndustrialWaste_StableType_07", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 34
                            NewItem = New Object() {"安定型品目 - 07 混合（安定型のみ）(数量)", "Str_IndustrialWaste_StableType_07_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 35
                            NewItem = New Object() {"安定型品目 - 08 石綿含有産業廃棄物", "Bln_IndustrialWaste_StableType_08", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 36
                            NewItem = New Object() {"安定型品目 - 08 石綿含有産業廃棄物(数量)", "Str_IndustrialWaste_StableType_08_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}


                        Case 37
                            ' From 37, the extra stable items (追加項目1 to 4) take three slots each:
                            ' a Bln_ flag, a _Name text and a _Suu quantity. Extra item n starts
                            ' at 34 + 3n; for example, 追加項目4 starts at 46, and the group ends at
                            ' 48.
                            NewItem = New Object() {"安定型品目 - 09 追加項目1", "Bln_IndustrialWaste_StableType_09", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 38
                            NewItem = New Object() {"安定型品目 - 09 追加項目1(名前)", "Str_IndustrialWaste_StableType_09_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 39
                            NewItem = New Object() {"安定型品目 - 09 追加項目1(数量)", "Str_IndustrialWaste_StableType_09_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 40
                            NewItem = New Object() {"安定型品目 - 10 追加項目2", "Bln_IndustrialWaste_StableType_10", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 41
                            NewItem = New Object() {"安定型品目 - 10 追加項目2(名前)", "Str_IndustrialWaste_StableType_10_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 42
                            NewItem = New Object() {"安定型品目 - 10 追加項目2(数量)", "Str_IndustrialWaste_StableType_10_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 43
                            NewItem = New Object() {"安定型品目 - 11 追加項目3", "Bln_IndustrialWaste_StableType_11", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 44
                            NewItem = New Object() {"安定型品目 - 11 追加項目3(名前)", "Str_IndustrialWaste_StableType_11_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 45
                            NewItem = New Object() {"安定型品目 - 11 追加項目3(数量)", "Str_IndustrialWaste_StableType_11_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 46
                            NewItem = New Object() {"安定型品目 - 12 追加項目4", "Bln_IndustrialWaste_StableType_12", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 47
                            NewItem = New Object() {"安定型品目 - 12 追加項目4(名前)", "Str_IndustrialWaste_StableType_12_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 48
                            NewItem = New Object() {"安定型品目 - 12 追加項目4(数量)", "Str_IndustrialWaste_StableType_12_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 49
                            ' Managed-type (管理型) wastes 11 to 17 use the same pair layout from 49:
                            ' item m sits at 49 + 2(m − 11). For example, 17 is at 61 and its
                            ' quantity is at 62.
                            NewItem = New Object() {"管理型品目 - 11 建設汚泥", "Bln_IndustrialWaste_ManagedType_11", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 50
                            NewItem = New Object() {"管理型品目 - 11 建設汚泥(数量)", "Str_IndustrialWaste_ManagedType_11_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 51
                            NewItem = New Object() {"管理型品目 - 12 紙くず", "Bln_IndustrialWaste_ManagedType_12", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 52
                            NewItem = New Object() {"管理型品目 - 12 紙くず(数量)", "Str_IndustrialWaste_ManagedType_12_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 53
                            NewItem = New Object() {"管理型品目 - 13 木くず", "Bln_IndustrialWaste_ManagedType_13", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 54
                            NewItem = New Object() {"管理型品目 - 13 木くず(数量)", "Str_IndustrialWaste_ManagedType_13_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 55
                            NewItem = New Object() {"管理型品目 - 14 繊維くず", "Bln_IndustrialWaste_ManagedType_14", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 56
                            NewItem = New Object() {"管理型品目 - 14 繊維くず(数量)", "Str_IndustrialWaste_ManagedType_14_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 57
                            NewItem = New Object() {"管理型品目 - 15 廃石膏ボード", "Bln_IndustrialWaste_ManagedType_15", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 58
                            NewItem = New Object() {"管理型品目 - 15 廃石膏ボード(数量)", "Str_IndustrialWaste_ManagedType_15_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 59
                            NewItem = New Object() {"管理型品目 - 16 混合(管理型含む)", "Bln_IndustrialWaste_ManagedType_16", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 60
                            NewItem = New Object() {"管理型品目 - 16 混合(管理型含む)(数量)", "Str_IndustrialWaste_ManagedType_16_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 61
                            NewItem = New Object() {"管理型品目 - 17 石綿含有産業廃棄物", "Bln_IndustrialWaste_ManagedType_17", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 62
                            NewItem = New Object() {"管理型品目 - 17 石綿含有産業廃棄物(数量)", "Str_IndustrialWaste_ManagedType_17_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 63
                            ' Extra managed items 5 to 7 take three slots each, starting at 63, 66
                            ' and 69. Their label numbers (18 to 20, 追加項目5 to 7) continue the
                            ' stable group's sequence.
                            NewItem = New Object() {"管理型品目 - 18 追加項目5", "Bln_IndustrialWaste_ManagedType_18", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 64
                            NewItem = New Object() {"管理型品目 - 18 追加項目5(名前)", "Str_IndustrialWaste_ManagedType_18_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 65
                            NewItem = New Object() {"管理型品目 - 18 追加項目5(数量)", "Str_IndustrialWaste_ManagedType_18_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 66
                            NewItem = New Object() {"管理型品目 - 19 追加項目6", "Bln_IndustrialWaste_ManagedType_19", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 67
                            NewItem = New Object() {"管理型品目 - 19 追加項目6(名前)", "Str_IndustrialWaste_ManagedType_19_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 68
                            NewItem = New Object() {"管理型品目 - 19 追加項目6(数量)", "Str_IndustrialWaste_ManagedType_19_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 69
                            NewItem = New Object() {"管理型品目 - 20 追加項目7", "Bln_IndustrialWaste_ManagedType_20", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 70
                            NewItem = New Object() {"管理型品目 - 20 追加項目7(名前)", "Str_IndustrialWaste_ManagedType_20_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 71
                            NewItem = New Object() {"管理型品目 - 20 追加項目7(数量)", "Str_IndustrialWaste_ManagedType_20_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 72
                            ' Index 72 holds a single total weight or volume for the managed group
                            ' and has no Bln_ partner. This single entry breaks the pair rhythm,
                            ' so the next block starts at 73.
                            NewItem = New Object() {"管理型品目 - 総重量又は総容量", "Str_IndustrialWaste_ManagedType_Total_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 73
                            ' Specially managed waste (特別管理産廃) begins with item 21 as a
                            ' flag/quantity pair at 73 and 74. Extra items 8 to 12 follow in
                            ' three-slot groups starting at 75, 78, 81, 84 and 87, and the block
                            ' ends at 89.
                            NewItem = New Object() {"特別管理産廃 - 21 廃石綿等", "Bln_IndustrialWaste_ManagesSpecially_21", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 74
                            NewItem = New Object() {"特別管理産廃 - 21 廃石綿等(数量)", "Str_IndustrialWaste_ManagesSpecially_21_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 75
                            NewItem = New Object() {"特別管理産廃 - 22 追加項目8", "Bln_IndustrialWaste_ManagesSpecially_22", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 76
                            NewItem = New Object() {"特別管理産廃 - 22 追加項目8(名前)", "Str_IndustrialWaste_ManagesSpecially_22_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 77
                            NewItem = New Object() {"特別管理産廃 - 22 追加項目8(数量)", "Str_IndustrialWaste_ManagesSpecially_22_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 78
                            NewItem = New Object() {"特別管理産廃 - 23 追加項目9", "Bln_IndustrialWaste_ManagesSpecially_23", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 79
                            NewItem = New Object() {"特別管理産廃 - 23 追加項目9(名前)", "Str_IndustrialWaste_ManagesSpecially_23_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 80
                            NewItem = New Object() {"特別管理産廃 - 23 追加項目9(数量)", "Str_IndustrialWaste_ManagesSpecially_23_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 81
                            NewItem = New Object() {"特別管理産廃 - 24 追加項目10", "Bln_IndustrialWaste_ManagesSpecially_24", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 82
                            NewItem = New Object() {"特別管理産廃 - 24 追加項目10(名前)", "Str_IndustrialWaste_ManagesSpecially_24_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 83
                            NewItem = New Object() {"特別管理産廃 - 24 追加項目10(数量)", "Str_IndustrialWaste_ManagesSpecially_24_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 84
                            NewItem = New Object() {"特別管理産廃 - 25 追加項目11", "Bln_IndustrialWaste_ManagesSpecially_25", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 85
                            NewItem = New Object() {"特別管理産廃 - 25 追加項目11(名前)", "Str_IndustrialWaste_ManagesSpecially_25_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 86
                            NewItem = New Object() {"特別管理産廃 - 25 追加項目11(数量)", "Str_IndustrialWaste_ManagesSpecially_25_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 87
                            NewItem = New Object() {"特別管理産廃 - 26 追加項目12", "Bln_IndustrialWaste_ManagesSpecially_26", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 88
                            NewItem = New Object() {"特別管理産廃 - 26 追加項目12(名前)", "Str_IndustrialWaste_ManagesSpecially_26_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 89
                            NewItem = New Object() {"特別管理産廃 - 26 追加項目12(数量)", "Str_IndustrialWaste_ManagesSpecially_26_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 90
                            ' Form (形状) options 1 to 3 are single Bln_ entries at 90 to 92.
                            ' Options 4 to 7 each add a _Name text after their flag, filling 93 to
                            ' 100, and are labelled 追加項目13 and then 追加項目1 to 3.
                            NewItem = New Object() {"形状 - 1 固形型", "Bln_IndustrialWaste_Form_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 91
                            NewItem = New Object() {"形状 -  2 泥　状", "Bln_IndustrialWaste_Form_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 92
                            NewItem = New Object() {"形状 - 3 液　状", "Bln_IndustrialWaste_Form_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 93
                            NewItem = New Object() {"形状 - 4 追加項目13", "Bln_IndustrialWaste_Form_4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 94
                            NewItem = New Object() {"形状 - 4 追加項目13(名前)", "Str_IndustrialWaste_Form_4_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 95
                            NewItem = New Object() {"形状 - 5 追加項目1", "Bln_IndustrialWaste_Form_5", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 96
                            NewItem = New Object() {"形状 - 5 追加項目1(名前)", "Str_IndustrialWaste_Form_5_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 97
                            NewItem = New Object() {"形状 - 6 追加項目2", "Bln_IndustrialWaste_Form_6", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 98
                            NewItem = New Object() {"形状 - 6 追加項目2(名前)", "Str_IndustrialWaste_Form_6_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 99
                            NewItem = New Object() {"形状 - 7 追加項目3", "Bln_IndustrialWaste_Form_7", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 100
                            NewItem = New Object() {"形状 - 7 追加項目3(名前)", "Str_IndustrialWaste_Form_7_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 101
                            ' Packaging (荷姿) has the same shape: four plain flags at 101 to 104,
                            ' then three flag/name pairs at 105 to 110.
                            NewItem = New Object() {"荷姿 - 1 バラ", "Bln_IndustrialWaste_Nisugata_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 102
                            NewItem = New Object() {"荷姿 - 2 コンテナ", "Bln_IndustrialWaste_Nisugata_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 103
                            NewItem = New Object() {"荷姿 - 3 ドラム缶", "Bln_IndustrialWaste_Nisugata_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 104
                            NewItem = New Object() {"荷姿 - 4 袋", "Bln_IndustrialWaste_Nisugata_4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 105
                            NewItem = New Object() {"荷姿 - 5 追加項目1", "Bln_IndustrialWaste_Nisugata_5", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 106
                            NewItem = New Object() {"荷姿 - 5 追加項目1(名前)", "Str_IndustrialWaste_Nisugata_5_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 107
                            NewItem = New Object() {"荷姿 - 6 追加項目2", "Bln_IndustrialWaste_Nisugata_6", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 108
                            NewItem = New Object() {"荷姿 - 6 追加項目2(名前)", "Str_IndustrialWaste_Nisugata_6_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 109
                            NewItem = New Object() {"荷姿 - 7 追加項目3", "Bln_IndustrialWaste_Nisugata_7", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 110
                            NewItem = New Object() {"荷姿 - 7 追加項目3(名前)", "Str_IndustrialWaste_Nisugata_7_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 111
                            ' The four 斜線 entries (here, and at 128, 166 and 195) are Bln_ fields
                            ' whose names end in _Syasen. Each one sits directly before the
                            ' entries of the group it belongs to.
                            NewItem = New Object() {"中間処理産業廃棄物 - 斜線", "Bln_IntermediateTreatmentIndustrialWaste_Name_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 112
                            NewItem = New Object() {"中間処理産業廃棄物 - 管理票交付者　及び　管理票の交付番号", "Str_IntermediateTreatmentIndustrialWaste_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 113
                            ' Index 113 is an Int_ field whose heading itself lists the codes it
                            ' takes (0, 1, 2). The same convention appears at 116, 122, 134, 171
                            ' and 173, and all of these carry the "" and "@" formats like the text
                            ' fields.
                            NewItem = New Object() {"中間処理産業廃棄物 - 記載種類 (0:印刷なし 1:帳簿記載のとおり 2:当欄記載のとおり)", "Int_IntermediateTreatmentIndustrialWaste_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 114
                            ' Index 114 has a _LinkNo field name but gets no ValueInfo here,
                            ' unlike the eight link entries, so it keeps whatever ValueInfo its
                            ' NSDOut_ItemName constructor set. The same holds for index 182.
                            NewItem = New Object() {"最終処分の場所 - 所在地/名称No", "Str_PlaceFinalDisposal_Name_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 115
                            NewItem = New Object() {"最終処分の場所 - 所在地/名称", "Str_PlaceFinalDisposal_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 116
                            NewItem = New Object() {"最終処分の場所 - 記載種類 (0:印刷なし 1:委託契約書記載のとおり 2:当欄記載のとおり)", "Int_PlaceFinalDisposal_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 117
                            ' The first carrier block (運搬受託者(1)) spans 117 to 127. It holds a link
                            ' number with a Tbl_PBInfo ValueInfo, contact details, a coded
                            ' transshipment setting at 122, vehicle number and type, two signature
                            ' lines, and a completion date at 127.
                            NewItem = New Object() {"運搬受託者(1) - 運搬受託者No", "Str_ConveyanceTrustee_1_Code_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 118
                            NewItem = New Object() {"運搬受託者(1) - 郵便番号", "Str_ConveyanceTrustee_1_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 119
                            NewItem = New Object() {"運搬受託者(1) - 住所", "Str_ConveyanceTrustee_1_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 120
                            NewItem = New Object() {"運搬受託者(1) - 名称", "Str_ConveyanceTrustee_1_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 121
                            NewItem = New Object() {"運搬受託者(1) - 電話番号", "Str_ConveyanceTrustee_1_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 122
                            NewItem = New Object() {"運搬受託者(1) - 積替え・保管(0:印刷なし 1:有 2:無)", "Int_ConveyanceTrustee_1_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 123
                            NewItem = New Object() {"運搬受託者(1) - 収集運搬車両番号", "Str_ConveyanceTrustee_1_CarNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 124
                            NewItem = New Object() {"運搬受託者(1) - 車種", "Str_ConveyanceTrustee_1_CarKind", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 125
                            NewItem = New Object() {"運搬の受託(1) - 会社名及び運搬担当者名(署名又は受領印)(上段)", "Str_ConveyanceTrustee_1_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 126
                            NewItem = New Object() {"運搬の受託(1) - 会社名及び運搬担当者名(署名又は受領印)(下段)", "Str_ConveyanceTrustee_1_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 127
                            NewItem = New Object() {"運搬の受託(1) - 運搬終了年月日", "Date_ConveyanceTrustee_1_Day", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}

                        Case 128
                            ' The second carrier block spans 128 to 139. It opens with its 斜線 flag
                            ' and then mirrors the first block field for field at an offset of 12,
                            ' which is the first block's 11 entries plus this flag: 129
                            ' corresponds to 117, and 139 to 127.
                            NewItem = New Object() {"運搬受託者(2) - 斜線", "Bln_ConveyanceTrustee_2_Code_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 129
                            NewItem = New Object() {"運搬受託者(2) - 運搬受託者No", "Str_ConveyanceTrustee_2_Code_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 130
                            NewItem = New Object() {"運搬受託者(2) - 郵便番号", "Str_ConveyanceTrustee_2_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 131
                            NewItem = New Object() {"運搬受託者(2) - 住所", "Str_ConveyanceTrustee_2_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 132
                            NewItem = New Object() {"運搬受託者(2) - 名称", "Str_ConveyanceTrustee_2_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 133
                            NewItem = New Object() {"運搬受託者(2) - 電話番号", "Str_ConveyanceTrustee_2_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 134
                            NewItem = New Object() {"運搬受託者(2) - 積替え・保管(0:印刷なし 1:有 2:無)", "Int_ConveyanceTrustee_2_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 135
                            NewItem = New Object() {"運搬受託者(2) - 収集運搬車両番号", "Str_ConveyanceTrustee_2_CarNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 136
                            NewItem = New Object() {"運搬受託者(2) - 車種", "Str_ConveyanceTrustee_2_CarKind", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 137
                            NewItem = New Object() {"運搬の受託(2) - 会社名及び運搬担当者名(署名又は受領印)(上段)", "Str_ConveyanceTrustee_2_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 138
                            NewItem = New Object() {"運搬の受託(2) - 会社名及び運搬担当者名(署名又は受領印)(下段)", "Str_ConveyanceTrustee_2_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 139
                            NewItem = New Object() {"運搬の受託(2) - 運搬終了年月日", "Date_ConveyanceTrustee_2_Day", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}

                        Case 140
                            ' The destination site block (運搬先の事業場) spans 140 to 144: a link number
                            ' with a Tbl_PBInfo ValueInfo, then postcode, location, name and
                            ' phone.
                            NewItem = New Object() {"運搬先の事業場 - 事業場No", "Str_ConveyanceTrustee_Office_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 141
                            NewItem = New Object() {"運搬先の事業場 - 郵便番号", "Str_ConveyanceTrustee_Office_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 142
                            NewItem = New Object() {"運搬先の事業場 - 所在地", "Str_ConveyanceTrustee_Office_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 143
                            NewItem = New Object() {"運搬先の事業場 - 名称", "Str_ConveyanceTrustee_Office_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 144
                            NewItem = New Object() {"運搬先の事業場 - 電話番号", "Str_ConveyanceTrustee_Office_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 145
                            ' Intermediate treatment has three fixed flags (脱水, 焼却, 破砕) at 145 to
                            ' 147. Five flag/name pairs for 追加項目1 to 5 follow at 148 to 157.
                            NewItem = New Object() {"中間処理 - 1. 脱水", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 146
                            NewItem = New Object() {"中間処理 - 2. 焼却", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 147
                            NewItem = New Object() {"中間処理 - 3. 破砕", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 148
                            NewItem = New Object() {"中間処理 - 4. 追加項目1", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 149
                            NewItem = New Object() {"中間処理 - 4. 追加項目1(名前)", "Str_ConveyanceTrustee_Office_IntermediateTreatment_4_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 150
                            NewItem = New Object() {"中間処理 - 5. 追加項目2", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_5", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 151
                            NewItem = New Object() {"中間処理 - 5. 追加項目2(名前)", "Str_ConveyanceTrustee_Office_IntermediateTreatment_5_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 152
                            NewItem = New Object() {"中間処理 - 6. 追加項目3", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_6", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 153
                            NewItem = New Object() {"中間処理 - 6. 追加項目3(名前)", "Str_ConveyanceTrustee_Office_IntermediateTreatment_6_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 154
                            NewItem = New Object() {"中間処理 - 7. 追加項目4", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_7", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 155
                            NewItem = New Object() {"中間処理 - 7. 追加項目4(名前)", "Str_ConveyanceTrustee_Office_IntermediateTreatment_7_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 156
                            NewItem = New Object() {"中間処理 - 8. 追加項目5", "Bln_ConveyanceTrustee_Office_IntermediateTreatment_8", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 157
                            NewItem = New Object() {"中間処理 - 8. 追加項目5(名前)", "Str_ConveyanceTrustee_Office_IntermediateTreatment_8_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}


                        Case 158
                            ' The final disposal types 安定型, 管理型 and 遮断型 are three plain flags at
                            ' 158 to 160, with no name or quantity fields.
                            NewItem = New Object() {"最終処分 - 1. 安定型", "Bln_ConveyanceTrustee_Office_FinalDisposal_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 159
                            NewItem = New Object() {"最終処分 - 2. 管理型", "Bln_ConveyanceTrustee_Office_FinalDisposal_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 160
                            NewItem = New Object() {"最終処分 - 3. 遮断型", "Bln_ConveyanceTrustee_Office_FinalDisposal_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 161
                            ' The disposal contractor block spans 161 to 165: a link number with a
                            ' Tbl_PBInfo ValueInfo, followed by postcode, address, name and phone.
                            NewItem = New Object() {"処分受託者(処分業者) - 処分受託者No", "Str_DisposalTrustee_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 162
                            NewItem = New Object() {"処分受託者(処分業者) - 郵便番号", "Str_DisposalTrustee_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 163
                            NewItem = New Object() {"処分受託者(処分業者) - 住所", "Str_DisposalTrustee_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 164
                            NewItem = New Object() {"処分受託者(処分業者) - 名称", "Str_DisposalTrustee_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 165
                            NewItem = New Object() {"処分受託者(処分業者) - 電話番号", "Str_DisposalTrustee_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 166
                            ' The transshipment/storage block spans 166 to 173. It holds a 斜線 flag
                            ' and a link number at 167, which is the highest index given a
                            ' ValueInfo. Postcode, location and phone follow, then a coded 有価物拾集
                            ' setting, an actual quantity and a coded unit.
                            NewItem = New Object() {"積替え又は保管 - 斜線", "Bln_Transshipment_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 167
                            NewItem = New Object() {"積替え又は保管 - 積替え又は保管No", "Str_Transshipment_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 168
                            NewItem = New Object() {"積替え又は保管 - 郵便番号", "Str_Transshipment_ZipCode", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 169
                            NewItem = New Object() {"積替え又は保管 - 所在地", "Str_Transshipment_Address", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 170
                            NewItem = New Object() {"積替え又は保管 - 電話番号", "Str_Transshipment_Tel", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 171
                            NewItem = New Object() {"積替え又は保管 - 有価物拾集 (0:印刷なし 1:有 2:無)", "Int_Transshipment_No", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 172
                            NewItem = New Object() {"積替え又は保管 - 実績数量", "Str_Transshipment_Suu", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 173
                            NewItem = New Object() {"積替え又は保管 - 単位 (0:印刷なし 1:t 2:･3)", "Int_Transshipment_UnitNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 174
                            ' The receipt (受領, 174 to 176) and disposal (処分, 177 to 179)
                            ' acknowledgements share one shape: upper and lower signature lines,
                            ' then a date carrying the date formats.
                            NewItem = New Object() {"処分の委託(受領) - 会社名及び運搬担当者名(署名又は受領印)(上段)", "Str_CommissionOfDisposal_1_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 175
                            NewItem = New Object() {"処分の委託(受領) - 会社名及び運搬担当者名(署名又は受領印)(下段)", "Str_CommissionOfDisposal_1_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 176
                            NewItem = New Object() {"処分の委託(受領) - 受領日", "Date_CommissionOfDisposal_1_Date", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}

                        Case 177
                            NewItem = New Object() {"処分の委託(処分) - 会社名及び運搬担当者名(署名又は受領印)(上段)", "Str_CommissionOfDisposal_2_Name1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 178
                            NewItem = New Object() {"処分の委託(処分) - 会社名及び運搬担当者名(署名又は受領印)(下段)", "Str_CommissionOfDisposal_2_Name2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 179
                            NewItem = New Object() {"処分の委託(処分) - 処分終了日", "Date_CommissionOfDisposal_2_Date", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}

                        Case 180
                            ' Final disposal completion spans 180 to 184: a date, the confirmer,
                            ' then a number field and two location/name lines.
                            NewItem = New Object() {"最終処分終了日 - 年月日", "Date_ConveyanceTrustee_Office_FinalDisposal_Day", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 181
                            NewItem = New Object() {"最終処分終了日 - 確認者", "Str_ConveyanceTrustee_Office_FinalDisposal_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 182
                            NewItem = New Object() {"最終処分終了日 - 最終処分　所在地№", "Str_ConveyanceTrustee_Office_FinalDisposal_LinkNo", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 183
                            NewItem = New Object() {"最終処分終了日 - 最終処分　所在地1", "Str_ConveyanceTrustee_Office_FinalDisposal_Address1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 184
                            NewItem = New Object() {"最終処分終了日 - 最終処分　名称", "Str_ConveyanceTrustee_Office_FinalDisposal_Address2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 185
                            ' Ten free-text remark lines (追加記載事項), Str_Bikou_1 to Str_Bikou_10,
                            ' fill indexes and columns 185 to 194 in order.
                            NewItem = New Object() {"追加記載事項 - 1行目", "Str_Bikou_1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 186
                            NewItem = New Object() {"追加記載事項 - 2行目", "Str_Bikou_2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 187
                            NewItem = New Object() {"追加記載事項 - 3行目", "Str_Bikou_3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 188
                            NewItem = New Object() {"追加記載事項 - 4行目", "Str_Bikou_4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 189
                            NewItem = New Object() {"追加記載事項 - 5行目", "Str_Bikou_5", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 190
                            NewItem = New Object() {"追加記載事項 - 6行目", "Str_Bikou_6", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 191
                            NewItem = New Object() {"追加記載事項 - 7行目", "Str_Bikou_7", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 192
                            NewItem = New Object() {"追加記載事項 - 8行目", "Str_Bikou_8", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 193
                            NewItem = New Object() {"追加記載事項 - 9行目", "Str_Bikou_9", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 194
                            NewItem = New Object() {"追加記載事項 - 10行目", "Str_Bikou_10", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 195
                            ' The cross-check (照合確認) entries are a 斜線 flag for slip B1, followed
                            ' by name/date pairs for B1, B2, D and E at 196 to 203.
                            NewItem = New Object() {"照合確認 - B1票の斜線", "Bln_CollationCheck_Date_B1_Syasen", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}

                        Case 196
                            NewItem = New Object() {"照合確認 - B1票(名前)", "Str_CollationCheck_Date_B1_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 197
                            NewItem = New Object() {"照合確認 - B1票(年月日)", "Date_CollationCheck_Date_B1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 198
                            NewItem = New Object() {"照合確認 - B2票(名前)", "Str_CollationCheck_Date_B2_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 199
                            NewItem = New Object() {"照合確認 - B2票(年月日)", "Date_CollationCheck_Date_B2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 200
                            NewItem = New Object() {"照合確認 - D票(名前)", "Str_CollationCheck_Date_D_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 201
                            NewItem = New Object() {"照合確認 - D票(年月日)", "Date_CollationCheck_Date_D", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 202
                            NewItem = New Object() {"照合確認 - E票(名前)", "Str_CollationCheck_Date_E_Name", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 203
                            NewItem = New Object() {"照合確認 - E票(年月日)", "Date_CollationCheck_Date_E", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 204
                            ' Index 204, Bln_DenpyouPrint, is a flag carrying the plain "" and "@"
                            ' formats.
                            NewItem = New Object() {"発行フラグ", "Bln_DenpyouPrint", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 205
                            ' Indexes 205 and 206 read the same field,
                            ' StrPub_Field_Name_DataInputLastDay, into two columns. Index 205 uses
                            ' a date-only pattern, and 206 adds the 24-hour time (HH:mm:ss, where
                            ' mm is minutes in .NET).
                            NewItem = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 206
                            ' Index 206 is the only entry whose tenth element is False rather than
                            ' True.
                            NewItem = New Object() {"更新日時", StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        ' Case Else is first reached at Index 207, so a run without exceptions
                        ' always ends with exactly 207 entries (indexes 0 to 206). Exit Do leaves
                        ' before the ReDim below, so no empty trailing slot is created.
                        Case Else
                            Exit Do
                    End Select
                    ' ReDim Preserve grows Items to Index + 1 elements and keeps the earlier
                    ' entries. The array is resized on every pass, 207 times in all, and its upper
                    ' bound always equals the index of the entry just added.
                    ReDim Preserve Items(Index)
                    ' NewItem is never Nothing at this point. Every case that reaches this line
                    ' has assigned it, and the only path that leaves it unset is Case Else, which
                    ' exits first.
                    Items(Index) = New NSDOut_ItemName(NewItem)
                    ' When the NSDOut_ItemName built from the array leaves DispName Nothing or
                    ' empty, DispName falls back to the OutName value. Entries whose constructor
                    ' already set a display name keep it.
                    If String.IsNullOrEmpty(Items(Index).DispName) = True Then
                        Items(Index).DispName = Items(Index).OutName
                    End If
                    ' ColNo is assigned after construction, so any value the constructor gave it
                    ' is replaced. Since Col equals Index on every pass, Items(k).ColNo is k; for
                    ' example, the 発行フラグ entry at 204 gets column 204.
                    Items(Index).ColNo = Col

                    ' ValueInfo is attached only when the case set one, so all other entries keep
                    ' the ValueInfo their constructor left. With eight link cases, exactly eight
                    ' entries (3, 8, 14, 117, 129, 140, 161 and 167) receive one here.
                    If (ValueInfo Is Nothing) = False Then
                        Items(Index).ValueInfo = ValueInfo
                    End If

                    ' Col and Index advance together at the end of each pass, after the entry is
                    ' fully set up. Moving either increment above the assignments would shift the
                    ' ColNo or the array slot by one.
                    Col += 1
                    Index += 1
                Loop
                ' Releases the helper's reference once the loop finishes, since it was needed only
                ' for the GetItemNameValueInfo_LinkData calls. If an exception occurs, this line
                ' is skipped, but the local still goes out of scope when the constructor returns.
                ItemNameInfo = Nothing

            Catch ex As Exception

            End Try
        End Sub
    End Class

End Class
