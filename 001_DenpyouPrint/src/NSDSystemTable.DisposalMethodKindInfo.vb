' Builds fixed row definitions for several master tables (toxic substances, disposal methods,
' kinds and units) in three shapes: search lists of NSDSearch_ItemName, output lists of
' NSDOut_ItemName and write lists of NSDWrite_ItemName. Each constructor counts an index up from
' zero through a Select Case. For that index it builds an Object array of settings, grows the
' target array by one with ReDim Preserve, and wraps the settings in the matching item type. The
' first index with no Case ends the loop, so the Case numbers must run 0, 1, 2 and so on without
' gaps. The output classes also number their columns and attach a value-info object to the
' use-kind row. Each constructor catches and drops any exception, and each instance builds its own
' array.
Partial Public Class NSDSystemTable
#Region "有害物品情報クラス"
    Partial Class NSDWrite_ToxicSubstanceInfo

        ''' <summary>
        ''' Builds Items for the toxic-substance write side. It holds seven NSDWrite_ItemName
        ''' entries, one per text index from Txt_No to Txt_DataInputLastDay, stored at indices 0 to
        ''' 6 to match the Case numbers.
        ''' </summary>
        Sub New()
            ' Any exception raised while building an entry is caught and dropped, so New still
            ' returns normally. Items then keeps only the rows made before the failure. Because
            ' ReDim Preserve runs before the item constructor is called, the slot being filled at
            ' that moment stays Nothing.
            Try
                Dim iPrintNo As Integer

                ' iPrintNo is both the Case selector and the array index, so row n of Items always
                ' comes from Case n.
                iPrintNo = 0
                ' The loop has no condition of its own; it ends only at Case Else, the first
                ' number with no Case. The Case numbers must therefore run without gaps. For
                ' example, removing Case 3 here would stop the loop after three rows and also drop
                ' Memo, UseKind and DataInputLastDay.
                Do
                    ' Declared inside the loop so each pass starts from Nothing. Case Else leaves
                    ' before the array would be used, so the item constructor never receives
                    ' Nothing.
                    Dim NewSetParameter() As Object = Nothing
                    Select Case iPrintNo
                        Case 0
                            ' Every write row passes the same seven-element shape: 100, a text
                            ' index, 0, STYLE_NotChange, False, -1, -1. Only the second element
                            ' changes from row to row; it names the NSD_ToxicSubstance_TextIndex
                            ' member for this row.
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_No,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        ' Contents1 and Contents2 get separate rows here. The search and output
                        ' lists further down instead offer them joined into one row.
                        Case 1
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_Contents1,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 2
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_Contents2,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 3
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_Bunrui1,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 4
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_Memo,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 5
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_UseKind,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 6
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_ToxicSubstance_TextIndex.Txt_DataInputLastDay,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        ' Reached when iPrintNo is 7. Exit Do skips the ReDim, so Items ends with
                        ' exactly seven entries, indices 0 to 6.
                        Case Else
                            Exit Do

                    End Select

                    ' Grows Items to iPrintNo + 1 slots and keeps the earlier entries. On the
                    ' first pass Items is Nothing, and this creates a one-element array. It must
                    ' come before the assignment below, or index 0 would not exist. Trace: pass 0
                    ' gives length 1, and pass 6 gives length 7.
                    ReDim Preserve Items(iPrintNo)

                    ' The settings array goes to the NSDWrite_ItemName constructor as a whole, so
                    ' each setting is identified only by its position. Keep the same element order
                    ' in every Case.
                    Items(iPrintNo) = New NSDSystemTable.NSDWrite_ItemName(NewSetParameter)
                    iPrintNo += 1
                Loop

            Catch ex As Exception
            End Try
        End Sub
    End Class
#End Region

#Region "処分方法情報クラス"
    ''' <summary>
    ''' Search-side definition for disposal methods, with four NSDSearch_ItemName rows: number,
    ''' joined content, classification and update date.
    ''' </summary>
    Class NSDSearch_DisposalMethod
        ''' <summary>
        ''' Named Item, in the singular, unlike the Items arrays of the output and write classes. It
        ''' stays Nothing until the constructor builds it.
        ''' </summary>
        Public Item As NSDSearch_ItemName() = Nothing

        ''' <summary>
        ''' Uses the same index-driven loop as the write classes, but with six-element settings:
        ''' label, field name, 100, two empty strings and True.
        ''' </summary>
        Sub New()
            Try
                Dim iPrintNo As Integer

                iPrintNo = 0
                Do
                    Dim NewSetParameter() As Object = Nothing
                    Select Case iPrintNo
                        Case 0
                            ' The first element is the Japanese label text for the row (here the
                            ' disposal method number), and the second is the field it reads.
                            ' StrPub_Field_Name_No and StrPub_Field_Name_DataInputLastDay are
                            ' field-name constants shared by every search and output list in this
                            ' file.
                            NewSetParameter = New Object() {"処分方法№",
                                                            StrPub_Field_Name_No,
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 1
                            ' The field string joins Str_Contents1 and Str_Contents2 with "+", so
                            ' this one row covers both parts. The search list has no separate row
                            ' for either part.
                            NewSetParameter = New Object() {"内容",
                                                            "Str_Contents1+Str_Contents2",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 2
                            NewSetParameter = New Object() {"分類",
                                                            "Str_Bunrui1",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 3
                            NewSetParameter = New Object() {"更新日",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case Else
                            ' Uses Return instead of Exit Do; since nothing follows the loop in
                            ' this constructor, both end it the same way. Item is left with four
                            ' rows, indices 0 to 3.
                            Return
                    End Select

                    ' Follows the same grow-then-assign order as the write classes; index 3 is the
                    ' last slot filled.
                    ReDim Preserve Item(iPrintNo)

                    Item(iPrintNo) = New NSDSystemTable.NSDSearch_ItemName(NewSetParameter)
                    iPrintNo += 1
                Loop

            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Output-side definition for disposal methods: nine NSDOut_ItemName rows with column numbers 0
    ''' to 8.
    ''' </summary>
    Class NSDOut_DisposalMethodInfo
        ''' <summary>
        ''' Stays Nothing until the constructor fills it; each instance builds its own array.
        ''' </summary>
        Public Items() As NSDOut_ItemName

        ''' <summary>
        ''' Besides building each item from its settings array, the loop does three things. It fills
        ''' a blank DispName from OutName, assigns ColNo in build order, and attaches a value-info
        ''' object to the use-kind row.
        ''' </summary>
        Sub New()
            Try
                Dim iPrintNo As Integer
                ' iCol advances in step with iPrintNo and no row is skipped, so ColNo always
                ' equals the row's index in Items. A rule that skips a column would need to change
                ' only iCol to make the two differ.
                Dim iCol As Integer

                iPrintNo = 0
                iCol = 0
                ' Created once before the loop and used only by Case 6, to produce the use-kind
                ' value info.
                Dim ItemNameInfo As New NSDOut_ItemNameInfo
                Do
                    Dim NewSetParameter() As Object = Nothing
                    ' Reset to Nothing on every pass, so only a row whose Case sets it gets a
                    ' ValueInfo assigned below. A value left over from Case 6 cannot leak into
                    ' Case 7 or 8.
                    Dim NewSetValueInfo As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case iPrintNo
                        Case 0
                            ' Each row has ten settings: label, field name, -1, -1, an empty
                            ' string, Run_Normal, 0, then a pattern pair and a final flag. Text
                            ' rows put an empty string and "@" in the pattern pair; the date rows
                            ' put date patterns in those two slots.
                            NewSetParameter = New Object() {"処分方法№",
                                                            StrPub_Field_Name_No,
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 1
                            ' The joined content row reads both parts through one "+" expression,
                            ' as in the search list.
                            NewSetParameter = New Object() {"内容",
                                                            "Str_Contents1+Str_Contents2",
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 2
                            ' The upper and lower content parts also get their own rows. These two
                            ' rows and the date-time row are the only ones whose last flag is
                            ' False; every other row passes True.
                            NewSetParameter = New Object() {"内容(上段)",
                                                            "Str_Contents1",
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            False
                                                            }
                        Case 3
                            NewSetParameter = New Object() {"内容(下段)",
                                                            "Str_Contents2",
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            False
                                                            }
                        Case 4
                            NewSetParameter = New Object() {"分類",
                                                            "Str_Bunrui1",
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 5
                            NewSetParameter = New Object() {"メモ",
                                                            StrPub_Field_Name_Memo,
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 6
                            ' The use-kind row. It is the only row that also takes a value-info
                            ' object from ItemNameInfo.
                            NewSetParameter = New Object() {"使用種類",
                                                            StrPub_Field_Name_UseKind,
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                            ' Fetched only here, so NewSetValueInfo is non-Nothing on the pass for
                            ' index 6 alone.
                            NewSetValueInfo = ItemNameInfo.GetItemNameValueInfo_UseInfo()
                        Case 7
                            ' Date rows fill the pattern pair. The first is written in .NET custom
                            ' date letters, where MM is month and mm would be minutes. The second
                            ' goes in the slot where text rows put "@" and is cased differently.
                            ' Change both together when altering a date column.
                            NewSetParameter = New Object() {"更新日",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal, 0,
                                                            "yyyy/MM/dd",
                                                            "yyyy/mm/dd",
                                                            True
                                                            }
                        Case 8
                            ' Reads the same DataInputLastDay field as row 7, but with date and
                            ' time patterns; HH is the 24-hour hour in the .NET letters. Its last
                            ' flag is False.
                            NewSetParameter = New Object() {"更新日時",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            -1,
                                                            -1,
                                                             "",
                                                            NSD_OutItemRunStyle.Run_Normal, 0,
                                                            "yyyy/MM/dd HH:mm:ss",
                                                            "yyyy/m/d h:mm:ss",
                                                            False
                                                            }
                        Case Else
                            ' At iPrintNo 9 the loop ends with nine rows. Exit Do is used rather
                            ' than Return so that the line after the loop still runs.
                            Exit Do

                    End Select

                    ReDim Preserve Items(iPrintNo)

                    ' As with the other item types, the settings are passed by position; output
                    ' rows use the ten-element order shown in Case 0.
                    Items(iPrintNo) = New NSDSystemTable.NSDOut_ItemName(NewSetParameter)

                    ' Any row whose DispName comes out empty takes OutName instead, so DispName is
                    ' blank only when OutName is blank too.
                    If String.IsNullOrEmpty(Items(iPrintNo).DispName) = True Then
                        Items(iPrintNo).DispName = Items(iPrintNo).OutName
                    End If

                    ' Trace: the joined content row is index 1 and gets ColNo 1; the date-time row
                    ' is index 8 and gets ColNo 8.
                    Items(iPrintNo).ColNo = iCol

                    ' NewSetValueInfo is set only in Case 6, so this replaces ValueInfo on the
                    ' use-kind row alone. Every other row keeps whatever ValueInfo it already
                    ' holds.
                    If NewSetValueInfo IsNot Nothing Then
                        'ﾌﾟﾛﾊﾟﾃｨが設定されている場合はコピー
                        'でないものは参照となり
                        'ループの中では一度しかプロパティの初期化が出来ない
                        Items(iPrintNo).ValueInfo = NewSetValueInfo
                    End If

                    iCol += 1
                    iPrintNo += 1
                Loop

                ' Drops the local reference once all rows are built. An exception thrown inside
                ' the loop skips this line and goes straight to the empty Catch.
                ItemNameInfo = Nothing
            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Write-side definition for disposal methods. It has the same shape as the toxic-substance
    ''' write list above: seven rows using NSD_DisposalMethod_TextIndex members.
    ''' </summary>
    Class NSDWrite_DisposalMethodInfo
        Public Items() As NSDWrite_ItemName

        ''' <summary>
        ''' Builds rows 0 to 6 in the fixed order No, Contents1, Contents2, Bunrui1, Memo, UseKind,
        ''' DataInputLastDay. Since the loop index is the array index, this order is the Case order;
        ''' inserting a row means renumbering every later Case.
        ''' </summary>
        Sub New()
            Try
                Dim iPrintNo As Integer

                iPrintNo = 0
                Do
                    Dim NewSetParameter() As Object = Nothing
                    Select Case iPrintNo
                        Case 0
                            ' Only the text-index element differs between rows; the other six
                            ' elements are the same constants in every Case.
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_No,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 1
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_Contents1,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 2
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_Contents2,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 3
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_Bunrui1,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 4
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_Memo,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 5
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_UseKind,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 6
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_DisposalMethod_TextIndex.Txt_DataInputLastDay,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case Else
                            ' Reached at iPrintNo 7, leaving seven entries.
                            Exit Do

                    End Select

                    ReDim Preserve Items(iPrintNo)

                    ' Follows the same positional seven-element contract as the toxic-substance
                    ' write rows.
                    Items(iPrintNo) = New NSDSystemTable.NSDWrite_ItemName(NewSetParameter)
                    iPrintNo += 1
                Loop

            Catch ex As Exception
            End Try
        End Sub
    End Class
