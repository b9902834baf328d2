' Loads and saves printer settings and print layouts as one XML file per pattern number, and
' defines the serializable classes those files hold. Each path is the given folder, the directory
' separator, a prefix (P_Setting_ or P_Layout_) and the decimal index, so pattern 3 in folder Work
' becomes Work\P_Setting_3 on Windows. Each read or write method handles one index, or every slot
' of the array when the pattern number is -1. Each file access is retried with a sleep between
' tries, using the shared IntPub_FileReadWriteRetryCount and IntPub_FileReadWriteRetryTime. The
' layout reader can merge a file into the current item list by item name and pad it from an
' initial layout, then save the results through the layout writer. Exceptions end the methods
' without reporting anything to the caller.
Imports System.IO
Imports System.Xml.Serialization
''' <summary>印刷クラス</summary>
''' <remarks></remarks>
<CodeAnalysis.SuppressMessage("Performance", "CA1815")> _
<CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<XmlRoot("CYRIBEX_PI")> _
Partial Public Class NSDPrinterInfo
#Region "変数"

    ''' <summary>印刷レイアウトファイル名</summary>
    ''' <remarks></remarks>
    Private CstClsStr_LayoutFileName As String = "P_Layout_"
    ''' <summary>印刷レイアウトファイル名</summary>
    ''' <remarks></remarks>
    Public ReadOnly Property LayoutFileName As String
        Get
            ' Returns the prefix that the layout read and write methods join to the folder path
            ' before the decimal pattern index.
            LayoutFileName = Me.CstClsStr_LayoutFileName
        End Get
    End Property
    ''' <summary>印刷設定ファイル名</summary>
    ''' <remarks></remarks>
    Private CstClsStr_SettingFileName As String = "P_Setting_"
    ''' <summary>印刷設定ファイル名</summary>
    ''' <remarks></remarks>
    Public ReadOnly Property SettingFileName As String
        Get
            ' Returns the settings file prefix. ReadInfo_PrinterSetting and
            ' WriteInfo_PrinterSetting append the index to it, which gives names from P_Setting_0
            ' to P_Setting_10 for a default-sized array.
            SettingFileName = CstClsStr_SettingFileName
        End Get
    End Property

#End Region

#Region "ファイル読み込み"

