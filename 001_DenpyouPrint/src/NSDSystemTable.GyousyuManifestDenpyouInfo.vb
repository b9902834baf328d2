' Builds fixed item-definition tables for business-type (業種) records and manifest slips: output
' columns, registration (write) items and search items. Each constructor walks an index counter
' through a Select Case, where each case fills an Object array of settings. It grows its array by
' one with ReDim Preserve and wraps the settings in an item object. The first index with no
' matching case ends the loop, so case order is item order. Output tables also number columns,
' default the display name and attach value info. Any exception is caught and dropped, leaving
' only the items built before it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class NSDSystemTable
 Implements IDisposable
    '============================================================================================================================
    '
    ' Class名称　：　業種情報出力情報
    ' 機能説明　：　出力する業種情報の名前を定義している
    '
    '============================================================================================================================
    Partial Public Class NSDOut_GyousyuInfo

        ''' <summary>
        ''' Builds the ten business-type output columns, indices 0 to 9. Each case passes the header
        ''' text and field name plus eight fixed settings, of which only the two pattern strings and
        ''' the last flag vary.
        ''' </summary>
        Public Sub New()
            Try
                Dim IntCol As Integer

                Dim indexCount As Integer = 0
                IntCol = 0

                Dim Items_ItemNameInfo As New NSDOut_ItemNameInfo

                ' Each pass adds exactly one item. Item_Name and itemValueInfo are declared inside
                ' the loop, so a value set in one case never carries over into the next pass.
                Do
                    Dim Item_Name() As Object = Nothing
                    Dim itemValueInfo As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case indexCount
                        Case 0  ' 業種№
                            Item_Name = {"業種№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1  '大分類
                            Item_Name = {"大分類", "Str_Classification01", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2  '大分類名
                            Item_Name = {"大分類名", "Str_Classification_Name01", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3  '中分類
                            Item_Name = {"中分類", "Str_Classification02", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 4  '中分類名
                            Item_Name = {"中分類名", "Str_Classification_Name02", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5  '分類
                            Item_Name = {"分類", "Str_Bunrui1", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6   ' メモ
                            Item_Name = {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 7   ' 使用種類
                            Item_Name = {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' This is the only case here that supplies value info. It is stored on
                            ' the item only after the item exists (see the check below), because
                            ' the item object is created from Item_Name first.
                            itemValueInfo = Items_ItemNameInfo.GetItemNameValueInfo_UseInfo()
                        Case 8  ' 更新日
                            ' Cases 8 and 9 read the same update-day field and differ only in
                            ' their pattern strings and their last flag. The same source value is
                            ' shown once as a date and once as a date-time.
                            Item_Name = {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 9
                            ' 更新日時
                            Item_Name = {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        Case Else
                            ' Reached when indexCount is 10, so Items ends with upper bound 9.
                            ' Adding a column means adding a case before this one and keeping the
                            ' numbers contiguous, since any gap would stop the loop early.
                            Exit Do
                    End Select
                    ' Resizes to upper bound indexCount and keeps the existing entries. For
                    ' example, at indexCount 3 the array becomes four slots long and items 0 to 2
                    ' survive.
                    ReDim Preserve Items(indexCount)
                    Items(indexCount) = New NSDOut_ItemName(Item_Name)
                    ' If the item was built without a display name, it falls back to its output
                    ' name, so headers are never blank.
                    If String.IsNullOrEmpty(Me.Items(indexCount).DispName) Then
                        Me.Items(indexCount).DispName = Me.Items(indexCount).OutName
                    End If
                    ' IntCol and indexCount both start at 0 and rise together, so item n is always
                    ' placed in column n.
                    Me.Items(indexCount).ColNo = IntCol
                    If itemValueInfo IsNot Nothing Then
                        Me.Items(indexCount).ValueInfo = itemValueInfo
                    End If
                    IntCol += 1
                    indexCount += 1
                Loop

                ' Drops the local helper once the loop is done. It is only needed for building
                ' value info.
                Items_ItemNameInfo = Nothing
            Catch ex As Exception

            End Try

        End Sub
    End Class
    '<summary>
    '業種情報(登録用)
    '</summary>
    Public Class NSDWrite_GyousyuInfo
        ''' <summary>
        ''' Registration item list, filled by the constructor below. It is Nothing if the first item
        ''' fails to build.
        ''' </summary>
        Public Items() As NSDWrite_ItemName

        ''' <summary>
        ''' Builds nine registration items, indices 0 to 8. Every entry has the same settings and
        ''' differs only in the text-box index enum value, which ties the item to its input box.
        ''' Unlike the output table, there is no update date-time entry.
        ''' </summary>
        Public Sub New()
            Try

                Dim indexCount As Integer = 0


                Do
                    Dim WriteItem() As Object = Nothing

                    Select Case indexCount
                        Case 0
                            '業種No
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 1
                            '大分類
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_Classification01, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 2
                            '大分類名
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_Classification_Name01, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 3
                            '中分類
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_Classification02, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 4
                            '中分類名
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_Classification_Name02, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 5
                            'Txt_Bunrui1
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_Bunrui1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 6
                            'メモ
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_Memo, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 7
                            '使用種類
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_UseKind, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 8
                            '更新日
                            WriteItem = {100, NSDSystemTableWrite.NSD_Gyousyu_TextIndex.Txt_DataInputLastDay, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case Else
                            ' Reached at indexCount 9. Items are not given column numbers or
                            ' display names here.
                            Exit Do
                    End Select
                    ReDim Preserve Items(indexCount)
                    Items(indexCount) = New NSDWrite_ItemName(WriteItem)
                    indexCount += 1
                Loop
            Catch ex As Exception

            End Try

        End Sub
    End Class


    ''' <summary>
    ''' Search-item table for manifest slips, with eight items at indices 0 to 7. The third value of
    ''' each array is a per-item number (70 to 150), and the others are the same across entries.
    ''' </summary>
    Public Class NSDSearch_ManifestDenpyouInfo
        Public Item() As NSDSearch_ItemName = Nothing
        Sub New()
            Try

                Dim indexCount As Integer = 0
                ' The loop runs until the Case Else exit when indexCount reaches 8.
                While True
                    Dim SearchItem() As Object = Nothing
                    Select Case indexCount
                        Case 0
                            '自社伝票№
                            SearchItem = {"自社伝票№", Mdl_Common.StrPub_Field_Name_JisyaDenpyouNo, 75, "", "", True}
                        Case 1
                            '交付年月日
                            SearchItem = {"交付年月日", "Date_GrantDay", 75, "", "", True}
                        Case 2
                            '交付番号
                            SearchItem = {"交付番号", "Str_GrantNo", 80, "", "", True}
                        Case 3
                            '整理番号
                            SearchItem = {"整理番号", "Str_ReferenceNo", 70, "", "", True}
                        Case 4
                            '事業者名
                            SearchItem = {"事業者名", "Str_Entrepreneur_Name", 120, "", "", True, Nothing, NSDSystemTable.TableNo.Tbl_PBInfo, "2Or3"}
                        Case 5
                            '事業場所
                            SearchItem = {"事業場所", "Str_Office_Name+Str_Office_Name2", 150, "", "", True, Nothing, NSDSystemTable.TableNo.Tbl_PBInfo, "2Or3"}
                        Case 6
                            '担当者
                            SearchItem = {"担当者", "Str_Tantousya_Name", 100, "", "", True, Nothing, NSDSystemTable.TableNo.Tbl_Tantousya, "3"}
                        Case 7
                            '更新日
                            SearchItem = {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, 75, "", "", True}
                        Case Else
                            Exit While
                    End Select
                    ReDim Preserve Item(indexCount)
                    Item(indexCount) = New NSDSearch_ItemName(SearchItem)
                    indexCount += 1
                End While

            Catch ex As Exception

            End Try

        End Sub
    End Class


    ''' <summary>
    ''' Output columns for manifest slips, six items at indices 0 to 5, built the same way as the
    ''' business-type output table. That includes the display-name fallback, column numbering and
    ''' optional value info.
    ''' </summary>
    Public Class NSDOut_ManifestDenpyouInfo
        ''' <summary>
        ''' 出力情報
        ''' </summary>
        Public Items() As NSDOut_ItemName
        Sub New()
            Try
                Dim IntCol As Integer

                Dim indexCount As Integer = 0
                IntCol = 0

                Dim Items_ItemNameInfo As New NSDOut_ItemNameInfo

                Do
                    Dim Item_Name() As Object = Nothing
                    Dim itemValueInfo As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case indexCount
                        Case 0
                            '自社伝票№
                            Item_Name = {"自社伝票№", Mdl_Common.StrPub_Field_Name_JisyaDenpyouNo, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            '交付年月日
                            Item_Name = {"交付年月日", "Date_GrantDay", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 2
                            '交付番号
                            Item_Name = {"交付番号", "Str_GrantNo", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            '担当者No
                            Item_Name = {"担当者No", "Str_GrantTantousya_LinkNo", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' The 担当者 link number column gets value info that points at the 担当者
                            ' table's No field. It is applied to the item after creation, like the
                            ' use-kind info in the business-type table.
                            itemValueInfo = Items_ItemNameInfo.GetItemNameValueInfo_LinkData(NSDSystemTable.TableNo.Tbl_Tantousya, Mdl_Common.StrPub_Field_Name_No)
                        ' Cases 4 and 5 both read the update-day field. The first uses date
                        ' patterns and the second uses date-time patterns with the last flag
                        ' False, matching the business-type table.
                        Case 4  ' 更新日
                            Item_Name = {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 5
                            ' 更新日時
                            Item_Name = {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        Case Else
                            ' Reached at indexCount 6, so ColNo runs 0 to 5.
                            Exit Do
                    End Select
                    ReDim Preserve Items(indexCount)
                    Items(indexCount) = New NSDOut_ItemName(Item_Name)
                    If String.IsNullOrEmpty(Items(indexCount).DispName) Then
                        Items(indexCount).DispName = Items(indexCount).OutName
                    End If
                    Items(indexCount).ColNo = IntCol
                    If itemValueInfo IsNot Nothing Then
                        Items(indexCount).ValueInfo = itemValueInfo
                    End If
                    IntCol += 1
                    indexCount += 1
                Loop

                Items_ItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class


    ''' <summary>
    ''' マニフェスト廃棄物情報印字情報(出力情報)
    ''' </summary>
    Partial Public Class NSDOut_Manifest_Wastes_InfoInfo
        ''' <summary>
        ''' 出力情報
        ''' </summary>
        Public Items() As NSDOut_ItemName
    End Class

End Class
