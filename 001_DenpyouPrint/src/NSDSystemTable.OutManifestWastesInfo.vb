' Builds the fixed list of output column definitions for the automatically created manifest
' record, with one NSDOut_ItemName for each field, in the order the cases are numbered. The
' constructor steps a counter through a Select Case table. Each case supplies an Object array that
' the NSDOut_ItemName constructor turns into an item, and the loop stops at the first counter
' value that has no case. Each item's column number equals its position in Items. A few number
' fields also get a ValueInfo taken from NSDOut_ItemNameInfo.GetItemNameValueInfo_LinkData for a
' given table and field. The second nested class only declares an Items array of the same item
' type.
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ListView


Partial Public Class NSDSystemTable
    Implements System.IDisposable

#Region "項目名定義"
    '自動で作成したマニフェストの項目
    Partial Public Class NSDOut_Manifest_Wastes_InfoInfo

        ''' <summary>
        ''' Fills Items when the object is created. The array grows by one slot for each case, so
        ''' after a normal run it holds 51 entries, indices 0 through 50, and Items(i).ColNo = i.
        ''' Any exception is caught and dropped, which leaves Items holding only the entries added
        ''' before the exception was thrown.
        ''' </summary>
        Public Sub New()
            Try
                ' Cnt is the column number given to each item, and Cnt1 is both the case index and
                ' the array slot. Both start at 0 and go up together once per pass, so they stay
                ' equal.
                Dim Cnt As Integer = 0
                Dim Cnt1 As Integer = 0
                ' Used only to fetch link value info for the linked number cases, and released
                ' after the loop.
                Dim printItemNameInfo As New NSDOut_ItemNameInfo
                ' Stays Nothing except in the cases that assign it, and that decides whether an
                ' item's ValueInfo is replaced.
                Dim LinkValInfo As NSDOut_ItemName_ValueInfo

                ' While (1) converts 1 to True, so the loop ends only through Exit While in Case
                ' Else, once Cnt1 goes past the last numbered case.
                While (1)
                    Dim itemens As Object() = Nothing
                    ' Both are reset on every pass, so a link set by one case cannot carry over
                    ' onto the next item.
                    LinkValInfo = Nothing

                    ' Case numbers must run 0, 1, 2 and so on without a gap. A missing number
                    ' reaches Case Else and ends the list there. Inserting a case in the middle
                    ' shifts the column number of every later item by one.
                    Select Case Cnt1
                        Case 0
                            ' Element layout shared by every case: caption text, source field
                            ' name, two -1 values, an empty string, the run style, 0, a display
                            ' pattern, a second format string ("@" for text fields), and a Boolean
                            ' that is True in every case except the last. The NSDOut_ItemName
                            ' constructor reads these by position, so the element order must be
                            ' kept.
                            itemens = New Object() {
                            "自社伝票№", StrPub_Field_Name_JisyaDenpyouNo, -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 1
                            ' Date fields pair a pattern that uses MM for the month with a second
                            ' pattern written in lowercase as yyyy/mm/dd, in place of the empty
                            ' string and "@" used by text fields.
                            itemens = New Object() {
                            "伝票作成 - 年月日", "Date_GrantDay", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True
                            }
                        Case 2
                            itemens = New Object() {
                            "伝票作成 - 時刻", "Str_CreateTime", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 3
                            itemens = New Object() {
                            "発行番号", "Str_ReferenceNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 4
                            itemens = New Object() {
                            "排出事業者 - 事業者№", "Str_DischargeEntrepreneur_LinkNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                            ' This case and cases 10 and 35 take their ValueInfo from the link
                            ' data of Tbl_PBInfo on StrPub_Field_Name_No. Case 16 does the same
                            ' for Tbl_Tantousya.
                            LinkValInfo = printItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 5
                            itemens = New Object() {
                            "排出事業者 - 郵便番号", "Str_DischargeEntrepreneur_ZipCode", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 6
                            itemens = New Object() {
                            "排出事業者 - 住所", "Str_DischargeEntrepreneur_Address", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 7
                            itemens = New Object() {
                            "排出事業者 - 事業者名", "Str_Entrepreneur_Name", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 8
                            itemens = New Object() {
                            "排出事業者 - 業種", "Str_DischargeEntrepreneur_TypeOfIndustry", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 9
                            itemens = New Object() {
                            "排出事業者 - 電話番号", "Str_DischargeEntrepreneur_TelNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 10
                            itemens = New Object() {
                            "排出事業者 - 場所№", "Str_DischargeEntrepreneur_Place_LinkNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                            ' Same Tbl_PBInfo link as case 4, here for the place number field.
                            LinkValInfo = printItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 11
                            itemens = New Object() {
                            "排出事業者 - 場所番号", "Str_DischargeEntrepreneur_Place_No", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 12
                            itemens = New Object() {
                            "排出事業者 - 住所(上段)", "Str_DischargeEntrepreneur_Place_Address1", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 13
                            itemens = New Object() {
                            "排出事業者 - 住所(下段)", "Str_DischargeEntrepreneur_Place_Address2", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 14
                            itemens = New Object() {
                            "排出事業者 - 名称(上段)", "Str_Office_Name", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 15
                            itemens = New Object() {
                            "排出事業者 - 名称(下段)", "Str_Office_Name2", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 16
                            itemens = New Object() {
                            "伝票作成者 - 担当者№", "Str_GrantTantousya_LinkNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                            ' The only link to Tbl_Tantousya, used for the creator's staff number
                            ' field.
                            LinkValInfo = printItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_Tantousya, StrPub_Field_Name_No)
                        Case 17
                            itemens = New Object() {
                            "伝票作成者 - 所属", "Str_Create_Affiliation", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 18
                            itemens = New Object() {
                            "伝票作成者 - 氏名", "Str_Tantousya_Name", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 19
                            itemens = New Object() {
                            "伝票作成者 - 電話番号", "Str_Create_TelNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }

                        Case 20 '検印日
                            itemens = New Object() {
                            "検印日", "Date_SealOfApproval_MonthDay", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True
                            }
                        Case 21
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 厨芥", "Str_KitchenWaste_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 22
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 紙くず", "Str_Wastepaper_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 23
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 木くず", "Str_TreeWaste_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 24
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 繊維くず", "Str_FiberWaste_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 25
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 焼却残灰", "Str_IncinerationResidualAsh_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 26
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 道路公園ごみ", "Str_RoadParkGarbage_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 27
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - しさ、ふさ", "Str_SisaFusa_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 28
                            ' The 08, 09 and 10 entries come in pairs, one item for the name field
                            ' and one for its value field, so each pair takes two adjacent columns
                            ' (28–29, 30–31, 32–33).
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 08(名前)", "Str_08_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 29
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 08(値)", "Str_08_Quantity_Value", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 30
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 09(名前)", "Str_09_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 31
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 09(値)", "Str_09_Quantity_Value", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 32
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 10(名前)", "Str_10_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 33
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 10(値)", "Str_10_Quantity_Value", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 34
                            itemens = New Object() {
                            "事業系一般廃棄物種類・量 - 全体量", "Str_Total_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 35
                            itemens = New Object() {
                            "収集・運搬業者 - 収集・運搬業者№", "Str_Collection_LinkNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                            ' The collector number also links to Tbl_PBInfo, the same table used
                            ' by the discharger numbers in cases 4 and 10.
                            LinkValInfo = printItemNameInfo.GetItemNameValueInfo_LinkData(TableNo.Tbl_PBInfo, StrPub_Field_Name_No)
                        Case 36
                            itemens = New Object() {
                            "収集・運搬業者 - 郵便番号", "Str_Collection_ZipNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 37
                            itemens = New Object() {
                            "収集・運搬業者 - 住所", "Str_Collection_Addres", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 38
                            itemens = New Object() {
                            "収集・運搬業者 - 事業者名", "Str_Collection_Name", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 39
                            itemens = New Object() {
                            "収集・運搬業者 - 電話番号", "Str_Collection_TelNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 40
                            itemens = New Object() {
                            "収集・運搬業者 - 業者番号", "Str_Collection_No", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 41
                            itemens = New Object() {
                            "収集・運搬業者 - 持込み事業者登録番号", "Str_Collection_CarryingIn_No", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 42
                            itemens = New Object() {
                            "収集・運搬業者 - 運転者名", "Str_Collection_Driver", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 43
                            itemens = New Object() {
                            "収集・運搬業者 - 車両番号", "Str_Collection_CarNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 44
                            ' Int_Collection_CarStyle and Int_Collection_TransshipmentNo still get
                            ' the empty pattern and "@", the same as the string fields.
                            itemens = New Object() {
                            "収集・運搬業者 - 車種", "Int_Collection_CarStyle", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 45
                            itemens = New Object() {
                            "収集・運搬業者 - 車両重量", "Str_Car_Quantity", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 46
                            itemens = New Object() {
                            "収集・運搬業者 - 積替・保管", "Int_Collection_TransshipmentNo", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 47
                            itemens = New Object() {
                            "収集・運搬業者 - 受領月日", "Date_Receipt_MonthDay", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True
                            }
                        Case 48
                            ' The Boolean Bln_DenpyouPrint field is given no date or number
                            ' pattern, only the empty pattern and "@".
                            itemens = New Object() {
                            "発行フラグ", "Bln_DenpyouPrint", -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True
                            }
                        Case 49
                            ' Cases 49 and 50 read the same field,
                            ' StrPub_Field_Name_DataInputLastDay, and produce two columns from it:
                            ' date only here, and date with time in case 50.
                            itemens = New Object() {
                            "更新日", StrPub_Field_Name_DataInputLastDay, -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True
                            }
                        Case 50
                            ' HH gives a 24-hour hour in the first pattern. This is the only entry
                            ' whose last array element is False.
                            itemens = New Object() {
                            "更新日時", StrPub_Field_Name_DataInputLastDay, -1, -1,
                            "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False
                            }
                        Case Else
                            ' First reached when Cnt1 = 51, so no further slot is allocated.
                            Exit While
                    End Select

                    ' ReDim Preserve copies the existing entries into an array one slot larger on
                    ' each pass. After case 50 the upper bound is 50.
                    ReDim Preserve Items(Cnt1)
                    ' itemens is never Nothing here, because every path that leaves it unassigned
                    ' has already left the loop.
                    Items(Cnt1) = New NSDOut_ItemName(itemens)
                    ' An item with an empty DispName falls back to its OutName, so no item is left
                    ' with a blank display name.
                    If String.IsNullOrEmpty(Items(Cnt1).DispName) Then Items(Cnt1).DispName = Items(Cnt1).OutName
                    ' Column numbers are zero-based and sequential: case 0 becomes column 0 and
                    ' case 50 becomes column 50.
                    Items(Cnt1).ColNo = Cnt
                    ' Without a link, ValueInfo keeps whatever the NSDOut_ItemName constructor
                    ' set.
                    If LinkValInfo IsNot Nothing Then
                        Items(Cnt1).ValueInfo = LinkValInfo
                    End If
                    Cnt += 1
                    Cnt1 += 1
                End While
                ' Drops the helper reference once all link lookups are done.
                printItemNameInfo = Nothing

            Catch ex As Exception

            End Try
        End Sub
    End Class

    '自動で作成した産業廃棄物Aの項目
    Partial Public Class NSDOut_DManifest_IndustrialWaste_A_Nonstop_InfoInfo
        ''' <summary>
        ''' Declared without a size, so it is Nothing until code assigns an array to it.
        ''' </summary>
        Public Items() As NSDOut_ItemName
    End Class
#End Region


End Class