#Region "設定情報[P_Setting_0 ～ P_Setting_xxx]"
    ''' <summary>設定情報の読み込み</summary>
    ''' <param name="StrVal_PathName"></param>
    ''' <param name="IntVal_PattenNo"></param>
    ''' <param name="ClsRef_PrinterSettingList"></param>
    ''' <remarks></remarks>
    Public Sub ReadInfo_PrinterSetting(ByVal StrVal_PathName As String, _
                                                      ByVal IntVal_PattenNo As Integer, _
                                                      ByRef ClsRef_PrinterSettingList() As NSDPrinterInfo.SettingInfo, _
                                                      ByVal BlnVal_RestStarting As Boolean)
        ' Reads P_Setting_<n> files into the array. When BlnVal_RestStarting is True, each
        ' existing file is passed to NSDFile.DeleteFile instead, and the array entry is left as it
        ' was. A missing file leaves its entry unchanged. An exception outside the per-file retry
        ' loop ends the method through the empty outer Catch.
        Try
            Dim IntVar_LengthMinCount As Integer
            Dim IntVar_LengthMaxCount As Integer
            Dim StrVar_PathName As String

            StrVar_PathName = StrVal_PathName
            ' Example: folder Work gives Work\P_Setting_ on Windows, and the loop then appends the
            ' index.
            StrVar_PathName = StrVar_PathName & System.IO.Path.DirectorySeparatorChar _
                                               & CstClsStr_SettingFileName

            ' A Nothing or empty array is replaced by one sized from NSD_PG_PatternNo.MaxIndex.
            ' Because the parameter is ByRef, the caller receives the new array.
            If ClsRef_PrinterSettingList Is Nothing OrElse _
               ClsRef_PrinterSettingList.Length = 0 Then

                ' MaxIndex is 10, so the new array has 11 slots, indices 0 to 10. Each slot stays
                ' Nothing until a file fills it.
                ReDim ClsRef_PrinterSettingList(NSD_PG_PatternNo.MaxIndex)

            End If

            IntVar_LengthMinCount = 0
            ' By default the loop covers every slot of the array, whatever its length.
            IntVar_LengthMaxCount = ClsRef_PrinterSettingList.Length - 1

            ' A pattern number other than -1 narrows the loop to that one index. It is not
            ' compared with the array bounds.
            If IntVal_PattenNo <> -1 Then
                IntVar_LengthMinCount = IntVal_PattenNo
                IntVar_LengthMaxCount = IntVal_PattenNo
            End If

            ' Each index gets its own retry counter, so failures on one file do not shorten the
            ' retries for the next.
            For IntVar_LoopCounter As Integer = IntVar_LengthMinCount To IntVar_LengthMaxCount
                Dim StrVar_WorkPathName As String

                ' The index is appended as plain decimal text, so 3 gives P_Setting_3. This
                ' matches the names that WriteInfo_PrinterSetting creates.
                StrVar_WorkPathName = StrVar_PathName & IntVar_LoopCounter.ToString
                ' 存在チェック
                If System.IO.File.Exists(StrVar_WorkPathName) Then
                    ' The file is loaded only when not restarting; the Else branch removes it
                    ' instead.
                    If BlnVal_RestStarting = False Then
                        Dim BlnVar_WorkRestEngage As Boolean

                        BlnVar_WorkRestEngage = False
                        Dim IntVar_Counter As Integer = 0
                        ' Retry loop: each failed attempt raises the counter, and the loop repeats
                        ' only while the counter is below IntPub_FileReadWriteRetryCount. With a
                        ' count of 3, three failures mean three attempts, and then the loop ends.
                        ' The slot then keeps its previous value, or the fresh SettingInfo created
                        ' below if the slot was Nothing.
                        Do
                            ' The flag is cleared at the top of each pass, so only a failure in
                            ' this pass can ask for another.
                            BlnVar_WorkRestEngage = False
                            Dim XmlSerializerVar_PrinterSettingInfo As _
                                        New XmlSerializer(GetType(SettingInfo))
                            Dim FileStreamVar_PrinterSetting As System.IO.FileStream

                            Try
                                ' The file is opened read-only with FileMode.Open. If the file is
                                ' locked or removed after the Exists check, this line throws and
                                ' the retry Catch handles it.
                                FileStreamVar_PrinterSetting = New FileStream _
                                                                        (StrVar_WorkPathName, _
                                                                        FileMode.Open, _
                                                                        FileAccess.Read)
                                ' Using disposes the stream even when Deserialize throws, so the
                                ' next attempt can open the file again.
                                Using FileStreamVar_PrinterSetting
                                    'XmlSerializerオブジェクトを作成
                                    '読み込んでデシリアライズする
                                    If ClsRef_PrinterSettingList(IntVar_LoopCounter) Is Nothing Then
                                        ClsRef_PrinterSettingList(IntVar_LoopCounter) = New SettingInfo
                                    End If
                                    ' The deserialized object replaces the slot entirely.
                                    ' XmlSerializer runs the SettingInfo constructor before
                                    ' filling the elements it finds, so any element missing from
                                    ' the file keeps its constructor default.
                                    ClsRef_PrinterSettingList(IntVar_LoopCounter) = _
                                            DirectCast(XmlSerializerVar_PrinterSettingInfo.Deserialize(FileStreamVar_PrinterSetting), _
                                                        SettingInfo)
                                    'ファイルを閉じる
                                    FileStreamVar_PrinterSetting.Close()
                                End Using

                            Catch ex As Exception
                                ' Every exception counts as one failed attempt, including
                                ' malformed XML. A bad file is therefore re-read until the retry
                                ' count runs out.
                                IntVar_Counter += 1
                                If IntVar_Counter < IntPub_FileReadWriteRetryCount Then
                                    BlnVar_WorkRestEngage = True
                                    ' Waits IntPub_FileReadWriteRetryTime between attempts, so the
                                    ' next try on the file does not follow at once.
                                    System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                                End If
                            End Try
                            XmlSerializerVar_PrinterSettingInfo = Nothing

                        Loop Until BlnVar_WorkRestEngage = False

                    Else
                        ' Restart mode: the existing file is handed to NSDFile.DeleteFile inside a
                        ' Using block, and the array slot is not touched.
                        Using ClsVar_File As New NSDFile
                            ClsVar_File.DeleteFile(StrVar_WorkPathName)
                        End Using
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>設定情報の書き込み</summary>
    ''' <param name="StrVal_PathName"></param>
    ''' <param name="IntVal_PattenNo"></param>
    ''' <param name="ClsVal_PrinterSettingList"></param>
    ''' <remarks></remarks>
    Public Sub WriteInfo_PrinterSetting(ByVal StrVal_PathName As String, _
                                        ByVal IntVal_PattenNo As Integer, _
                                        ByVal ClsVal_PrinterSettingList() As NSDPrinterInfo.SettingInfo)

        ' Writes each selected array entry to its P_Setting_<n> file, with the same index
        ' selection and retry rules as the reader. The array is ByVal here. A Nothing array throws
        ' on Length, and the outer Catch ends the method with nothing written.
        Try

            Dim IntVar_LengthMinCount As Integer
            Dim IntVar_LengthMaxCount As Integer
            Dim StrVar_PathName As String

            StrVar_PathName = StrVal_PathName
            StrVar_PathName = StrVar_PathName & System.IO.Path.DirectorySeparatorChar _
                                                       & CstClsStr_SettingFileName

            IntVar_LengthMinCount = 0
            ' Unlike the reader, no default array is created here; the range comes only from the
            ' array passed in.
            IntVar_LengthMaxCount = ClsVal_PrinterSettingList.Length - 1

            ' A single pattern number writes only that index; -1 writes all of them.
            If IntVal_PattenNo <> -1 Then
                IntVar_LengthMinCount = IntVal_PattenNo
                IntVar_LengthMaxCount = IntVal_PattenNo
            End If

            ' The retry counter restarts at zero for each file.
            For IntVar_LoopCounter As Integer = IntVar_LengthMinCount To IntVar_LengthMaxCount
                Dim BlnVar_WorkRestEngage As Boolean
                Dim StrVar_WorkPathName As String

                ' Uses the same naming as the reader, so a later ReadInfo_PrinterSetting call
                ' finds this file.
                StrVar_WorkPathName = StrVar_PathName & IntVar_LoopCounter.ToString

                BlnVar_WorkRestEngage = False

                Dim IntVar_Counter As Integer = 0
                ' Each pass builds a serializer and writes once. The pass repeats only after a
                ' failure while the counter is below IntPub_FileReadWriteRetryCount.
                Do
                    BlnVar_WorkRestEngage = False
                    'シリアライズ用のオブジェクトを作成
                    Dim XmlSerializerVar_Person As _
                         New XmlSerializer(GetType(SettingInfo))
                    Dim FileStreamVar_Person As FileStream
                    'StreamWriterオブジェクトを作成
                    Try
                        ' FileMode.Create makes a new file or truncates an existing one, so the
                        ' previous contents are replaced, not appended to.
                        FileStreamVar_Person = New FileStream _
                                                (StrVar_WorkPathName, _
                                                FileMode.Create)

                        ' If Serialize throws, the next attempt reopens with FileMode.Create, so
                        ' the file is rewritten from the beginning.
                        Using FileStreamVar_Person
                            'シリアル化し、XMLファイルに保存する
                            XmlSerializerVar_Person.Serialize(FileStreamVar_Person, _
                                                              ClsVal_PrinterSettingList(IntVar_LoopCounter))
                            'ファイルを閉じる
                            FileStreamVar_Person.Close()
                        End Using

                    Catch ex As Exception
                        ' Counts the failure. Once the counter reaches
                        ' IntPub_FileReadWriteRetryCount, the loop ends and the method moves on to
                        ' the next index.
                        IntVar_Counter += 1
                        If IntVar_Counter < IntPub_FileReadWriteRetryCount Then
                            BlnVar_WorkRestEngage = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    End Try
                    XmlSerializerVar_Person = Nothing

                Loop Until BlnVar_WorkRestEngage = False
            Next
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "印刷レイアウト[P_Layout_0 ～ P_Layout_xxx]"
    ''' <summary>
    ''' Reads P_Layout_&lt;n&gt; files into ClsRef_PPrintInfoList, using ClsVal_PPrintInfoInit as
    ''' the reference item list for padding and sample data. When BlnVal_PrintPatternConvert is True
    ''' and a file's item count differs from the current entry's, the file is merged by item name
    ''' instead of replacing the entry. In that mode the selected range is written back afterwards.
    ''' When BlnVal_RestStarting is True, existing files are deleted, as in ReadInfo_PrinterSetting.
    ''' </summary>
    Public Sub ReadInfo_PrinterLayOut(ByVal StrVal_PathName As String, _
                                                    ByVal IntVal_PattenNo As Integer, _
                                                    ByRef ClsRef_PPrintInfoList() As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                                    ByVal ClsVal_PPrintInfoInit As NSDPrinterPrintInfo.NSD_P_LayoutInfo, _
                                                    ByVal BlnVal_RestStarting As Boolean, _
                                                    Optional ByVal BlnVal_PrintPatternConvert As Boolean = False)

        Try
            Dim IntVar_LengthMinCount As Integer
            Dim IntVar_LengthMaxCount As Integer
            Dim StrVar_PathName As String

            StrVar_PathName = StrVal_PathName
            StrVar_PathName = StrVar_PathName & System.IO.Path.DirectorySeparatorChar _
                                               & CstClsStr_LayoutFileName

            ' Same default sizing as the settings reader: 11 slots from NSD_PG_PatternNo.MaxIndex,
            ' returned through the ByRef parameter.
            If ClsRef_PPrintInfoList Is Nothing OrElse _
               ClsRef_PPrintInfoList.Length = 0 Then

                ReDim ClsRef_PPrintInfoList(NSD_PG_PatternNo.MaxIndex)

            End If

            IntVar_LengthMinCount = 0
            IntVar_LengthMaxCount = ClsRef_PPrintInfoList.Length - 1

            If IntVal_PattenNo <> -1 Then
                IntVar_LengthMinCount = IntVal_PattenNo
                IntVar_LengthMaxCount = IntVal_PattenNo
            End If

            ' Declared outside the loop, but used only as the For counter when copying sample data
            ' further down.
            Dim IntVar_DennoInCount As Integer = 0
            For IntVar_LoopCounter As Integer = IntVar_LengthMinCount To IntVar_LengthMaxCount
                Dim StrVar_WorkPathName As String

                StrVar_WorkPathName = StrVar_PathName & IntVar_LoopCounter.ToString
                ' 存在チェック
                If System.IO.File.Exists(StrVar_WorkPathName) Then
                    ' Only a non-restart call loads the file; otherwise the file is deleted.
                    If BlnVal_RestStarting = False Then
                        Dim BlnVar_WorkRestEngage As Boolean

                        BlnVar_WorkRestEngage = False
                        Dim IntVar_Counter As Integer = 0
                        ' Same retry rules as the other methods: after a failure the loop repeats
                        ' while the counter is below IntPub_FileReadWriteRetryCount, with a sleep
                        ' between attempts.
                        Do
                            BlnVar_WorkRestEngage = False
                            Dim XmlSerializerVar_PrinterSettingInfo As _
                                        New XmlSerializer(GetType(NSDPrinterPrintInfo.NSD_P_LayoutInfo))
                            Dim FileStreamVar_PrinterSetting As System.IO.FileStream

                            Try
                                ' The file is opened read-only. A file that is locked or that
                                ' vanished after the Exists check throws here and counts as a
                                ' failed attempt.
                                FileStreamVar_PrinterSetting = New FileStream _
                                                                        (StrVar_WorkPathName, _
                                                                        FileMode.Open, _
                                                                        FileAccess.Read)
                                Using FileStreamVar_PrinterSetting
                                    'XmlSerializerオブジェクトを作成
                                    '読み込んでデシリアライズする
                                    If ClsRef_PPrintInfoList(IntVar_LoopCounter) Is Nothing Then
                                        ' An empty slot first gets a default layout, so the
                                        ' conversion branch below has an entry to merge into.
                                        ClsRef_PPrintInfoList(IntVar_LoopCounter) = _
                                                    New NSDPrinterPrintInfo.NSD_P_LayoutInfo
                                    End If

                                    Dim BlnVar_PrintPatternChange As Boolean

                                    ' Stays False unless a by-name merge actually happens. While
                                    ' it is False, the file replaces the slot wholesale further
                                    ' down.
                                    BlnVar_PrintPatternChange = False
                                    ' Conversion mode reads the file into a separate object first,
                                    ' so it can be compared with the slot's current item list.
                                    If BlnVal_PrintPatternConvert = True Then
                                        Dim ClsVar_PPInfo As New NSDPrinterPrintInfo.NSD_P_LayoutInfo

                                        ClsVar_PPInfo = DirectCast(XmlSerializerVar_PrinterSettingInfo.Deserialize(FileStreamVar_PrinterSetting), _
                                                            NSDPrinterPrintInfo.NSD_P_LayoutInfo)

                                        ' This is always true here because of the Nothing check
                                        ' above, so the merge and header copy run against the
                                        ' existing entry.
                                        If ClsRef_PPrintInfoList(IntVar_LoopCounter) IsNot Nothing Then

                                            ' 読込項目数が現在の項目数と違っている場合は項目名で照合して移す
                                            If ClsVar_PPInfo.EntryItems IsNot Nothing AndAlso _
                                               ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems IsNot Nothing AndAlso _
                                               ClsVar_PPInfo.EntryItems.Length <> ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems.Length Then
                                                Dim IntVar_SearchStart As Integer

                                                ' Setting the flag keeps the merged entry. Without
                                                ' it, the file would be read again and would replace
                                                ' the slot.
                                                BlnVar_PrintPatternChange = True
                                                IntVar_SearchStart = 0
                                                ' Matching only moves forward: after a hit, the next
                                                ' read item is searched from the slot after the
                                                ' match. Example: file items A, B, D and current
                                                ' items A, B, C, D give A to 0 and B to 1; D is then
                                                ' searched from 2 and lands at 3, and C keeps its
                                                ' current values. A read item whose name occurs only
                                                ' before the search start, or not at all, is
                                                ' dropped.
                                                For IntVar_ReadLoop As Integer = 0 To ClsVar_PPInfo.EntryItems.Length - 1
                                                    For IntVar_ItemLoop As Integer = IntVar_SearchStart To ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems.Length - 1
                                                        If ClsVar_PPInfo.EntryItems(IntVar_ReadLoop).Str_ItemName = _
                                                           ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems(IntVar_ItemLoop).Str_ItemName Then
                                                            ' The matched item is copied with Clone, which is a
                                                            ' MemberwiseClone. The result is a new item object,
                                                            ' but reference fields such as Cls_Font are shared
                                                            ' with the read object.
                                                            ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems(IntVar_ItemLoop) = _
                                                                    DirectCast(ClsVar_PPInfo.EntryItems(IntVar_ReadLoop).Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)
                                                            IntVar_SearchStart = IntVar_ItemLoop + 1
                                                            Exit For
                                                        End If
                                                    Next
                                                Next
                                            End If

                                            ' In conversion mode the header fields are copied from
                                            ' the file whether or not the items were merged. When
                                            ' the counts match, though, the whole slot is replaced
                                            ' below anyway.
                                            With ClsRef_PPrintInfoList(IntVar_LoopCounter)
                                                .Str_Name = ClsVar_PPInfo.Str_Name
                                                .Sng_Margin_Top = ClsVar_PPInfo.Sng_Margin_Top
                                                .Sng_Margin_LEFT = ClsVar_PPInfo.Sng_Margin_LEFT
                                                ' The font is taken only when the file has one;
                                                ' otherwise the slot keeps its current font.
                                                If ClsVar_PPInfo.Cls_AllFont IsNot Nothing Then
                                                    If .Cls_AllFont Is Nothing Then
                                                        .Cls_AllFont = New NSDClass.NSD_FontInfo.NSDFontInfo
                                                    End If
                                                    .Cls_AllFont = DirectCast(ClsVar_PPInfo.Cls_AllFont.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                                                End If
                                                .Int_EraStyle = ClsVar_PPInfo.Int_EraStyle
                                                .Int_SelectImageNo = ClsVar_PPInfo.Int_SelectImageNo
                                            End With
                                        End If

                                    End If

                                    ' When no merge happened, which includes every call with
                                    ' conversion off, the file is deserialized into the slot as a
                                    ' whole.
                                    If BlnVar_PrintPatternChange = False Then
                                        'ファイルのシークをセットして先頭に移動（ActiveReports12.1JのNSRSレイアウト印刷パターン情報インポート対応）
                                        FileStreamVar_PrinterSetting.Seek(0, IO.SeekOrigin.Begin)

                                        ' In conversion mode the first Deserialize has already
                                        ' consumed the stream. Without the seek above, this second
                                        ' read would start at the end, throw, and count as a
                                        ' failed attempt.
                                        ClsRef_PPrintInfoList(IntVar_LoopCounter) = _
                                                DirectCast(XmlSerializerVar_PrinterSettingInfo.Deserialize(FileStreamVar_PrinterSetting), _
                                                            NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                                    End If

                                    ' Post-processing for both paths: the loaded item list is
                                    ' padded up to the length of ClsVal_PPrintInfoInit, and its
                                    ' sample data is restored.
                                    If ClsRef_PPrintInfoList(IntVar_LoopCounter) IsNot Nothing Then
                                        ' 読込項目数が初期値と違っている場合
                                        If ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems IsNot Nothing Then
                                            ' ClsVal_PPrintInfoInit and its EntryItems must not be
                                            ' Nothing here. An exception from this block is
                                            ' treated by the retry Catch as a failed read.
                                            If ClsVal_PPrintInfoInit.EntryItems.Length > ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems.Length Then
                                                Dim IntVar_LoopEnterMinCount As Integer

                                                IntVar_LoopEnterMinCount = ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems.Length

                                                ' ReDim Preserve keeps the loaded items and adds
                                                ' empty slots up to the init length. Example: 5
                                                ' loaded items and 8 init items give indices 5, 6
                                                ' and 7, and each is filled below with a clone of
                                                ' the init item at the same index.
                                                ReDim Preserve ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems(ClsVal_PPrintInfoInit.EntryItems.Length - 1)

                                                For IntVar_EnterLoop As Integer = IntVar_LoopEnterMinCount To ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems.Length - 1
                                                    ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems(IntVar_EnterLoop) = _
                                                                            DirectCast(ClsVal_PPrintInfoInit.EntryItems(IntVar_EnterLoop).Clone, NSDPrinterPrintInfo.NSDPPI_ItemInfo)

                                                Next

                                            End If

                                            ' Str_SampleData is XmlIgnore, so it never comes from
                                            ' the file. It is taken from the init item at the same
                                            ' index whenever that item has non-empty sample data.
                                            ' The loop runs over the loaded length, so the init
                                            ' list must be at least as long as the loaded list.
                                            For IntVar_DennoInCount = 0 To ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems.Length - 1

                                                If String.IsNullOrEmpty _
                                                        (ClsVal_PPrintInfoInit.EntryItems(IntVar_DennoInCount).Str_SampleData) = False Then

                                                    ClsRef_PPrintInfoList(IntVar_LoopCounter).EntryItems(IntVar_DennoInCount).Str_SampleData = _
                                                             CStr(ClsVal_PPrintInfoInit.EntryItems(IntVar_DennoInCount).Str_SampleData.Clone)

                                                End If
                                            Next
                                        End If
                                    End If
                                    'ファイルを閉じる
                                    FileStreamVar_PrinterSetting.Close()
                                End Using

                            Catch ex As Exception
                                ' A failure anywhere in the block, including the merge and padding
                                ' steps, causes a full re-read on the next attempt.
                                IntVar_Counter += 1
                                If IntVar_Counter < IntPub_FileReadWriteRetryCount Then
                                    BlnVar_WorkRestEngage = True
                                    System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                                End If
                            End Try
                            XmlSerializerVar_PrinterSettingInfo = Nothing

                        Loop Until BlnVar_WorkRestEngage = False

                    Else
                        ' Restart mode: the existing layout file goes to NSDFile.DeleteFile, and
                        ' the slot is left as it was.
                        Using ClsVar_File As New NSDFile
                            ClsVar_File.DeleteFile(StrVar_WorkPathName)
                        End Using
                    End If
                End If
            Next

            ' パターン変更の場合は書込み
            If BlnVal_PrintPatternConvert = True Then
                ' Conversion mode always writes back, with the same pattern number and the array
                ' as it now stands. Every selected slot is saved this way, including slots that no
                ' file filled.
                Me.WriteInfo_PrinterLayOut(StrVal_PathName, _
                                           IntVal_PattenNo, _
                                           ClsRef_PPrintInfoList)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes each selected layout to its P_Layout_&lt;n&gt; file, in the same way as
    ''' WriteInfo_PrinterSetting: -1 selects every array index, and any other number selects only
    ''' that index. Each file is rewritten under the shared retry rules. The XmlIgnore fields
    ''' Str_PrintData and Str_SampleData are not saved.
    ''' </summary>
    Public Sub WriteInfo_PrinterLayOut(ByVal StrVal_PathName As String, _
                                       ByVal IntVal_PattenNo As Integer, _
                                       ByVal ClsVal_PPrintInfoList() As NSDPrinterPrintInfo.NSD_P_LayoutInfo)

        Try

            Dim IntVar_LengthMinCount As Integer
            Dim IntVar_LengthMaxCount As Integer
            Dim StrVar_PathName As String

            StrVar_PathName = StrVal_PathName
            StrVar_PathName = StrVar_PathName & System.IO.Path.DirectorySeparatorChar _
                                                       & CstClsStr_LayoutFileName

            IntVar_LengthMinCount = 0
            IntVar_LengthMaxCount = ClsVal_PPrintInfoList.Length - 1

            If IntVal_PattenNo <> -1 Then
                IntVar_LengthMinCount = IntVal_PattenNo
                IntVar_LengthMaxCount = IntVal_PattenNo
            End If

            For IntVar_LoopCounter As Integer = IntVar_LengthMinCount To IntVar_LengthMaxCount
                Dim BlnVar_WorkRestEngage As Boolean
                Dim StrVar_WorkPathName As String

                StrVar_WorkPathName = StrVar_PathName & IntVar_LoopCounter.ToString

                BlnVar_WorkRestEngage = False

                Dim IntVar_Counter As Integer = 0
                Do
                    BlnVar_WorkRestEngage = False
                    'シリアライズ用のオブジェクトを作成
                    Dim XmlSerializerVar_Person As _
                         New XmlSerializer(GetType(NSDPrinterPrintInfo.NSD_P_LayoutInfo))
                    Dim FileStreamVar_Person As FileStream
                    'StreamWriterオブジェクトを作成
                    Try

                        ' Create truncates any existing file, so a retry after a failed Serialize
                        ' starts the file again from empty.
                        FileStreamVar_Person = New FileStream _
                                                (StrVar_WorkPathName, _
                                                FileMode.Create)

                        Using FileStreamVar_Person
                            'シリアル化し、XMLファイルに保存する
                            XmlSerializerVar_Person.Serialize(FileStreamVar_Person, _
                                                              ClsVal_PPrintInfoList(IntVar_LoopCounter))
                            'ファイルを閉じる
                            FileStreamVar_Person.Close()
                        End Using

                    Catch ex As Exception
                        ' Counts the failure. When the counter reaches
                        ' IntPub_FileReadWriteRetryCount, this index is given up and the loop
                        ' moves on.
                        IntVar_Counter += 1
                        If IntVar_Counter < IntPub_FileReadWriteRetryCount Then
                            BlnVar_WorkRestEngage = True
                            System.Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                        End If
                    End Try
                    XmlSerializerVar_Person = Nothing

                Loop Until BlnVar_WorkRestEngage = False
            Next
        Catch ex As Exception
        End Try
    End Sub


#End Region
#End Region

End Class
''' <summary>印刷情報[P_Layout_0 ～ P_Layout_xxx]</summary>
''' <remarks></remarks>
<XmlRoot("NSDPPI")> _
Public Class NSDPrinterPrintInfo
    ''' <summary>
    ''' 印刷レイアウト印刷情報クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_P_LayoutInfo
        Implements ICloneable

        ''' <summary>初期化</summary>
        Public Sub New()
            ' XmlSerializer runs this constructor before filling in elements, so these values
            ' remain for any element missing from a layout file.
            Me.Str_Name = Nothing
            Me.Sng_Margin_Top = 0.0!
            Me.Sng_Margin_LEFT = 0.0!

            Me.Cls_AllFont = Nothing
            Me.EntryItems = Nothing
            ' Int_EraStyle is typed Object but starts as the enum value STYLE_JAPAN_2.
            Me.Int_EraStyle = NSD_ERA_STYLE.STYLE_JAPAN_2
            Me.Int_SelectImageNo = -1

            ' The font setup has its own Try; if it throws, the constructor still completes with
            ' the fields set above.
            Try
                If Me.Cls_AllFont Is Nothing Then
                    Me.Cls_AllFont = New NSDClass.NSD_FontInfo.NSDFontInfo
                End If
                With Me.Cls_AllFont
                    .FontName = "ＭＳ ゴシック"
                    .FontSize = 11.0!
                End With
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>印刷ヘッダに表示するのレイアウトのタイトル</summary>
        <XmlElement("PPIN")> _
        Public Str_Name As String
        ''' <summary>用紙上余白</summary>
        <XmlElement("MTOP")> _
        Public Sng_Margin_Top As Single
        ''' <summary>用紙左余白</summary>
        <XmlElement("MLEFT")> _
        Public Sng_Margin_LEFT As Single
        ''' <summary>印刷プレビュー用印刷フォント</summary>
        <XmlElement("AFont")> _
        Public Cls_AllFont As NSDClass.NSD_FontInfo.NSDFontInfo
        ''' <summary>印刷項目情報</summary>
        <XmlElement("Item")> _
        Public EntryItems() As NSDPPI_ItemInfo
        ''' <summary>年号形式</summary>
        <XmlElement("ERA")> _
        Public Int_EraStyle As Object
        ''' <summary>選択イメージNo</summary>
        <XmlElement("SIN")> _
        Public Int_SelectImageNo As Integer

        ''' <summary>
        ''' レイアウトの年号形式一覧
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_ERA_STYLE As Integer
            ''' <summary>令和2</summary>
            STYLE_JAPAN_2 = 0
            ''' <summary>令和Ⅱ年</summary>
            STYLE_JAPAN_A2 = 1
            ''' <summary>令和弐年</summary>
            STYLE_JAPAN_K2 = 2
            ''' <summary>2020年</summary>
            STYLE_Year_4 = 3
        End Enum

        ''' <summary>ICloneableインターフェイスの実装</summary>
        ''' <returns>自身のMemberwiseCloneメソッドの戻り値</returns>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            ' MemberwiseClone gives a shallow copy: the new layout shares the EntryItems array and
            ' Cls_AllFont with the original, so a change to an item through one is seen through
            ' the other.
            Clone = Me.MemberwiseClone()
        End Function

    End Class

    ''' <summary>印刷項目情報</summary>
    ''' <remarks></remarks>
    <XmlRoot("NSDPPI_II")> _
    Public Class NSDPPI_ItemInfo
        Implements ICloneable

#Region "内部情報 / 保存項目"
        ''' <summary>項目名称</summary>
        <XmlElement("IN")> _
        Public Str_ItemName As String = Nothing
        ''' <summary>アイテムスタイル</summary>
        <XmlElement("IS")> _
        Public Int_ItemStyle As NSDClass.NSD_PrintOutItem_Style = NSDClass.NSD_PrintOutItem_Style.Style_Data
        ''' <summary>印刷します。</summary>
        <XmlElement("BP")> _
        Public Bln_Print As Boolean = True
        ''' <summary>印字 X</summary>
        <XmlElement("PX")> _
        Public Sng_Print_X As Single = 0
        ''' <summary>印字 Y</summary>
        <XmlElement("PY")> _
        Public Sng_Print_Y As Single = 0
        ''' <summary>印字 幅補正 X</summary>
        <XmlElement("PHX")> _
        Public Sng_Print_Hosei_X As Single = 0
        ''' <summary>印字 幅補正 Y</summary>
        <XmlElement("PHY")> _
        Public Sng_Print_Hosei_Y As Single = 0
        ''' <summary>印字 フォント</summary>
        <XmlElement("IFont")> _
        Public Cls_Font As NSDClass.NSD_FontInfo.NSDFontInfo = Nothing
        ''' <summary>印字 横設定区分</summary>
        <XmlElement("IHSS")> _
        Public Int_HorizontalSettingStyle As NSDClass.NSD_Print_Horizontal_Setting_Style = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
        ''' <summary>印字幅文字数</summary>
        <XmlElement("SPWC")> _
        Public Sng_Print_Width_Count As Single = 0
        ''' <summary>印字 幅文字位置</summary>
        <XmlElement("IPWA")> _
        Public Int_Print_Width_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
        ''' <summary>印字 幅文字間隔</summary>
        <XmlElement("SPWS")> _
        Public Sng_Print_Width_Space As Single = 0
        ''' <summary>印字固定文字数</summary>
        <XmlElement("IPFC")> _
        Public Int_Print_FixCount As Integer = 0
        ''' <summary>印字 固定 文字位置</summary>
        <XmlElement("IPFCA")> _
        Public Int_Print_FixCount_Align As NSDClass.NSD_HorizontalAlignment = NSDClass.NSD_HorizontalAlignment.Left
        ''' <summary>印字行数</summary>
        <XmlElement("SPVC")> _
        Public Sng_Print_Row_Count As Single = 1
        ''' <summary>印字 行位置</summary>
        <XmlElement("IPVA")> _
        Public Int_Print_Row_Align As NSDClass.NSD_VerticalAlignment = NSDClass.NSD_VerticalAlignment.Top
        ''' <summary>アイテムサブスタイル</summary>
        <XmlElement("IS2")> _
        Public Int_ItemSubStyle As Integer = 0

#End Region

#Region "変換情報 / 保存対象外"

        ''' <summary>印刷データ</summary>
        <XmlIgnore()> _
        Public Str_PrintData As String = Nothing
        ''' <summary>印刷プレビューデータ</summary>
        <XmlIgnore()> _
        Public Str_SampleData As String = Nothing
#End Region

        ''' <summary>ICloneableインターフェイスの実装</summary>
        ''' <returns>自身のMemberwiseCloneメソッドの戻り値</returns>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            ' Shallow copy: value fields and strings are copied, while Cls_Font stays the same
            ' object in both items. ReadInfo_PrinterLayOut uses this Clone when merging and
            ' padding items.
            Clone = Me.MemberwiseClone()
        End Function

    End Class

End Class

''' <summary>印刷情報[P_Setting_0 ～ P_Setting_xxx]</summary>
''' <remarks></remarks>
Partial Public Class NSDPrinterInfo
    ''' <summary>
    ''' Stored in SettingInfo.Int_PaperLandscape. The member summaries map Paper_Vertical to
    ''' Landscape False and Paper_Horizontal to Landscape True.
    ''' </summary>
    Public Enum NSD_PG_PaperLandscape
        ''' <summary>[Landscape(False)]；縦印字</summary>
        Paper_Vertical = 0
        ''' <summary>[Landscape(True )]；横印字</summary>
        Paper_Horizontal = 1
    End Enum
    ''' <summary>
    ''' Pattern numbers 0 to 10. StartIndex and MaxIndex are aliases for the two ends, and MaxIndex
    ''' sizes the default arrays in both readers.
    ''' </summary>
    Public Enum NSD_PG_PatternNo
        Pattern_0 = 0
        Pattern_1 = 1
        Pattern_2 = 2
        Pattern_3 = 3
        Pattern_4 = 4
        Pattern_5 = 5
        Pattern_6 = 6
        Pattern_7 = 7
        Pattern_8 = 8
        Pattern_9 = 9
        Pattern_10 = 10
        ''' <summary>最小値</summary>
        StartIndex = Pattern_0
        ''' <summary>最大値</summary>
        MaxIndex = Pattern_10
    End Enum

    ''' <summary>
    ''' Plain run-time state with the defaults shown. It carries no XML attributes, and the file
    ''' methods in this class neither read nor write it.
    ''' </summary>
    Public Class RunInfo
        ''' <summary>
        ''' Int_Mode starts at Run_PrinterPrint, the first member, whose value is 0.
        ''' </summary>
        Public Enum NSD_PrintRun_Mode
            ''' <summary>プリンタ印刷実行</summary>
            Run_PrinterPrint
            ''' <summary>印刷プレビュー表示実行</summary>
            Run_PrintPreview
            ''' <summary>設定値チェック</summary>
            Run_SettingCheck
        End Enum
        ''' <summary>実行タイプ</summary>
        Public Int_Mode As NSD_PrintRun_Mode = NSD_PrintRun_Mode.Run_PrinterPrint
        ''' <summary>伝票用紙名称</summary>
        Public Str_DenpyouPaperName As String = Nothing
        ''' <summary>伝票画像ファイル名称</summary>
        Public Str_DenpyouPictureFileName() As String = Nothing
        ''' <summary>伝票画像No.</summary>
        Public Int_DenpyouPictureNo As Integer = 0

        ''' <summary>
        ''' 印刷物サイズ 幅(inch)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sng_PaperSize_Inch_Width As Single = 0
        ''' <summary>
        ''' 印刷物サイズ 高さ(inch)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sng_PaperSize_Inch_Height As Single = 0
        ''' <summary>
        ''' 印刷物サイズ 幅(inch)(印刷イメージ貼り付け時(原寸) 専用)
        ''' 2015.10.19 A4 → A3 強制 に伴い Mdl_Main.Sub_PrintLayout_ImagePrint中の影響対応(救済)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sng_Picture_PaperSize_Inch_Width As Single = 0
        ''' <summary>
        ''' 印刷物サイズ 高さ(inch) 印刷イメージ貼り付け時(原寸) 専用)
        ''' 2015.10.19 A4 → A3 強制 に伴い Mdl_Main.Sub_PrintLayout_ImagePrint中の影響対応(救済)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sng_Picture_PaperSize_Inch_Height As Single = 0

        ''' <summary>
        ''' These arrays start as Nothing, while the scalar fields below all have explicit defaults.
        ''' </summary>
        Public Sng_Preview_Margin_Left() As Single
        Public Sng_Preview_Margin_Top() As Single
        Public Bln_Sample_Horizontal_Line As Boolean = False
        Public Bln_Sample_Vertical_Line As Boolean = False
        Public Bln_Sample_Out_KetaNo As Boolean = False
        Public Sng_ImageRotate() As Single
        ''' <summary>印刷プレビューデータ表示モード</summary>
        Public Bln_PrintPreviewDataSample As Boolean = False
        Public Int_PrintPageCount As Integer = 0
        ''' <summary>
        ''' Starts at -1, while Int_PrintPageCount starts at 0.
        ''' </summary>
        Public Int_PrintMaxPageCount As Integer = -1
        Public Bln_PrintImage As Boolean = False
        Public Bln_SettingCheckResultErr As Boolean = False

        ''' <summary>
        ''' 印刷物サイズ 高さ(mm)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sng_PaperSize_Height As Single = 0
        ''' <summary>
        ''' 印刷物サイズ 幅(mm)
        ''' </summary>
        ''' <remarks></remarks>
        Public Sng_PaperSize_Width As Single = 0

        Public Str_SettingErrItem As String = Nothing
        Public Int_PatternNo As Integer = 0

        Public Obj_Info As Object = Nothing

    End Class

    ''' <summary>実行情報</summary>
    ''' <remarks></remarks>
    <XmlRoot("PI_S")> _
    Public Class SettingInfo
        Implements ICloneable

        ''' <summary>印刷パターンNo.</summary>
        <XmlElement("PPIN")> _
        Public Str_Name As String
        ''' <summary>使用プリンタ</summary>
        <XmlElement("PN0")> _
        Public Str_PrinterName As String

        ''' <summary>給紙方法指定使用モード</summary>
        <XmlElement("PS1")> _
        Public Bln_PaperSources As Boolean
        ''' <summary>給紙方法[PaperSources]</summary>
        <XmlElement("PS2")> _
        Public Int_PaperSources As Integer
        ''' <summary>用紙種類[PaperKind]</summary>
        <XmlElement("PK1")> _
        Public Bln_PaperKind As Boolean
        ''' <summary>用紙種類[PaperKind]</summary>
        <XmlElement("PK2")> _
        Public Int_PaperKind As Integer
        ''' <summary>用紙名称</summary>
        <XmlElement("PNA")> _
        Public Str_PaperName As String
        ''' <summary>縦横設定アクティブフラグ</summary>
        <XmlElement("PR1")> _
        Public Bln_PaperLandscape As Boolean
        ''' <summary>縦横設定</summary>
        <XmlElement("PR2")> _
        Public Int_PaperLandscape As NSD_PG_PaperLandscape
        ''' <summary>解像度アクティブフラグ</summary>
        <XmlElement("IPR1")> _
        Public Bln_PrinterResolutions As Boolean
        ''' <summary>解像度設定インデックス</summary>
        <XmlElement("IPR2")> _
        Public Int_PrinterResolutions As Integer

        ''' <summary>1データを平行に印刷する</summary>
        <XmlElement("BPUOD")> _
        Public Bln_PrintUnitOneData As Boolean
        ''' <summary>枚数に伝票入力データを使用</summary>
        <XmlElement("BINNOP")> _
        Public Bln_DenIn_NumberOfPrints As Boolean
        ''' <summary>イメージ印刷枚数に伝票入力データを使用</summary>
        <XmlElement("BINIP")> _
        Public Bln_DenIn_ImagePrints As Boolean

        ''' <summary>初期化</summary>
        Public Sub New()
            ' XmlSerializer calls this constructor before reading a P_Setting file, so these
            ' values remain for any element the file lacks.
            Me.Str_Name = Nothing
            Me.Str_PrinterName = Nothing
            Me.Bln_PaperSources = False
            Me.Int_PaperSources = 0
            Me.Bln_PaperKind = False
            ' Int_PaperKind starts at 9, while its flag Bln_PaperKind starts False.
            Me.Int_PaperKind = 9
            Me.Str_PaperName = Nothing
            Me.Bln_PaperLandscape = False
            Me.Int_PaperLandscape = NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Vertical
            Me.Bln_PrinterResolutions = False
            Me.Int_PrinterResolutions = 0
            Me.Bln_PrintUnitOneData = False
            Me.Bln_DenIn_NumberOfPrints = False
            Me.Bln_DenIn_ImagePrints = False
        End Sub
        ''' <summary>ICloneableインターフェイスの実装</summary>
        ''' <returns>自身のMemberwiseCloneメソッドの戻り値</returns>
        Public Function Clone() As Object Implements System.ICloneable.Clone
            ' Shallow copy. Every field is a string, a Boolean, an Integer or an enum, so the copy
            ' shares no mutable object with the original.
            Clone = Me.MemberwiseClone()
        End Function

    End Class
End Class
