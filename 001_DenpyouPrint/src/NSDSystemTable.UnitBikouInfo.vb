' Builds fixed descriptor tables for the Unit, Bikou and Gyousyu records: output columns in the
' NSDOut_ classes, input text slots in the NSDWrite_ classes and search fields in the NSDSearch_
' classes. Each constructor here runs the same loop. A Select Case on a running ItemNo yields one
' Object() row per case, the array grows by one with ReDim Preserve, and the row goes to the
' matching item constructor; the first number with no case leaves the loop. An entry's array
' position is therefore its case number, so reordering cases reorders columns, text slots or
' search fields. Output tables also set ColNo and a fallback DispName, and attach a value lookup
' only to the use-kind row.
Partial Public Class NSDSystemTable
    Implements IDisposable

    Partial Public Class NSDOut_UnitInfo

        ''' <summary>
        ''' Produces eight rows, indexes 0 to 7. When ItemNo reaches 8, Case Else exits before the
        ''' ReDim, so Items ends with upper bound 7 and no empty trailing slot.
        ''' </summary>
        Public Sub New()
            ' The whole build sits in a Try with an empty Catch. If an item constructor throws,
            ' the loop stops silently, and Items keeps only the rows built before the failure, or
            ' stays unset if the first row fails.
            Try
                ' ItemNo both picks the case and indexes the array. Case numbers must therefore
                ' run without gaps, because a missing number is caught by Case Else and ends the
                ' loop early.
                Dim ItemNo As Integer = 0
                ' ColNo advances in step with ItemNo, so each row's ColNo equals its index. For
                ' example, the use-kind row at index 5 gets ColNo 5.
                Dim ColNo As Integer = 0

                ' Used only to supply the use-kind value lookup in case 5, and cleared after the
                ' loop.
                Dim ItemNameInfo As New NSDOut_ItemNameInfo
                Do
                    Dim InfoWk As Object() = Nothing
                    ' Declared inside the loop so it is Nothing again on every pass; the lookup
                    ' set in case 5 cannot leak into rows 6 and 7.
                    Dim ValueInfo As NSDOut_ItemName_ValueInfo = Nothing

                    Select Case ItemNo
                        Case 0
                            ' Each output row has ten elements: label, field name, two -1 values,
                            ' an empty string, run style, 0, a .NET format string, a second format
                            ' string and a Boolean. NSDOut_ItemName reads them by position, so
                            ' their order must be kept.
                            InfoWk = New Object() {"単位№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            InfoWk = New Object() {"記号", "Str_UnitMark", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            InfoWk = New Object() {"単位名", "Str_UnitName", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 3
                            InfoWk = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 4
                            InfoWk = New Object() {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 5
                            InfoWk = New Object() {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' Only this row receives a ValueInfo; every other row keeps whatever
                            ' NSDOut_ItemName gives it.
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_UseInfo
                        Case 6
                            ' Rows 6 and 7 read the same field, DataInputLastDay. They differ only
                            ' in their format pair (date alone versus date and time) and the final
                            ' Boolean, which is True here and False on row 7.
                            InfoWk = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 7
                            InfoWk = New Object() {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        Case Else
                            Exit Do
                    End Select

                    ' Preserve keeps the rows already built while the upper bound grows to ItemNo.
                    ' The array is copied on every pass, which is cheap for tables this small.
                    ReDim Preserve Items(ItemNo)
                    Items(ItemNo) = New NSDOut_ItemName(InfoWk)
                    ' A row built with an empty label falls back to its OutName for display.
                    If String.IsNullOrEmpty(Items(ItemNo).DispName) Then
                        Items(ItemNo).DispName = Items(ItemNo).OutName
                    End If
                    Items(ItemNo).ColNo = ColNo
                    ' Guarded so that rows without a lookup keep the ValueInfo their constructor
                    ' left.
                    If ValueInfo IsNot Nothing Then
                        Items(ItemNo).ValueInfo = ValueInfo
                    End If

                    ' Both counters advance only after a row is stored, which keeps ColNo equal to
                    ' the row index.
                    ColNo += 1
                    ItemNo += 1
                Loop
                ItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub

    End Class
    ''' <summary>
    ''' Input-side descriptors for Unit, with seven rows at indexes 0 to 6. These follow the same
    ''' field order as rows 0 to 6 of NSDOut_UnitInfo, so indexes match across the two tables. The
    ''' output table's date-time row 7 has no counterpart here.
    ''' </summary>
    Public Class NSDWrite_UnitInfo
        Public Items() As NSDWrite_ItemName

        ''' <summary>
        ''' Same loop pattern as the output constructor, without ColNo, DispName or ValueInfo
        ''' handling. An exception is swallowed and leaves the rows built so far.
        ''' </summary>
        Public Sub New()
            Try
                Dim ItemNo As Integer = 0

                Do
                    Dim InfoWk As Object() = Nothing

                    Select Case ItemNo
                        Case 0
                            ' Each input row has seven elements: 100, a NSD_Unit_TextIndex value,
                            ' 0, the no-change text style, False and two -1 values.
                            ' NSDWrite_ItemName consumes them by position, and only the text index
                            ' differs between rows.
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 1
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_UnitMark, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 2
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_UnitName, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 3
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_Bunrui1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 4
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_Memo, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 5
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_UseKind, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 6
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Unit_TextIndex.Txt_DataInputLastDay, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        ' Index 7 has no case, which ends the table at seven rows.
                        Case Else
                            Exit Do
                    End Select

                    ' Grows Items to hold index ItemNo, keeping the earlier rows.
                    ReDim Preserve Items(ItemNo)
                    Items(ItemNo) = New NSDWrite_ItemName(InfoWk)

                    ItemNo += 1
                Loop
            Catch ex As Exception

            End Try
        End Sub

    End Class
    ''' <summary>
    ''' Search fields for Bikou, with four rows at indexes 0 to 3. They are stored in Item rather
    ''' than Items, which stays Nothing if the constructor fails before the first row.
    ''' </summary>
    Public Class NSDSearch_Bikou
        Public Item() As NSDSearch_ItemName = Nothing

        ''' <summary>
        ''' Builds Item with the shared case loop. Any exception ends the build silently.
        ''' </summary>
        Public Sub New()
            Try
                Dim ItemNo As Integer = 0
                Do
                    Dim InfoWk As Object() = Nothing

                    Select Case ItemNo
                        Case 0
                            ' Each search row has six elements: label, field expression, 100, two
                            ' empty strings and True. NSDSearch_ItemName reads them by position.
                            InfoWk = New Object() {"備考№", Mdl_Common.StrPub_Field_Name_No, 100, "", "", True}
                        Case 1
                            ' The contents field is given as the ten Str_Contents names joined by
                            ' "+", so all ten parts form a single search entry rather than ten.
                            InfoWk = New Object() {"内容", "Str_Contents1+Str_Contents2+Str_Contents3+Str_Contents4+Str_Contents5+Str_Contents6+Str_Contents7+Str_Contents8+Str_Contents9+Str_Contents10", 100, "", "", True}
                        Case 2
                            InfoWk = New Object() {"分類", "Str_Bunrui1", 100, "", "", True}
                        Case 3
                            InfoWk = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, 100, "", "", True}
                        Case Else
                            Exit Do
                    End Select

                    ReDim Preserve Item(ItemNo)
                    Item(ItemNo) = New NSDSearch_ItemName(InfoWk)

                    ItemNo += 1
                Loop

            Catch ex As Exception

            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Output columns for Bikou, with seventeen rows at indexes 0 to 16. They are filled exactly as
    ''' in NSDOut_UnitInfo, so each row's ColNo equals its index.
    ''' </summary>
    Public Class NSDOut_BikouInfo
        Public Items() As NSDOut_ItemName

        ''' <summary>
        ''' A failure in any row constructor is swallowed and leaves Items holding the rows built
        ''' before it.
        ''' </summary>
        Public Sub New()
            Try
                Dim ItemNo As Integer = 0
                Dim ColNo As Integer = 0

                Dim ItemNameInfo As New NSDOut_ItemNameInfo
                Do
                    Dim InfoWk As Object() = Nothing
                    Dim ValueInfo As NSDOut_ItemName_ValueInfo = Nothing

                    Select Case ItemNo
                        Case 0
                            InfoWk = New Object() {"備考№", Mdl_Common.StrPub_Field_Name_No, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 1
                            ' Row 1 holds the joined contents with True as its last element. Rows
                            ' 2 to 11 each hold one Str_Contents field with False, so the combined
                            ' text and each part exist as separate columns.
                            InfoWk = New Object() {"内容", "Str_Contents1+Str_Contents2+Str_Contents3+Str_Contents4+Str_Contents5+Str_Contents6+Str_Contents7+Str_Contents8+Str_Contents9+Str_Contents10", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 2
                            InfoWk = New Object() {"内容1", "Str_Contents1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 3
                            InfoWk = New Object() {"内容2", "Str_Contents2", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 4
                            InfoWk = New Object() {"内容3", "Str_Contents3", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 5
                            InfoWk = New Object() {"内容4", "Str_Contents4", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 6
                            InfoWk = New Object() {"内容5", "Str_Contents5", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 7
                            InfoWk = New Object() {"内容6", "Str_Contents6", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 8
                            InfoWk = New Object() {"内容7", "Str_Contents7", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 9
                            InfoWk = New Object() {"内容8", "Str_Contents8", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 10
                            InfoWk = New Object() {"内容9", "Str_Contents9", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 11
                            InfoWk = New Object() {"内容10", "Str_Contents10", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", False}
                        Case 12
                            InfoWk = New Object() {"分類", "Str_Bunrui1", -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 13
                            InfoWk = New Object() {"メモ", Mdl_Common.StrPub_Field_Name_Memo, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                        Case 14
                            InfoWk = New Object() {"使用種類", Mdl_Common.StrPub_Field_Name_UseKind, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "", "@", True}
                            ' The use-kind row is index 14 here, so it gets ColNo 14 and the
                            ' lookup from ItemNameInfo.
                            ValueInfo = ItemNameInfo.GetItemNameValueInfo_UseInfo
                        Case 15
                            ' Rows 15 and 16 both read DataInputLastDay, as a date and as a
                            ' date-time respectively.
                            InfoWk = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd", "yyyy/mm/dd", True}
                        Case 16
                            InfoWk = New Object() {"更新日時", Mdl_Common.StrPub_Field_Name_DataInputLastDay, -1, -1, "", NSD_OutItemRunStyle.Run_Normal, 0, "yyyy/MM/dd HH:mm:ss", "yyyy/m/d h:mm:ss", False}
                        Case Else
                            ' Stops at ItemNo 17, leaving Items with upper bound 16.
                            Exit Do
                    End Select

                    ReDim Preserve Items(ItemNo)
                    Items(ItemNo) = New NSDOut_ItemName(InfoWk)
                    If String.IsNullOrEmpty(Items(ItemNo).DispName) Then
                        Items(ItemNo).DispName = Items(ItemNo).OutName
                    End If
                    Items(ItemNo).ColNo = ColNo
                    If ValueInfo IsNot Nothing Then
                        Items(ItemNo).ValueInfo = ValueInfo
                    End If

                    ColNo += 1
                    ItemNo += 1
                Loop
                ItemNameInfo = Nothing
            Catch ex As Exception

            End Try
        End Sub

    End Class
    ''' <summary>
    ''' Input slots for Bikou, with fifteen rows at indexes 0 to 14. These indexes do not line up
    ''' with NSDOut_BikouInfo, which adds the joined contents at index 1 and the date-time at 16.
    ''' For example, Txt_Bunrui1 is row 11 here but 分類 is row 12 there, so code pairing the two
    ''' tables cannot use a shared index.
    ''' </summary>
    Public Class NSDWrite_BikouInfo
        Public Items() As NSDWrite_ItemName

        Public Sub New()
            Try
                Dim ItemNo As Integer = 0

                Do
                    Dim InfoWk As Object() = Nothing

                    Select Case ItemNo
                        Case 0
                            ' Same seven-element layout as the unit input rows, with
                            ' NSD_Bikou_TextIndex values in place of the unit ones.
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_No, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 1
                            ' Rows 1 to 10 map Txt_Contents1 to Txt_Contents10 one to one; there
                            ' is no slot for the joined contents.
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 2
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents2, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 3
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents3, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 4
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents4, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 5
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents5, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 6
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents6, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 7
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents7, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 8
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents8, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 9
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents9, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 10
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Contents10, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 11
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Bunrui1, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 12
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_Memo, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 13
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_UseKind, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case 14
                            InfoWk = New Object() {100, NSDSystemTableWrite.NSD_Bikou_TextIndex.Txt_DataInputLastDay, 0, NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange, False, -1, -1}
                        Case Else
                            Exit Do
                    End Select

                    ' Keeps earlier rows while extending Items to index ItemNo.
                    ReDim Preserve Items(ItemNo)
                    Items(ItemNo) = New NSDWrite_ItemName(InfoWk)

                    ItemNo += 1
                Loop
            Catch ex As Exception

            End Try
        End Sub

    End Class
    ''' <summary>
    ''' Search fields for Gyousyu, with eight rows at indexes 0 to 7, built with the same loop and
    ''' silent Catch as NSDSearch_Bikou.
    ''' </summary>
    Public Class NSDSearch_Gyousyu
        Public Item() As NSDSearch_ItemName = Nothing

        Public Sub New()
            Try
                Dim ItemNo As Integer = 0
                Do
                    Dim InfoWk As Object() = Nothing

                    Select Case ItemNo
                        Case 0
                            InfoWk = New Object() {"業種№", Mdl_Common.StrPub_Field_Name_No, 100, "", "", True}
                        Case 1
                            ' The classification code is searched as Str_Classification01 and
                            ' Str_Classification02 joined by "+". Rows 2 and 4 also offer each
                            ' part on its own.
                            InfoWk = New Object() {"分類コード", "Str_Classification01+Str_Classification02", 100, "", "", True}
                        Case 2
                            InfoWk = New Object() {"大分類", "Str_Classification01", 100, "", "", True}
                        Case 3
                            ' The name rows at indexes 3 and 5 each follow their matching
                            ' classification row.
                            InfoWk = New Object() {"大分類名", "Str_Classification_Name01", 100, "", "", True}
                        Case 4
                            InfoWk = New Object() {"中分類", "Str_Classification02", 100, "", "", True}
                        Case 5
                            InfoWk = New Object() {"中分類名", "Str_Classification_Name02", 100, "", "", True}
                        Case 6
                            InfoWk = New Object() {"分類", "Str_Bunrui1", 100, "", "", True}
                        Case 7
                            InfoWk = New Object() {"更新日", Mdl_Common.StrPub_Field_Name_DataInputLastDay, 100, "", "", True}
                        Case Else
                            ' Index 8 has no case, so Item ends with upper bound 7.
                            Exit Do
                    End Select

                    ReDim Preserve Item(ItemNo)
                    Item(ItemNo) = New NSDSearch_ItemName(InfoWk)

                    ItemNo += 1
                Loop

            Catch ex As Exception

            End Try
        End Sub
    End Class
    Partial Public Class NSDOut_GyousyuInfo
        ''' <summary>
        ''' Holds Gyousyu output column descriptors in the same NSDOut_ItemName form as the Unit and
        ''' Bikou output tables.
        ''' </summary>
        Public Items() As NSDOut_ItemName
    End Class

End Class