#End Region

#Region "種類情報クラス"
    ''' <summary>
    ''' Search definition for kinds. It has the same four rows as the disposal method search list;
    ''' only the first label differs.
    ''' </summary>
    Class NSDSearch_Kind
        Public Item As NSDSearch_ItemName() = Nothing

        Sub New()
            Try
                Dim iPrintNo As Integer

                iPrintNo = 0
                Do
                    Dim NewSetParameter() As Object = Nothing
                    Select Case iPrintNo
                        Case 0
                            ' The kind number label. The field name is the same
                            ' StrPub_Field_Name_No constant used by the disposal method list.
                            NewSetParameter = New Object() {"種類№",
                                                            StrPub_Field_Name_No,
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 1
                            NewSetParameter = New Object() {"内容",
                                                            "Str_Contents1+Str_Contents2",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 2
                            NewSetParameter = New Object() {"分類",
                                                            "Str_Bunrui1",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 3
                            NewSetParameter = New Object() {"更新日",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case Else
                            ' Ends at index 4, leaving Item with four entries.
                            Return
                    End Select

                    ReDim Preserve Item(iPrintNo)

                    Item(iPrintNo) = New NSDSystemTable.NSDSearch_ItemName(NewSetParameter)
                    iPrintNo += 1
                Loop

            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Output definition for kinds. It has the same nine rows, column numbering and use-kind value
    ''' info as NSDOut_DisposalMethodInfo, and differs only in the first row's label.
    ''' </summary>
    Class NSDOut_KindInfo
        Public Items() As NSDOut_ItemName

        Sub New()
            Try
                Dim iPrintNo As Integer
                Dim iCol As Integer

                iPrintNo = 0
                iCol = 0
                ' One ItemNameInfo per constructor call, used only in Case 6.
                Dim ItemNameInfo As New NSDOut_ItemNameInfo
                Do
                    Dim NewSetParameter() As Object = Nothing
                    ' Cleared on every pass, so only Case 6 carries a value info forward to the
                    ' assignment below.
                    Dim NewSetValueInfo As NSDOut_ItemName_ValueInfo = Nothing
                    Select Case iPrintNo
                        Case 0
                            NewSetParameter = New Object() {"種類№",
                                                            StrPub_Field_Name_No,
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 1
                            NewSetParameter = New Object() {"内容",
                                                            "Str_Contents1+Str_Contents2",
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 2
                            NewSetParameter = New Object() {"内容(上段)",
                                                            "Str_Contents1",
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            False
                                                            }
                        Case 3
                            NewSetParameter = New Object() {"内容(下段)",
                                                            "Str_Contents2",
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            False
                                                            }
                        Case 4
                            NewSetParameter = New Object() {"分類",
                                                            "Str_Bunrui1",
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 5
                            NewSetParameter = New Object() {"メモ",
                                                            StrPub_Field_Name_Memo,
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                        Case 6
                            ' The only row that also takes a value-info object.
                            NewSetParameter = New Object() {"使用種類",
                                                            StrPub_Field_Name_UseKind,
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal,
                                                            0,
                                                            "",
                                                            "@",
                                                            True
                                                            }
                            NewSetValueInfo = ItemNameInfo.GetItemNameValueInfo_UseInfo()
                        Case 7
                            ' Uses the same date pattern pair as the disposal method list: .NET
                            ' letters first, then a pattern in the slot that text rows fill with
                            ' "@".
                            NewSetParameter = New Object() {"更新日",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal, 0,
                                                            "yyyy/MM/dd",
                                                            "yyyy/mm/dd",
                                                            True
                                                            }
                        Case 8
                            ' Reads the same field as row 7, with a date-and-time pattern and a
                            ' False last flag.
                            NewSetParameter = New Object() {"更新日時",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            -1,
                                                            -1,
                                                            "",
                                                            NSD_OutItemRunStyle.Run_Normal, 0,
                                                            "yyyy/MM/dd HH:mm:ss",
                                                            "yyyy/m/d h:mm:ss",
                                                            False
                                                            }
                        Case Else
                            ' Leaves nine rows, with ColNo 0 to 8.
                            Exit Do

                    End Select

                    ReDim Preserve Items(iPrintNo)

                    Items(iPrintNo) = New NSDSystemTable.NSDOut_ItemName(NewSetParameter)

                    ' A blank DispName falls back to OutName.
                    If String.IsNullOrEmpty(Items(iPrintNo).DispName) = True Then
                        Items(iPrintNo).DispName = Items(iPrintNo).OutName
                    End If

                    ' ColNo equals the array index because both counters start at 0 and rise
                    ' together.
                    Items(iPrintNo).ColNo = iCol

                    ' Only the use-kind row, index 6, gets its ValueInfo replaced.
                    If NewSetValueInfo IsNot Nothing Then
                        'ﾌﾟﾛﾊﾟﾃｨが設定されている場合はコピー
                        'でないものは参照となり
                        'ループの中では一度しかプロパティの初期化が出来ない
                        Items(iPrintNo).ValueInfo = NewSetValueInfo
                    End If

                    iCol += 1
                    iPrintNo += 1
                Loop

                ItemNameInfo = Nothing
            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' Write definition for kinds: seven rows using NSD_Kind_TextIndex, with the same constant
    ''' settings as the other write lists.
    ''' </summary>
    Class NSDWrite_KindInfo
        Public Items() As NSDWrite_ItemName

        Sub New()
            Try
                Dim iPrintNo As Integer

                iPrintNo = 0
                Do
                    Dim NewSetParameter() As Object = Nothing
                    Select Case iPrintNo
                        Case 0
                            ' Row 0 writes Txt_No. As in the other write lists, every element
                            ' except the text index is the same constant in each Case.
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_No,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 1
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_Contents1,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 2
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_Contents2,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 3
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_Bunrui1,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 4
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_Memo,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 5
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_UseKind,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case 6
                            NewSetParameter = New Object() {100,
                                                            NSDSystemTableWrite.NSD_Kind_TextIndex.Txt_DataInputLastDay,
                                                            0,
                                                            NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange,
                                                            False,
                                                            -1,
                                                            -1
                                                            }
                        Case Else
                            ' Reached at iPrintNo 7, leaving seven entries, indices 0 to 6.
                            Exit Do

                    End Select

                    ReDim Preserve Items(iPrintNo)

                    Items(iPrintNo) = New NSDSystemTable.NSDWrite_ItemName(NewSetParameter)
                    iPrintNo += 1
                Loop

            Catch ex As Exception
            End Try
        End Sub
    End Class
#End Region

#Region "単位情報クラス"
    ''' <summary>
    ''' Search definition for units, with five rows: number, symbol, unit name, classification and
    ''' update date. Unlike the other search lists, it has no content row.
    ''' </summary>
    Class NSDSearch_Unit
        Public Item As NSDSearch_ItemName() = Nothing

        Sub New()
            Try
                Dim iPrintNo As Integer

                iPrintNo = 0
                Do
                    Dim NewSetParameter() As Object = Nothing
                    Select Case iPrintNo
                        Case 0
                            NewSetParameter = New Object() {"単位№",
                                                            StrPub_Field_Name_No,
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 1
                            ' The symbol and unit name rows read their own fields, Str_UnitMark
                            ' and Str_UnitName. Inserting a row here means renumbering the later
                            ' Cases, since the index is the position.
                            NewSetParameter = New Object() {"記号",
                                                            "Str_UnitMark",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 2
                            NewSetParameter = New Object() {"単位名",
                                                            "Str_UnitName",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 3
                            NewSetParameter = New Object() {"分類",
                                                            "Str_Bunrui1",
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case 4
                            NewSetParameter = New Object() {"更新日",
                                                            StrPub_Field_Name_DataInputLastDay,
                                                            100,
                                                            "",
                                                            "",
                                                            True
                                                            }
                        Case Else
                            ' Reached at index 5, so Item ends with five entries.
                            Return
                    End Select

                    ReDim Preserve Item(iPrintNo)

                    Item(iPrintNo) = New NSDSystemTable.NSDSearch_ItemName(NewSetParameter)
                    iPrintNo += 1
                Loop

            Catch ex As Exception
            End Try
        End Sub
    End Class

    Partial Class NSDOut_UnitInfo
        ''' <summary>
        ''' Declared with the same name and element type as the Items arrays of the other output
        ''' classes in this file.
        ''' </summary>
        Public Items() As NSDOut_ItemName
    End Class
#End Region

End Class
