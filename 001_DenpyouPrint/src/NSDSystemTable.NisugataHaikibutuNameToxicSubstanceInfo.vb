' Builds fixed definition lists for three master tables: packaging (荷姿), waste names (廃棄物名) and
' toxic substances (有害物質). Each list is a nested class whose constructor fills an array when the
' object is created. Every constructor follows the same pattern: a counter walks a Select Case,
' and each case yields a positional Object array. The array field then grows by one with ReDim
' Preserve, a new item is built from those parameters, and Case Else ends the loop. Search classes
' produce NSDSearch_ItemName entries, output classes produce NSDOut_ItemName entries with column
' numbers and optional value info, and write classes produce NSDWrite_ItemName entries tied to
' text box index enums.
Option Explicit On
Imports NSDCalendar.Cls_Calendar
Imports NSDDataGridView.GridCommon
Partial Public Class NSDSystemTable

    Implements IDisposable

#Region "中継情報"
    Partial Public Class NSDOut_NisugataInfo
        ''' <summary>
        ''' 荷姿情報
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Any exception while building an entry is caught and ignored. Me.Items then keeps
            ' only the entries completed before the failure, and the object is still constructed.
            Try
                ' i selects the definition and is also the array index, while j becomes the column
                ' number. Both rise by one per pass, so ColNo always equals the item's position, 0
                ' through 8.
                Dim i As Integer = 0
                Dim j As Integer = 0
                ' Created once before the loop and used only to obtain the value info for the
                ' use-kind entry in case 6.
                Dim mInfo As New NSDOut_ItemNameInfo

                ' Cases must stay numbered consecutively from 0. The first number without a case
                ' hits Case Else and ends the loop, so a gap would silently drop every later
                ' entry.
                Do
                    Dim params() As Object = Nothing
                    ' The explicit = Nothing resets Value on every pass. A VB local declared
                    ' inside a loop without an initializer keeps its previous value, so the
                    ' use-kind info from case 6 would otherwise also be attached to cases 7 and 8.
                    Dim Value As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case i
                        Case 0
                            ' Each array is positional and is passed straight to the
                            ' NSDOut_ItemName constructor, so its ten slots must keep this order
                            ' and count in every case.
                            params = New Object() {"荷姿№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            ' The combined entry names both contents fields joined by +, while
                            ' cases 2 and 3 expose each half separately. The last flag is False
                            ' for those two halves and for the date-time entry in case 8, and True
                            ' for the other six.
                            params = New Object() {"内容", "Str_Contents1+Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            params = New Object() {"内容(上段)", "Str_Contents1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 3
                            params = New Object() {"内容(下段)", "Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 4
                            params = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            params = New Object() {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            params = New Object() {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            '使用情報を設定
                            Value = mInfo.GetItemNameValueInfo_UseInfo
                        Case 7
                            ' Cases 7 and 8 read the same field and differ only in label and
                            ' pattern strings: date only here, date and time in case 8. The two
                            ' pattern slots are spelled differently (MM and mm), so edit each one
                            ' in its own form rather than copying one into the other.
                            params = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 8
                            params = New Object() {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}

                        Case Else
                            Exit Do
                    End Select
                    ' Grows the array by one and keeps the existing entries. After the final pass
                    ' the upper bound is 8, which gives nine items.
                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDOut_ItemName(params)
                    ' Falls back to OutName when the constructor left DispName null or empty, so
                    ' every item ends up with a display name.
                    If String.IsNullOrEmpty(Me.Items(i).DispName) = True Then
                        Me.Items(i).DispName = Me.Items(i).OutName
                    End If
                    Me.Items(i).ColNo = j
                    ' Only case 6 sets Value, so only the use-kind item has its ValueInfo
                    ' replaced. The others keep whatever the NSDOut_ItemName constructor gave
                    ' them.
                    If Value Is Nothing = False Then
                        Me.Items(i).ValueInfo = Value
                    End If
                    j = j + 1
                    i = i + 1
                Loop

                ' Releases the helper reference once all entries have been built.
                mInfo = Nothing

            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Holds seven write definitions, one per packaging text box. The second slot of each entry is
    ''' the NSD_Nisugata_TextIndex member that ties the entry to its box, and the other slots are
    ''' identical in every case.
    ''' </summary>
    Public Class NSDWrite_NisugataInfo
        ''' <summary>
        ''' 定義
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDWrite_ItemName
        ''' <summary>
        ''' 荷姿情報
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Try
                Dim i As Integer = 0

                ' Uses the same consecutive-case loop as the output class, stopping at Case Else
                ' when i reaches 7.
                Do
                    Dim params() As Object = Nothing
                    Select Case i
                        Case 0
                            ' This list has no combined contents entry and no separate date-time
                            ' entry. Write index 6 is therefore the update-day box, while output
                            ' index 6 is use kind, so indexes cannot be shared between the two
                            ' lists.
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 1
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_Contents1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 2
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_Contents2, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 3
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_Bunrui1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 4
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_Memo, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 5
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_UseKind, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 6
                            params = New Object() {100, NSDSystemTableWrite.NSD_Nisugata_TextIndex.Txt_DataInputLastDay, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case Else
                            Exit Do
                    End Select
                    ' Array position follows the case number, so Items ends with indices 0 to 6.
                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDWrite_ItemName(params)
                    i = i + 1
                Loop


            Catch ex As Exception
            End Try
        End Sub
    End Class

#End Region

#Region "廃棄物名"
    ''' <summary>
    ''' Search conditions for waste names. The constructor builds four entries into Item: number,
    ''' combined contents, category and update day.
    ''' </summary>
    Public Class NSDSearch_HaikibutuName

        ''' <summary>
        ''' The field is named Item (singular), unlike the Items fields of the output and write
        ''' classes. It stays Nothing if building the first entry fails.
        ''' </summary>
        Public Item() As NSDSearch_ItemName = Nothing
        ''' <summary>
        ''' 廃棄物名検索条件割り当て
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Exceptions are caught and dropped, so a failure leaves Item only partly filled or
            ' still Nothing.
            Try
                Dim i As Integer = 0
                Do
                    Dim params() As Object = Nothing
                    Select Case i
                        Case 0
                            ' Six positional slots for NSDSearch_ItemName. The third slot, 100, is
                            ' the same in every search entry in this file.
                            params = New Object() {"廃棄物№", Mdl_Common.StrPub_Field_Name_No, 100, "", "", True}
                        Case 1
                            params = New Object() {"内容", "Str_Contents1+Str_Contents2", 100, "", "", True}
                        Case 2
                            params = New Object() {"分類", "Str_Bunrui1", 100, "", "", True}
                        Case 3
                            params = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, 100, "", "", True}
                        Case Else
                            Exit Do
                    End Select
                    ' After the last pass Item holds four entries, indices 0 to 3.
                    ReDim Preserve Me.Item(i)
                    Me.Item(i) = New NSDSearch_ItemName(params)
                    i = i + 1
                Loop
            Catch ex As Exception
            End Try
        End Sub

    End Class
    ''' <summary>
    ''' 廃棄物名情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSDOut_HaikibutuNameInfo
        ''' <summary>
        ''' 定義
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDOut_ItemName
        ''' <summary>
        ''' Builds the same nine output definitions as the packaging output class, with only the
        ''' first label changed. ColNo again runs 0 to 8, and only the use-kind entry receives value
        ''' info.
        ''' </summary>
        Public Sub New()
            Try
                Dim i As Integer = 0
                Dim j As Integer = 0
                Dim mInfo As New NSDOut_ItemNameInfo

                Do
                    Dim params() As Object = Nothing
                    ' Reinitialised on each pass so that only case 6 carries value info.
                    Dim Value As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case i
                        Case 0
                            ' The number column's label is the only text that differs from the
                            ' packaging version; the fields, patterns and flags are identical.
                            params = New Object() {"廃棄物№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            params = New Object() {"内容", "Str_Contents1+Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            params = New Object() {"内容(上段)", "Str_Contents1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 3
                            params = New Object() {"内容(下段)", "Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 4
                            params = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            params = New Object() {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            params = New Object() {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            '使用情報を設定
                            Value = mInfo.GetItemNameValueInfo_UseInfo
                        Case 7
                            params = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 8
                            params = New Object() {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}

                        Case Else
                            Exit Do
                    End Select
                    ' Items grows one slot per pass and finishes with nine entries.
                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDOut_ItemName(params)
                    If String.IsNullOrEmpty(Me.Items(i).DispName) = True Then
                        Me.Items(i).DispName = Me.Items(i).OutName
                    End If
                    Me.Items(i).ColNo = j
                    ' Only the use-kind entry attaches the helper's value info.
                    If Value Is Nothing = False Then
                        Me.Items(i).ValueInfo = Value
                    End If
                    j = j + 1
                    i = i + 1
                Loop

                mInfo = Nothing

            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Seven write definitions keyed by NSD_HaikibutuName_TextIndex members, in the same order as
    ''' the packaging write list.
    ''' </summary>
    Public Class NSDWrite_HaikibutuNameInfo
        ''' <summary>
        ''' 定義
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDWrite_ItemName
        ''' <summary>
        ''' 書き込み表示タイトル
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Try
                Dim i As Integer = 0

                Do
                    Dim params() As Object = Nothing
                    Select Case i
                        Case 0
                            ' Only the text index slot differs between cases. The width-like first
                            ' slot, 100, and the style and flag slots repeat unchanged.
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 1
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_Contents1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 2
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_Contents2, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 3
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_Bunrui1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 4
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_Memo, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 5
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_UseKind, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 6
                            params = New Object() {100, NSDSystemTableWrite.NSD_HaikibutuName_TextIndex.Txt_DataInputLastDay, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}

                        Case Else
                            Exit Do
                    End Select
                    ' Items ends with indices 0 to 6, each matching its case number.
                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDWrite_ItemName(params)
                    i = i + 1
                Loop


            Catch ex As Exception
            End Try
        End Sub
    End Class

#End Region

#Region "有害物質"
    Partial Public Class NSDWrite_ToxicSubstanceInfo
        ''' <summary>
        ''' 定義
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDWrite_ItemName
    End Class
    ''' <summary>
    ''' Search conditions for toxic substances. The four entries match the waste-name search in
    ''' order and fields, apart from the number label.
    ''' </summary>
    Public Class NSDSearch_ToxicSubstance

        Public Item() As NSDSearch_ItemName = Nothing
        ''' <summary>
        ''' 有害物質名検索条件割り当て
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Try
                Dim i As Integer = 0
                Do
                    Dim params() As Object = Nothing
                    Select Case i
                        Case 0
                            ' The first slot is the label and the second is the field name. The
                            ' combined contents field in case 1 uses the same + form as the output
                            ' definitions.
                            params = New Object() {"有害物質№", Mdl_Common.StrPub_Field_Name_No, 100, "", "", True}
                        Case 1
                            params = New Object() {"内容", "Str_Contents1+Str_Contents2", 100, "", "", True}
                        Case 2
                            params = New Object() {"分類", "Str_Bunrui1", 100, "", "", True}
                        Case 3
                            params = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, 100, "", "", True}
                        Case Else
                            Exit Do
                    End Select
                    ' Item finishes with four entries, indices 0 to 3.
                    ReDim Preserve Me.Item(i)
                    Me.Item(i) = New NSDSearch_ItemName(params)
                    i = i + 1
                Loop
            Catch ex As Exception
            End Try
        End Sub

    End Class
    ''' <summary>
    ''' 有害物質情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSDOut_ToxicSubstanceInfo
        ''' <summary>
        ''' 定義
        ''' </summary>
        ''' <remarks></remarks>
        Public Items() As NSDOut_ItemName
        ''' <summary>
        ''' Builds nine output definitions that match the other two output classes apart from the
        ''' number label. ColNo equals the array position, 0 to 8.
        ''' </summary>
        Public Sub New()
            Try
                Dim i As Integer = 0
                Dim j As Integer = 0
                Dim mInfo As New NSDOut_ItemNameInfo

                Do
                    Dim params() As Object = Nothing
                    Dim Value As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case i
                        Case 0
                            params = New Object() {"有害物質№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            params = New Object() {"内容", "Str_Contents1+Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            params = New Object() {"内容(上段)", "Str_Contents1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 3
                            params = New Object() {"内容(下段)", "Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 4
                            params = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            params = New Object() {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 6
                            ' Use kind is the only entry given value info, which is taken from the
                            ' NSDOut_ItemNameInfo helper created before the loop.
                            params = New Object() {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            '使用情報を設定
                            Value = mInfo.GetItemNameValueInfo_UseInfo
                        Case 7
                            params = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 8
                            params = New Object() {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}

                        Case Else
                            Exit Do
                    End Select
                    ReDim Preserve Me.Items(i)
                    Me.Items(i) = New NSDOut_ItemName(params)
                    ' Copies OutName into an empty DispName so headers never come out blank.
                    If String.IsNullOrEmpty(Me.Items(i).DispName) = True Then
                        Me.Items(i).DispName = Me.Items(i).OutName
                    End If
                    ' j starts at 0 and is incremented together with i, so this entry's column
                    ' number is its own index.
                    Me.Items(i).ColNo = j
                    If Value Is Nothing = False Then
                        Me.Items(i).ValueInfo = Value
                    End If
                    j = j + 1
                    i = i + 1
                Loop

                ' Drops the helper after the loop; the items keep the value info object assigned
                ' to them.
                mInfo = Nothing

            Catch ex As Exception
            End Try
        End Sub
    End Class
#End Region

End Class
