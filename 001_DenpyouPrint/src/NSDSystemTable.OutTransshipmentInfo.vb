' Builds, in its constructor, the fixed column list used when this transshipment manifest data is
' written out. Each pass of a loop maps a row index to an Object array holding a display label, a
' field name, placeholder numbers, a run style and two format strings, then wraps it in an
' NSDOut_ItemName appended to Items. Each row's ColNo is its position in the loop. The rows
' holding a link number also get a ValueInfo fetched through one shared NSDOut_ItemNameInfo
' helper, pointing at either the Tantousya table or the PBInfo table by their No field. The list
' is complete once the first unmatched index ends the loop.
Partial Public Class NSDSystemTable
    Implements IDisposable

    Partial Public Class NSDOut_Manifest_IndustrialWaste_A_Transshipment_InfoInfo

        ''' <summary>
        ''' Fills Items with 122 entries, indexes 0 through 121, in the exact order of the Select
        ''' Case below. Nothing is returned and no exception escapes: if anything throws part way,
        ''' Items keeps only the rows appended before the failure and construction still completes.
        ''' </summary>
        Public Sub New()
            Try

                ' iRow picks the Select Case branch and the Items slot; iCol becomes the output
                ' column number. Both start at 0 and rise by one per pass together, so every row
                ' ends up with ColNo equal to its own index.
                Dim iRow As Integer = 0
                Dim iCol As Integer = 0

                ' A single helper instance serves all twelve link-number lookups in the loop and
                ' is dropped after the loop ends.
                Dim ItmNmInfoClass As NSDSystemTable.NSDOut_ItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                ' The loop has no exit condition of its own: it stops only when iRow reaches a
                ' value with no Case, or when something throws into the Catch below.
                Do While (True)
                    '********************************************

                    '項目名  DB項目名    出力フォーマット
                    Dim ItmNm As Object() = Nothing
                    ' Both locals are declared inside the loop and set to Nothing on every pass,
                    ' so a ValueInfo fetched for a link-number row cannot carry over into the
                    ' plain row that follows it.
                    Dim ItmNmVal As NSDSystemTable.NSDOut_ItemName_ValueInfo = Nothing


                    ' Case numbers must run without gaps from 0 upward. A skipped number sends
                    ' that index to Case Else, which ends the loop and silently drops every row
                    ' after the gap. Inserting a column therefore means renumbering every later
                    ' case, which also shifts each later row's ColNo by one.
                    Select Case iRow
                        ' Every array keeps the same ten-slot layout: label, field name, -1, -1,
                        ' empty string, run style, 0, a format using .NET date letters or an empty
                        ' string, a second format string, and a flag. The field name here comes
                        ' from a shared constant rather than a literal, so it follows whatever
                        ' that constant holds.
                        Case 0
                            ItmNm = New Object() {"自社伝票№", StrPub_Field_Name_JisyaDenpyouNo, -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Date rows give the eighth slot a pattern such as "yyyy/MM/dd", where
                        ' .NET reads MM as month, and the ninth slot "yyyy/mm/dd" instead of "@".
                        ' The same pair appears on rows 93, 98, 103, 108, 109 and 114 through 118
                        ' and on row 120.
                        Case 1
                            ItmNm = New Object() {"交付日付", "Date_GrantDay", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 2
                            ItmNm = New Object() {"交付番号", "Str_GrantNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            ItmNm = New Object() {"整理番号", "Str_ReferenceNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Row 4 is the only link-number row whose lookup targets Tbl_Tantousya.
                        ' The other eleven link rows all use Tbl_PBInfo, and every lookup passes
                        ' the same StrPub_Field_Name_No key.
                        Case 4
                            ItmNm = New Object() {"交付担当者No", "Str_GrantTantousya_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' The ValueInfo built here replaces, at the bottom of the loop,
                            ' whatever the NSDOut_ItemName constructor set for this row.
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_Tantousya, StrPub_Field_Name_No)
                        Case 5
                            ItmNm = New Object() {"交付担当者", "Str_Tantousya_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Rows 6 through 11 describe one party: a link number carrying a PBInfo
                        ' lookup, followed by name, postal code, telephone and a two-line address.
                        ' This layout repeats for the office group at 12 through 17 and for the
                        ' carrier and destination groups further down.
                        Case 6
                            ItmNm = New Object() {"事業者(排出者) - 事業者No", "Str_Entrepreneur_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' Like row 4, this link row receives a lookup ValueInfo. The name and
                            ' address rows after it get none, so they keep the constructor's
                            ' default.
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 7
                            ItmNm = New Object() {"事業者(排出者) - 名称", "Str_Entrepreneur_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 8
                            ItmNm = New Object() {"事業者(排出者) - 郵便番号", "Str_Entrepreneur_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 9
                            ItmNm = New Object() {"事業者(排出者) - 電話番号", "Str_Entrepreneur_TelNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 10
                            ItmNm = New Object() {"事業者(排出者) - 住所(上段)", "Str_Entrepreneur_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 11
                            ItmNm = New Object() {"事業者(排出者) - 住所(下段)", "Str_Entrepreneur_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 12
                            ItmNm = New Object() {"事業場(排出事業場) - 事業場No", "Str_Office_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' The office link number uses the same PBInfo table and key as the
                            ' entrepreneur link on row 6, so both lookups resolve against the same
                            ' table.
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 13
                            ItmNm = New Object() {"事業場(排出事業場) - 名称", "Str_Office_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 14
                            ItmNm = New Object() {"事業場(排出事業場) - 郵便番号", "Str_Office_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 15
                            ItmNm = New Object() {"事業場(排出事業場) - 電話番号", "Str_Office_TelNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 16
                            ItmNm = New Object() {"事業場(排出事業場) - 所在地(上段)", "Str_Office_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 17
                            ItmNm = New Object() {"事業場(排出事業場) - 所在地(下段)", "Str_Office_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Rows 18 through 25 are plain text rows with no lookup. The waste
                        ' quantity on row 20 is read with the text format "@" like the rest, not
                        ' as a number.
                        Case 18
                            ItmNm = New Object() {"産業廃棄物 - 種類(上段)", "Str_IndustrialWaste_Kind1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 19
                            ItmNm = New Object() {"産業廃棄物 - 種類(下段)", "Str_IndustrialWaste_Kind2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 20
                            ItmNm = New Object() {"産業廃棄物 - 数量(及び単位)", "Str_IndustrialWaste_Suu", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 21
                            ItmNm = New Object() {"産業廃棄物 - 荷姿", "Str_IndustrialWaste_Nisugata", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 22
                            ItmNm = New Object() {"産業廃棄物 - 産業廃棄物の名称", "Str_IndustrialWaste_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Fields whose names begin with Bln_, here and on rows 26 through 28, 32,
                        ' 33, 35, 42 through 44 and others below, still use the "@" text format
                        ' and the same flag as text rows. Nothing in this list treats them
                        ' differently.
                        Case 23
                            ItmNm = New Object() {"産業廃棄物 - 有害物質等の斜線", "Bln_IndustrialWaste_YuugaiBussitu_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 24
                            ItmNm = New Object() {"産業廃棄物 - 有害物質等", "Str_IndustrialWaste_YuugaiBussitu", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 25
                            ItmNm = New Object() {"産業廃棄物 - 処分方法", "Str_IndustrialWaste_SyobunHouhou", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 26
                            ItmNm = New Object() {"中間処理産業廃棄物 - 帳簿記載のとおり", "Bln_IntermediateTreatmentIndustrialWaste_1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 27
                            ItmNm = New Object() {"中間処理産業廃棄物 - 当欄記載のとおり", "Bln_IntermediateTreatmentIndustrialWaste_2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 28
                            ItmNm = New Object() {"中間処理産業廃棄物 - 中間処理産業廃棄物の斜線", "Bln_IntermediateTreatmentIndustrialWaste_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' This row has the longest label in the list. Like every other row, its
                        ' width or layout is not set here; the two -1 slots are identical in all
                        ' 122 rows.
                        Case 29
                            ItmNm = New Object() {"中間処理産業廃棄物 - 管理票交付者(処分委託者)の氏名又は名称及び管理票の交付番号(登録番号)", "Str_IntermediateTreatmentIndustrialWaste_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The final-disposal-place group starts with its own link number and
                        ' PBInfo lookup. Rows 32 and 33 hold a pair of Bln_ fields for the same
                        ' section.
                        Case 30
                            ItmNm = New Object() {"最終処分の場所 - 場所No", "Str_PlaceFinalDisposal_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 31
                            ItmNm = New Object() {"最終処分の場所 - 名称／電話番号", "Str_PlaceFinalDisposal_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 32
                            ItmNm = New Object() {"最終処分の場所 - 委託契約書記載のとおり", "Bln_PlaceFinalDisposal_1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 33
                            ItmNm = New Object() {"最終処分の場所 - 当欄記載のとおり", "Bln_PlaceFinalDisposal_2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 34
                            ItmNm = New Object() {"最終処分の場所 - 所在地", "Str_PlaceFinalDisposal_Address", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Rows 35 through 82 repeat one 16-row block three times, for carrier legs
                        ' 1, 2 and 3. Each block has a Bln_ row, a link-number row with a PBInfo
                        ' lookup, five contact rows, three more Bln_ rows, a second link-number
                        ' row with a lookup, and five destination-office contact rows. Changing
                        ' one leg usually means making the same change in the other two.
                        Case 35
                            ItmNm = New Object() {"運搬受託者(区間1) - 斜線", "Bln_ConveyanceTrustee_1_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' First carrier leg link number; its PBInfo lookup matches the one on rows
                        ' 52 and 68 for legs 2 and 3.
                        Case 36
                            ItmNm = New Object() {"運搬受託者(区間1) - 運搬受託者No", "Str_ConveyanceTrustee_1_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 37
                            ItmNm = New Object() {"運搬受託者(区間1) - 名称", "Str_ConveyanceTrustee_1_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 38
                            ItmNm = New Object() {"運搬受託者(区間1) - 郵便番号", "Str_ConveyanceTrustee_1_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 39
                            ItmNm = New Object() {"運搬受託者(区間1) - 電話番号", "Str_ConveyanceTrustee_1_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 40
                            ItmNm = New Object() {"運搬受託者(区間1) - 住所(上段)", "Str_ConveyanceTrustee_1_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 41
                            ItmNm = New Object() {"運搬受託者(区間1) - 住所(下段)", "Str_ConveyanceTrustee_1_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 42
                            ItmNm = New Object() {"運搬先の事業場1 - 斜線", "Bln_ConveyanceTrustee_1_Office_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 43
                            ItmNm = New Object() {"運搬先の事業場1 - 処分施設", "Bln_ConveyanceTrustee_1_Office_DisposalInstitution", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 44
                            ItmNm = New Object() {"運搬先の事業場1 - 積替保管", "Bln_ConveyanceTrustee_1_Office_TransshipmentStorage", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Each destination-office link number, on rows 45, 61 and 77, gets its own
                        ' PBInfo lookup separate from the carrier link just above it.
                        Case 45
                            ItmNm = New Object() {"運搬先の事業場1 - 事業場No", "Str_ConveyanceTrustee_1_Office_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 46
                            ItmNm = New Object() {"運搬先の事業場1 - 名称", "Str_ConveyanceTrustee_1_Office_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 47
                            ItmNm = New Object() {"運搬先の事業場1 - 郵便番号", "Str_ConveyanceTrustee_1_Office_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 48
                            ItmNm = New Object() {"運搬先の事業場1 - 電話番号", "Str_ConveyanceTrustee_1_Office_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 49
                            ItmNm = New Object() {"運搬先の事業場1 - 所在地(上段)", "Str_ConveyanceTrustee_1_Office_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 50
                            ItmNm = New Object() {"運搬先の事業場1 - 所在地(下段)", "Str_ConveyanceTrustee_1_Office_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The leg 2 block starts here. It sits exactly 16 indexes after leg 1, at
                        ' 35, and 16 before leg 3, at 67.
                        Case 51
                            ItmNm = New Object() {"運搬受託者(区間2) - 斜線", "Bln_ConveyanceTrustee_2_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 52
                            ItmNm = New Object() {"運搬受託者(区間2) - 運搬受託者No", "Str_ConveyanceTrustee_2_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 53
                            ItmNm = New Object() {"運搬受託者(区間2) - 名称", "Str_ConveyanceTrustee_2_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 54
                            ItmNm = New Object() {"運搬受託者(区間2) - 郵便番号", "Str_ConveyanceTrustee_2_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 55
                            ItmNm = New Object() {"運搬受託者(区間2) - 電話番号", "Str_ConveyanceTrustee_2_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 56
                            ItmNm = New Object() {"運搬受託者(区間2) - 住所(上段)", "Str_ConveyanceTrustee_2_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 57
                            ItmNm = New Object() {"運搬受託者(区間2) - 住所(下段)", "Str_ConveyanceTrustee_2_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The field names for this destination office carry the _2_ leg number
                        ' even though the label text omits it. The field name, not the label,
                        ' identifies the data.
                        Case 58
                            ItmNm = New Object() {"運搬先の事業場 - 斜線", "Bln_ConveyanceTrustee_2_Office_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 59
                            ItmNm = New Object() {"運搬先の事業場 - 処分施設", "Bln_ConveyanceTrustee_2_Office_DisposalInstitution", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 60
                            ItmNm = New Object() {"運搬先の事業場 - 積替保管", "Bln_ConveyanceTrustee_2_Office_TransshipmentStorage", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 61
                            ItmNm = New Object() {"運搬先の事業場 - 事業場No", "Str_ConveyanceTrustee_2_Office_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 62
                            ItmNm = New Object() {"運搬先の事業場 - 名称", "Str_ConveyanceTrustee_2_Office_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 63
                            ItmNm = New Object() {"運搬先の事業場 - 郵便番号", "Str_ConveyanceTrustee_2_Office_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 64
                            ItmNm = New Object() {"運搬先の事業場 - 電話番号", "Str_ConveyanceTrustee_2_Office_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 65
                            ItmNm = New Object() {"運搬先の事業場 - 所在地(上段)", "Str_ConveyanceTrustee_2_Office_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 66
                            ItmNm = New Object() {"運搬先の事業場 - 所在地(下段)", "Str_ConveyanceTrustee_2_Office_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The leg 3 block starts here. Its link rows at 68 and 77 are the last
                        ' lookups before the disposal trustee on row 84.
                        Case 67
                            ItmNm = New Object() {"運搬受託者(区間3) - 斜線", "Bln_ConveyanceTrustee_3_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 68
                            ItmNm = New Object() {"運搬受託者(区間3) - 運搬受託者№", "Str_ConveyanceTrustee_3_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 69
                            ItmNm = New Object() {"運搬受託者(区間3) - 名称", "Str_ConveyanceTrustee_3_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 70
                            ItmNm = New Object() {"運搬受託者(区間3) - 郵便番号", "Str_ConveyanceTrustee_3_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 71
                            ItmNm = New Object() {"運搬受託者(区間3) - 電話番号", "Str_ConveyanceTrustee_3_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 72
                            ItmNm = New Object() {"運搬受託者(区間3) - 住所(上段)", "Str_ConveyanceTrustee_3_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 73
                            ItmNm = New Object() {"運搬受託者(区間3) - 住所(下段)", "Str_ConveyanceTrustee_3_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 74
                            ItmNm = New Object() {"運搬先の事業場3 - 斜線", "Bln_ConveyanceTrustee_3_Office_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 75
                            ItmNm = New Object() {"運搬先の事業場3 - 処分施設", "Bln_ConveyanceTrustee_3_Office_DisposalInstitution", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 76
                            ItmNm = New Object() {"運搬先の事業場3 - 積替保管", "Bln_ConveyanceTrustee_3_Office_TransshipmentStorage", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 77
                            ItmNm = New Object() {"運搬先の事業場3 - 事業場No", "Str_ConveyanceTrustee_3_Office_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 78
                            ItmNm = New Object() {"運搬先の事業場3 - 名称", "Str_ConveyanceTrustee_3_Office_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 79
                            ItmNm = New Object() {"運搬先の事業場3 - 郵便番号", "Str_ConveyanceTrustee_3_Office_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 80
                            ItmNm = New Object() {"運搬先の事業場3 - 電話番号", "Str_ConveyanceTrustee_3_Office_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 81
                            ItmNm = New Object() {"運搬先の事業場3 - 所在地(上段)", "Str_ConveyanceTrustee_3_Office_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 82
                            ItmNm = New Object() {"運搬先の事業場3 - 所在地(下段)", "Str_ConveyanceTrustee_3_Office_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The disposal trustee group repeats the six-row party layout, a link
                        ' number with a lookup followed by contact rows, after a leading Bln_ row.
                        Case 83
                            ItmNm = New Object() {"処分受託者 - 斜線", "Bln_DisposalTrustee_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 84
                            ItmNm = New Object() {"処分受託者 - 処分受託者No", "Str_DisposalTrustee_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 85
                            ItmNm = New Object() {"処分受託者 - 名称", "Str_DisposalTrustee_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 86
                            ItmNm = New Object() {"処分受託者 - 郵便番号", "Str_DisposalTrustee_ZipCode", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 87
                            ItmNm = New Object() {"処分受託者 - 電話番号", "Str_DisposalTrustee_Tel", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 88
                            ItmNm = New Object() {"処分受託者 - 住所(上段)", "Str_DisposalTrustee_Address1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 89
                            ItmNm = New Object() {"処分受託者 - 住所(下段)", "Str_DisposalTrustee_Address2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Rows 90 through 104 repeat one five-row block for legs 1 to 3: a Bln_
                        ' row, two name rows, a completion date and a quantity. None of these rows
                        ' has a lookup.
                        Case 90
                            ItmNm = New Object() {"運搬の受託(区間1) - 斜線", "Bln_TrustOfConveyance_1_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 91
                            ItmNm = New Object() {"運搬の受託(区間1) - 受託者の氏名又は名称", "Str_TrustOfConveyance_1_Name1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 92
                            ItmNm = New Object() {"運搬の受託(区間1) - 運搬担当者の氏名", "Str_TrustOfConveyance_1_Name2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The completion dates here and on rows 98 and 103 use the same date
                        ' format pair as row 1, so changing the date layout means editing each of
                        ' these rows.
                        Case 93
                            ItmNm = New Object() {"運搬の受託(区間1) - 運搬終了年月日", "Date_TrustOfConveyance_1_Date", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 94
                            ItmNm = New Object() {"運搬の受託(区間1) - 有価物拾集量", "Str_TrustOfConveyance_1_Suu", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 95
                            ItmNm = New Object() {"運搬の受託(区間2) - 斜線", "Bln_TrustOfConveyance_2_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 96
                            ItmNm = New Object() {"運搬の受託(区間2) - 受託者の氏名又は名称", "Str_TrustOfConveyance_2_Name1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 97
                            ItmNm = New Object() {"運搬の受託(区間2) - 運搬担当者の氏名", "Str_TrustOfConveyance_2_Name2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 98
                            ItmNm = New Object() {"運搬の受託(区間2) - 運搬終了年月日", "Date_TrustOfConveyance_2_Date", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 99
                            ItmNm = New Object() {"運搬の受託(区間2) - 有価物拾集量", "Str_TrustOfConveyance_2_Suu", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 100
                            ItmNm = New Object() {"運搬の受託(区間3) - 斜線", "Bln_TrustOfConveyance_3_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 101
                            ItmNm = New Object() {"運搬の受託(区間3) - 受託者の氏名又は名称", "Str_TrustOfConveyance_3_Name1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 102
                            ItmNm = New Object() {"運搬の受託(区間3) - 運搬担当者の氏名", "Str_TrustOfConveyance_3_Name2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 103
                            ItmNm = New Object() {"運搬の受託(区間3) - 運搬終了年月日", "Date_TrustOfConveyance_3_Date", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 104
                            ItmNm = New Object() {"運搬の受託(区間3) - 有価物拾集量", "Str_TrustOfConveyance_3_Suu", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The disposal commission group has no link number, so none of its rows
                        ' gets a ValueInfo. Rows 108 and 109 are two separate dates with the same
                        ' format pair.
                        Case 105
                            ItmNm = New Object() {"処分の委託 - 斜線", "Bln_CommissionOfDisposal_Syasen", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 106
                            ItmNm = New Object() {"処分の委託 - 受託者の氏名又は名称", "Str_CommissionOfDisposal_Name1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 107
                            ItmNm = New Object() {"処分の委託 - 処分担当者の氏名", "Str_CommissionOfDisposal_Name2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 108
                            ItmNm = New Object() {"処分の委託 - 処分終了年月日", "Date_CommissionOfDisposal_Date1", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 109
                            ItmNm = New Object() {"処分の委託 - 最終処分終了年月日", "Date_CommissionOfDisposal_Date2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        ' This is the last of the twelve link-number rows that fetch a ValueInfo.
                        ' Everything after it keeps the constructor default.
                        Case 110
                            ItmNm = New Object() {"最終処分を行った場所 - 場所No", "Str_PlaceWhichPerformedFinalDisposal_LinkNo", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ItmNmVal = ItmNmInfoClass.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 111
                            ItmNm = New Object() {"最終処分を行った場所 - 名称／電話番号", "Str_PlaceWhichPerformedFinalDisposal_Name", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 112
                            ItmNm = New Object() {"最終処分を行った場所 - 住所", "Str_PlaceWhichPerformedFinalDisposal_Address", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' The field name Str_Bikou does not follow the naming pattern of the group
                        ' it sits in. Only the field name and this row's position decide which
                        ' data reaches this column.
                        Case 113
                            ItmNm = New Object() {"最終処分を行った場所 - 備考・通信欄", "Str_Bikou", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Rows 114 through 118 are five consecutive date rows, each with a
                        ' different field and the same format pair.
                        Case 114
                            ItmNm = New Object() {"照合確認 - B2票(年月日)", "Date_CollationCheck_Date_B2", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 115
                            ItmNm = New Object() {"照合確認 - B4票(年月日)", "Date_CollationCheck_Date_B4", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 116
                            ItmNm = New Object() {"照合確認 - B6票(年月日)", "Date_CollationCheck_Date_B6", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 117
                            ItmNm = New Object() {"照合確認 - D票(年月日)", "Date_CollationCheck_Date_D", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 118
                            ItmNm = New Object() {"照合確認 - E票(年月日)", "Date_CollationCheck_Date_E", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        ' A Bln_ field exported with the text format, like the other Bln_ rows.
                        Case 119
                            ItmNm = New Object() {"発行フラグ", "Bln_DenpyouPrint", -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        ' Rows 120 and 121 read the same field, from a shared constant. Row 120
                        ' shows only the date, using "yyyy/MM/dd".
                        Case 120
                            ItmNm = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        ' The second column on the same field adds the time: "yyyy/MM/dd HH:mm:ss"
                        ' in .NET letters, plus its own second pattern. It is the only row whose
                        ' last slot is False. For example, a value at 9:05:03 would give a time
                        ' part of 09:05:03 under the .NET pattern.
                        Case 121
                            ItmNm = New Object() {"更新日時", StrPub_Field_Name_DataInputLastDay, -1, -1, "", _
                                                  NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        ' Index 122 is the first with no Case. Exiting here, before ReDim, keeps a
                        ' Nothing ItmNm from being wrapped, so Items ends with upper bound 121 and
                        ' 122 elements.
                        Case Else
                            Exit Do
                    End Select

                    ' Preserve keeps the rows already built while raising the upper bound to iRow.
                    ' The array grows by exactly one slot per pass, so its length always equals
                    ' the number of rows finished so far.
                    ReDim Preserve Items(iRow)
                    ' The NSDOut_ItemName constructor reads the ten-slot array built above;
                    ' changing the slot order in any case would misplace values in that row.
                    Items(iRow) = New NSDSystemTable.NSDOut_ItemName(ItmNm)
                    ' Whenever the constructor leaves DispName Nothing or empty, it is filled from
                    ' OutName, so the shown column name is never blank when OutName has text.
                    If String.IsNullOrEmpty(Items(iRow).DispName) = True Then
                        Items(iRow).DispName = Items(iRow).OutName
                    End If
                    ' Set after construction, so the loop position decides the column number
                    ' whatever the constructor assigned. For example, the first time-of-day column
                    ' at index 121 gets ColNo 121.
                    Items(iRow).ColNo = iCol
                    ' Only the LinkNo rows assign ItmNmVal. Every other row keeps whatever
                    ' ValueInfo the NSDOut_ItemName constructor leaves on it.
                    If Not ItmNmVal Is Nothing Then
                        ' Assigning only when a lookup was fetched leaves the constructor's
                        ' ValueInfo on the 110 rows without a link number.
                        Items(iRow).ValueInfo = ItmNmVal
                    End If
                    ' iCol moves in step with iRow. Skipping or changing this increment would make
                    ' ColNo drift away from the row index.
                    iCol += 1

                    ' Advancing iRow selects the next Case on the following pass; once it reaches
                    ' 122 the loop ends through Case Else.
                    iRow += 1
                    '********************************************
                Loop

                ' Releases the lookup helper once all rows are built. If something throws inside
                ' the loop, control jumps to Catch and this line is skipped.
                ItmNmInfoClass = Nothing

            Catch ex As Exception

            End Try
        End Sub

    End Class

End Class
