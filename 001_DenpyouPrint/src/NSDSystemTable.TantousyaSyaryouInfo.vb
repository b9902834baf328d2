' Builds column-definition tables for the Tantousya, Syaryou and Nisugata masters in three forms:
' search/list columns, output columns and write entries. Each constructor walks an index from zero
' through a Select Case and packs that index's settings into a positional Object array. It then
' grows its public array by one with ReDim Preserve and wraps the settings in an
' NSDSearch_ItemName, NSDOut_ItemName or NSDWrite_ItemName. The first index with no matching Case
' ends the loop, so the Case list alone decides how many entries exist and in what order. Output
' tables also number their columns and attach value info to the use-kind column; every instance
' builds its own arrays and shares nothing with the others.
Option Strict Off
Option Explicit On
Partial Public Class NSDSystemTable
    Implements IDisposable


#Region "「検索、一覧割り」系項目定義 - 担当者マスタ"
    Partial Public Class NSDSearch_Tantousya
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Item() As NSDSystemTable.NSDSearch_ItemName = Nothing

        ''' <summary>
        ''' Fills Item with one NSDSearch_ItemName per Case, in Case order, so Item(0) is the 担当者№
        ''' column and Item(6) the 更新日 column.
        ''' </summary>
        Public Sub New()
            Dim i As Integer = 0
            Dim aryItemInfo As Object() = Nothing

            Try
                'Col0
                i = 0
                ' The loop has no condition of its own and ends only through Case Else. With cases
                ' 0 to 6, index 7 reaches Case Else before any ReDim, so Item ends with exactly
                ' seven elements. Adding a column means adding the next consecutive Case; a gap in
                ' the numbering would stop the loop early and drop every later case.
                Do
                    aryItemInfo = Nothing

                    Select Case (i)
                        Case 0
                            ' Search entries are six positional values: display label, field name,
                            ' a number that differs by column (60, 100 or 110 in this class), two
                            ' empty strings and True. NSDSearch_ItemName reads them by position,
                            ' so a new entry must keep this order.
                            aryItemInfo = New Object() {"担当者№", StrPub_Field_Name_No, 60, "", "", True}
                        Case 1
                            aryItemInfo = New Object() {"所属", "Str_Syozoku", 110, "", "", True}
                        Case 2
                            aryItemInfo = New Object() {"フリガナ", "Str_KanaName", 110, "", "", True}
                        Case 3
                            aryItemInfo = New Object() {"名前", "Str_PersonalName", 100, "", "", True}
                        Case 4
                            aryItemInfo = New Object() {"電話番号", "Str_Tel_1", 100, "", "", True}
                        Case 5
                            aryItemInfo = New Object() {"分類", "Str_Bunrui1", 60, "", "", True}
                        Case 6
                            ' Two of the field names here come from shared StrPub_Field_Name_*
                            ' members rather than literals, so changing those members renames the
                            ' column in every table that uses them.
                            aryItemInfo = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, 100, "", "", True}

                        Case Else
                            Exit Do
                    End Select

                    ' On the first pass Item is Nothing, and ReDim Preserve Item(0) creates a
                    ' one-element array. Each later pass copies the old elements into an array one
                    ' longer, so the slot at index i always exists before it is assigned.
                    ReDim Preserve Item(i)
                    ' If this constructor throws, control jumps to the empty Catch. Item then
                    ' keeps the entries built so far, and the slot just added by ReDim stays
                    ' Nothing, so callers can meet a null element at the end.
                    Item(i) = New NSDSystemTable.NSDSearch_ItemName(aryItemInfo)
                    i += 1
                Loop

            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "出力 - 担当者マスタ"
    ''' <summary>
    ''' Output column table for the Tantousya master: ten NSDOut_ItemName entries. Each entry gets a
    ''' column number and, for the use-kind column, value info.
    ''' </summary>
    Public Class NSDOut_TantousyaInfo
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDSystemTable.NSDOut_ItemName = Nothing

        ''' <summary>
        ''' Two counters run in step. i selects the Case and the array slot, and intCol_No becomes
        ''' ColNo; both start at 0 and both increase once per pass, so ColNo always equals the
        ''' entry's index.
        ''' </summary>
        Public Sub New()

            Dim i As Integer = 0
            Dim intCol_No As Integer = 0
            Dim aryItemInfo As Object() = Nothing
            Dim cItemNameInfo As NSDSystemTable.NSDOut_ItemNameInfo = Nothing
            Dim cValueInfo As NSDSystemTable.NSDOut_ItemName_ValueInfo = Nothing

            Try

                '===================================================
                'Col0
                i = 0
                intCol_No = 0
                ' A single NSDOut_ItemNameInfo serves the whole loop and is only asked for value
                ' info in the use-kind case.
                cItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                Do
                    aryItemInfo = Nothing
                    ' cValueInfo is cleared at the top of every pass. Without this, value info set
                    ' for 使用種類 would also be attached to the 更新日 and 更新日時 entries that follow it.
                    cValueInfo = Nothing

                    Select Case (i)
                        Case 0
                            ' Output entries are ten positional values: label, field name, -1, -1,
                            ' an empty string, a run style, 0, a date format string, a second
                            ' format string and a final flag. Every non-date entry here uses
                            ' Run_Normal, an empty first format and "@" as the second.
                            aryItemInfo = New Object() {"担当者№.", StrPub_Field_Name_No, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            aryItemInfo = New Object() {"所属", "Str_Syozoku", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            ' 名前 comes before フリガナ here, while the search table lists フリガナ first,
                            ' so column positions differ between the two views of the same master.
                            aryItemInfo = New Object() {"名前", "Str_PersonalName", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            aryItemInfo = New Object() {"フリガナ", "Str_KanaName", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 4
                            aryItemInfo = New Object() {"電話番号", "Str_Tel_1", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            aryItemInfo = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            aryItemInfo = New Object() {"メモ", StrPub_Field_Name_Memo, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 7
                            aryItemInfo = New Object() {"使用種類", StrPub_Field_Name_UseKind, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' Only this entry gets value info, taken from a
                            ' NSDOut_ItemNameInfo created once before the loop.
                            cValueInfo = cItemNameInfo.GetItemNameValueInfo_UseInfo()
                        Case 8
                            ' Both date entries read the same StrPub_Field_Name_DataInputLastDay
                            ' field and differ only in their two format strings and the final
                            ' flag. This one formats to the date alone, for example "yyyy/MM/dd".
                            aryItemInfo = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 9
                            ' This entry adds a time part and is the only one in the table whose
                            ' last value is False. For example, 2 items on the same day can be
                            ' told apart only through this column.
                            aryItemInfo = New Object() {"更新日時", StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}

                        Case Else
                            Exit Do
                    End Select

                    ' The array grows by one each pass, ending at ten elements: index 10 hits Case
                    ' Else before this line runs.
                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDSystemTable.NSDOut_ItemName(aryItemInfo)
                    ' Where the label given to NSDOut_ItemName leaves DispName empty, the output
                    ' name is used instead, so every entry ends with a non-empty DispName as long
                    ' as OutName is non-empty.
                    If String.IsNullOrEmpty(Me.Items(i).DispName) = True Then
                        Me.Items(i).DispName = Me.Items(i).OutName
                    End If
                    ' ColNo is zero-based and matches the array index; reordering the Cases
                    ' renumbers the columns with them.
                    Me.Items(i).ColNo = intCol_No
                    ' Only an entry whose Case set cValueInfo gets ValueInfo assigned. Every other
                    ' entry keeps whatever NSDOut_ItemName set for it by default.
                    If cValueInfo IsNot Nothing Then
                        Me.Items(i).ValueInfo = cValueInfo
                    End If

                    intCol_No += 1
                    i += 1
                Loop

                cItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "書込 - 担当者マスタ"
    ''' <summary>
    ''' Write table for the Tantousya master: nine NSDWrite_ItemName entries, one per text index of
    ''' NSD_Tantousya_TextIndex listed in the Cases.
    ''' </summary>
    Public Class NSDWrite_TantousyaInfo
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDSystemTable.NSDWrite_ItemName

        ''' <summary>
        ''' Same loop shape as the search and output constructors. Cases 0 to 8 give nine entries,
        ''' and index 9 ends the loop.
        ''' </summary>
        Public Sub New()
            Dim i As Integer = 0
            Dim aryItemInfo As Object() = Nothing
            Dim cItemNameInfo As NSDSystemTable.NSDOut_ItemNameInfo = Nothing

            Try

                '===================================================
                'Col0
                i = 0
                cItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                Do
                    aryItemInfo = Nothing

                    Select Case (i)
                        Case 0
                            ' Each entry is a seven-value array passed by position to
                            ' NSDWrite_ItemName, so every array has to keep the same value
                            ' order.
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_No,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case 1
                            ' Of all the entries in this class, 所属 is the only one whose fifth
                            ' value is True.
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_Syozoku,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, True,
                                -1, -1
                            }
                        Case 2
                            ' The only entry with a conversion style other than STYLE_NotChange
                            ' and a sixth value other than -1. That 3 equals the position of the
                            ' Txt_KanaName entry in the next Case, so reordering these Cases
                            ' changes what that value lines up with.
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_PersonalName,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NameToFurigana, False,
                                3, -1
                            }
                        Case 3
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_KanaName,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case 4
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_Tel_1,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case 5
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_Bunrui1,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case 6
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_Memo,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case 7 '2020.07.01 DEV017
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_UseKind,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case 8
                            ' The last entry ties the write table to the data-input-last-day text
                            ' index. Index 9 reaches Case Else next and ends the loop.
                            aryItemInfo = New Object() {
                                100, NSDSystemTableWrite.NSD_Tantousya_TextIndex.Txt_DataInputLastDay,
                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                -1, -1
                            }
                        Case Else
                            Exit Do
                    End Select

                    ' Growth works as in the other tables: ReDim Preserve before assignment, one
                    ' element per matched Case.
                    ReDim Preserve Items(i)
                    Items(i) = New NSDSystemTable.NSDWrite_ItemName(aryItemInfo)

                    i += 1
                Loop

                cItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "「検索、一覧割り」系項目定義 - 車両マスタ"
    ''' <summary>
    ''' Search column table for the Syaryou master: six entries, all with 100 as their third value.
    ''' </summary>
    Public Class NSDSearch_Syaryou
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Item() As NSDSystemTable.NSDSearch_ItemName = Nothing

        ''' <summary>
        ''' Builds Item with the same loop-until-Case-Else pattern. Cases 0 to 5 produce six
        ''' elements, and index 6 ends the loop.
        ''' </summary>
        Public Sub New()
            Dim i As Integer = 0
            Dim aryItemInfo As Object() = Nothing

            Try
                'Col0
                i = 0
                Do
                    aryItemInfo = Nothing

                    Select Case (i)
                        Case 0
                            aryItemInfo = New Object() {"車両№", StrPub_Field_Name_No, 100, "", "", True}
                        Case 1
                            aryItemInfo = New Object() {"車両番号", "Str_SyaryouBangou", 100, "", "", True}
                        Case 2
                            aryItemInfo = New Object() {"車種", "Str_Syasyu", 100, "", "", True}
                        Case 3
                            ' 車種 and 車種№ are separate columns bound to different fields,
                            ' Str_Syasyu and Str_SyasyuNo.
                            aryItemInfo = New Object() {"車種№", "Str_SyasyuNo", 100, "", "", True}
                        Case 4
                            aryItemInfo = New Object() {"分類", "Str_Bunrui1", 100, "", "", True}
                        Case 5
                            aryItemInfo = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, 100, "", "", True}

                        Case Else
                            Exit Do
                    End Select

                    ' Item grows one element per matched Case. A throw in the NSDSearch_ItemName
                    ' constructor leaves the last slot Nothing.
                    ReDim Preserve Item(i)
                    Item(i) = New NSDSystemTable.NSDSearch_ItemName(aryItemInfo)
                    i += 1
                Loop

            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "出力 - 車両マスタ"
    ''' <summary>
    ''' Output table for the Syaryou master, built exactly like the Tantousya output table. It has
    ''' nine entries, and the use-kind value info lands on index 6 instead of 7.
    ''' </summary>
    Public Class NSDOut_SyaryouInfo
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDSystemTable.NSDOut_ItemName

        ''' <summary>
        ''' As in the Tantousya output table, i and intCol_No advance together, so ColNo runs from 0
        ''' to 8 and matches the index.
        ''' </summary>
        Public Sub New()

            Dim i As Integer = 0
            Dim intCol_No As Integer = 0
            Dim aryItemInfo As Object() = Nothing
            Dim cItemNameInfo As NSDSystemTable.NSDOut_ItemNameInfo = Nothing
            Dim cValueInfo As NSDSystemTable.NSDOut_ItemName_ValueInfo = Nothing

            Try

                '===================================================
                'Col0
                i = 0
                intCol_No = 0
                cItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                Do
                    aryItemInfo = Nothing
                    ' Cleared every pass so the value info set in Case 6 does not reach the two
                    ' date entries in Cases 7 and 8.
                    cValueInfo = Nothing

                    Select Case (i)
                        Case 0
                            aryItemInfo = New Object() {"車両№", StrPub_Field_Name_No, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            aryItemInfo = New Object() {"車両番号", "Str_SyaryouBangou", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            aryItemInfo = New Object() {"車種", "Str_Syasyu", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            aryItemInfo = New Object() {"車種№", "Str_SyasyuNo", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 4
                            aryItemInfo = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            aryItemInfo = New Object() {"メモ", StrPub_Field_Name_Memo, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            aryItemInfo = New Object() {"使用種類", StrPub_Field_Name_UseKind, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' The only entry in this table that receives value info.
                            cValueInfo = cItemNameInfo.GetItemNameValueInfo_UseInfo()
                        Case 7
                            aryItemInfo = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 8
                            ' Same field as Case 7, with a date-and-time format and a final False.
                            ' It is the last entry, so Items ends with nine elements.
                            aryItemInfo = New Object() {"更新日時", StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSDSystemTable.NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}

                        Case Else
                            Exit Do
                    End Select

                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDSystemTable.NSDOut_ItemName(aryItemInfo)
                    ' Fills an empty DispName from OutName, as in the Tantousya output table.
                    If String.IsNullOrEmpty(Me.Items(i).DispName) = True Then
                        Me.Items(i).DispName = Me.Items(i).OutName
                    End If
                    ' Zero-based column number equal to the array index.
                    Me.Items(i).ColNo = intCol_No
                    If cValueInfo IsNot Nothing Then
                        Me.Items(i).ValueInfo = cValueInfo
                    End If

                    intCol_No += 1
                    i += 1
                Loop

                cItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "書込 - 車両マスタ"
    ''' <summary>
    ''' Write table for the Syaryou master: eight entries over NSD_Syaryou_TextIndex, all with
    ''' STYLE_NotChange, a False fifth value and -1 in both last slots.
    ''' </summary>
    Public Class NSDWrite_SyaryouInfo
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDSystemTable.NSDWrite_ItemName

        ''' <summary>
        ''' Cases 0 to 7 give eight NSDWrite_ItemName entries, and index 8 ends the loop.
        ''' </summary>
        Public Sub New()
            Dim i As Integer = 0
            Dim aryItemInfo As Object() = Nothing
            Dim cItemNameInfo As NSDSystemTable.NSDOut_ItemNameInfo = Nothing

            Try

                '===================================================
                'Col0
                i = 0
                cItemNameInfo = New NSDSystemTable.NSDOut_ItemNameInfo

                Do
                    aryItemInfo = Nothing

                    Select Case (i)
                        Case 0
                            ' Seven positional values, in the same order as the Tantousya write
                            ' entries. NSDWrite_ItemName reads them by position.
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_No,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 1
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_SyaryouBangou,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 2
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_Syasyu,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 3
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_SyasyuNo,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 4
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_Bunrui1,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 5
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_Memo,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 6
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_UseKind,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}
                        Case 7
                            aryItemInfo = New Object() {100, NSDSystemTableWrite.NSD_Syaryou_TextIndex.Txt_DataInputLastDay,
                                                0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False,
                                                -1, -1}

                        Case Else
                            Exit Do
                    End Select

                    ' Grows Items by one before each assignment, so Items(i) exists when the
                    ' wrapper is stored.
                    ReDim Preserve Items(i)
                    Items(i) = New NSDSystemTable.NSDWrite_ItemName(aryItemInfo)

                    i += 1
                Loop

                cItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "「検索、一覧割り」系項目定義 - 荷姿マスタ"
    '2021.03.15 <begin>
    Public Class NSDSearch_Nisugata
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Item() As NSDSystemTable.NSDSearch_ItemName = Nothing

        ''' <summary>
        ''' Search table for the Nisugata master: four entries, built with the same Case-driven loop
        ''' as the other search tables. Index 4 ends it.
        ''' </summary>
        Public Sub New()
            Dim i As Integer = 0
            Dim aryItemInfo As Object() = Nothing

            Try
                'Col0
                i = 0
                Do
                    aryItemInfo = Nothing

                    Select Case (i)
                        Case 0
                            aryItemInfo = New Object() {"荷姿№", StrPub_Field_Name_No, 100, "", "", True}
                        Case 1
                            ' The field string joins two field names with "+" rather than naming a
                            ' single field, and it is passed through as given. Whatever later uses
                            ' Item(1) receives the whole expression.
                            aryItemInfo = New Object() {"内容", "Str_Contents1+Str_Contents2", 100, "", "", True}
                        Case 2
                            aryItemInfo = New Object() {"分類", "Str_Bunrui1", 100, "", "", True}
                        Case 3
                            aryItemInfo = New Object() {"更新日", StrPub_Field_Name_DataInputLastDay, 100, "", "", True}
                        Case Else
                            Exit Do
                    End Select

                    ' Item ends with four elements, 荷姿№ at index 0 through 更新日 at index 3.
                    ReDim Preserve Item(i)
                    Item(i) = New NSDSystemTable.NSDSearch_ItemName(aryItemInfo)
                    i += 1
                Loop

            Catch ex As Exception

            End Try
        End Sub
    End Class
#End Region

#Region "出力 - 荷姿マスタ"
    Partial Public Class NSDOut_NisugataInfo
        ''' <summary>
        ''' 項目名
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDSystemTable.NSDOut_ItemName
    End Class
#End Region
    '2021.03.15 <end>

End Class
