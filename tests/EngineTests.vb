''' <summary>データエンジン(NSDDataFile): Cls_Main_Init.InitDataFileInfoで登録した新しいデータフォルダに台帳と伝票を記録する</summary>
<Collection("DataFolder")>
Public Class EngineTests
    Inherits DataFolderTest

    Private Shared Function NewOffice(ByVal StrNo As String, ByVal StrName As String) As NSDSystemTable.NSDTbl_PBInfo
        ' The new office record is given a number, a name and USE_OK as its use kind.
        Return New NSDSystemTable.NSDTbl_PBInfo With {.Str_No = StrNo, .Str_Name = StrName, .Int_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK}
    End Function

    ''' <summary>交付年月日だけを入れた伝票 (種類 1) を日付の数だけ書き、その記録№を返す</summary>
    Private Shared Function WriteSlipsOnGrantDays(ByVal ClsFile As NSDDataFile, ByVal IntFileNo As NSDDataFile.NSD_FILE_NO, ByVal DatDays() As Date) As Long()
        Dim LngNos(DatDays.Length - 1) As Long
        For IntNo As Integer = 0 To DatDays.Length - 1
            ' The instance is built from the table's type at index 1 and held as Object, so the
            ' fields below are set by late binding.
            Dim ObjSlip As Object = Activator.CreateInstance(ClsFile(IntFileNo).FileType(1))
            ' The number is 1-based and zero-padded to ten digits, so index 0 gives 0000000001.
            ObjSlip.Str_JisyaDenpyouNo = (IntNo + 1).ToString("0000000000")
            ObjSlip.Date_GrantDay = DatDays(IntNo)
            ' Write_DataFile returns the new record number through its last argument into LngNos.
            Assert.True(ClsFile.Write_DataFile(ObjSlip, 0, IntFileNo, LngNos(IntNo)))
        Next
        Return LngNos
    End Function

    ''' <summary>メモリの検索表で StrName のキーを ObjValue と IntStyle で探し、見つかった記録№を返す</summary>
    Private Shared Function MemorySearch(ByVal ClsFile As NSDDataFile, ByVal ClsInfo As NSDDataFile.NSD_DataFileInfo, ByVal StrName As String, ByVal ObjValue As Object, ByVal IntStyle As NSDDataFile.NSD_SEARCH_GET_STYLE) As Long()
        Dim ClsKey As NSDDataFile.NSD_SEARCH_DATA_INFO = ClsFile.GetMemorySearchDataInfo(StrName, ClsInfo)
        ' Only the first item of the key is filled with the value to look for.
        ClsKey.Item(0) = ObjValue
        Dim LngHits() As Long = Nothing
        Dim ClsArg As NSDDataFile.NSD_SEARCH_DATA_ARGUMENT = Nothing
        ' The matching record numbers come back in LngHits in the order the memory table yields
        ' them.
        Assert.True(ClsFile.GetMemorySearch(StrName, ClsKey, ClsInfo, IntStyle, LngHits, ClsArg))
        Return LngHits
    End Function

    <Fact>
    Public Sub OfficeRecordIsWrittenFoundAndDeleted()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim IntChange As Integer = 0
        Dim LngNo As Long = 0

        ' 登録: V3_PBInfo01.NSD に書かれ、読み戻せる
        Dim ObjOffice As Object = NewOffice("0000000001", "山田商事")
        Assert.True(ClsFile.Write_DataFile(ObjOffice, IntChange, IntFileNo, LngNo))
        ' StrFolder is the data folder registered by the base class, and the office table's first
        ' file is expected in it.
        Assert.True(IO.File.Exists(IO.Path.Combine(StrFolder, "V3_PBInfo01.NSD")))
        ' A record number of 0 would mean no position was returned.
        Assert.NotEqual(0L, LngNo)
        Dim ObjRead As Object = Nothing
        Dim IntReadChange As Integer = 0
        Assert.True(ClsFile.Read_DataFile(ObjRead, IntReadChange, IntFileNo, LngNo))
        Assert.Equal("山田商事", CType(ObjRead, NSDSystemTable.NSDTbl_PBInfo).Str_Name)

        ' 検索キー(№)で見つかる
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        ' Looks up search key 0 with the office number and expects the record just written as the
        ' first hit.
        Assert.True(ClsFile.GetSearchOneData(ClsFile(IntFileNo), 0, "0000000001", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys))
        Assert.Equal(LngNo, ClsKeys(0).Int64_RecodeNo)

        ' 削除すると検索キーでも見つからない
        Assert.True(ClsFile.Delete_DataFile(IntFileNo, LngNo))
        ClsKeys = Nothing
        ' After deletion the return value is not checked. The key array staying Nothing is what
        ' shows the record is gone.
        ClsFile.GetSearchOneData(ClsFile(IntFileNo), 0, "0000000001", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys)
        Assert.Null(ClsKeys)
    End Sub

    ''' <summary>読んだブロックをバイト列のまま別の記録の位置に書くと、その記録はブロックの内容で読める</summary>
    <Fact>
    Public Sub ABlockWrittenAsBytesIsReadAtItsNewRecord()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim LngNos(1) As Long
        Assert.True(ClsFile.Write_DataFile(NewOffice("0000000001", "山田商事"), 0, IntFileNo, LngNos(0)))
        Assert.True(ClsFile.Write_DataFile(NewOffice("0000000002", "鈴木工業"), 0, IntFileNo, LngNos(1)))

        Dim BytBlock() As Byte = Nothing
        ' Reads the raw block of the second record into a byte array.
        Assert.True(ClsFile.ReadWrite_Data(NSDDataFile.NSD_FILE_READ_WRITE.FILE_READ, IntFileNo, LngNos(1), BytBlock))
        ' Writes those bytes over the first record's position, so the first record now holds the
        ' second one's contents.
        Assert.True(ClsFile.Write_DataFile(IntFileNo, LngNos(0), BytBlock))
        Dim ObjRead As Object = Nothing
        Assert.True(ClsFile.Read_DataFile(ObjRead, 0, IntFileNo, LngNos(0)))
        Assert.Equal("鈴木工業", CType(ObjRead, NSDSystemTable.NSDTbl_PBInfo).Str_Name)
    End Sub

    <Fact>
    Public Sub BothBlocksOfADeletedLongOfficeAreReused()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim StrPath As String = IO.Path.Combine(StrFolder, "V3_PBInfo01.NSD")
        Dim IntChange As Integer = 0
        ' メモが長いと 512 バイトのブロック 2 個に分けて書かれ、削除で 2 個とも空く
        Dim ObjLong As Object = NewOffice("0000000001", "長い事業所")
        ' A memo of 500 characters makes the record too long for one 512-byte block.
        ObjLong.Str_Memo = New String("x"c, 500)
        Dim LngNo As Long = 0
        Assert.True(ClsFile.Write_DataFile(ObjLong, IntChange, IntFileNo, LngNo))
        ' File size is taken after the long record is written and before it is deleted.
        Dim LngSize As Long = New IO.FileInfo(StrPath).Length
        Assert.True(ClsFile.Delete_DataFile(IntFileNo, LngNo))

        ' 次の 2 件は空いた 2 個のブロックに入り (ファイルは伸びない)、それぞれ読み戻せる
        Dim LngNos(1) As Long
        For IntNo As Integer = 0 To 1
            ' Numbers 2 and 3 avoid the deleted record's number 1.
            Dim ObjOffice As Object = NewOffice((IntNo + 2).ToString("0000000000"), "事業所" & IntNo)
            Assert.True(ClsFile.Write_DataFile(ObjOffice, IntChange, IntFileNo, LngNos(IntNo)))
        Next
        ' An unchanged length shows that both new records went into the freed blocks.
        Assert.Equal(LngSize, New IO.FileInfo(StrPath).Length)
        For IntNo As Integer = 0 To 1
            Dim ObjRead As Object = Nothing
            Assert.True(ClsFile.Read_DataFile(ObjRead, IntChange, IntFileNo, LngNos(IntNo)))
            Assert.Equal("事業所" & IntNo, CType(ObjRead, NSDSystemTable.NSDTbl_PBInfo).Str_Name)
        Next
    End Sub

    <Fact>
    Public Sub MemorySearchFindsTheEarlierUpdateDay()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim ClsInfo As NSDDataFile.NSD_DataFileInfo = ClsFile(IntFileNo)
        ' Turns on the memory search table for this file, so the lookups below use it.
        ClsInfo.MemoryOrFileSearch = True
        ' 更新日 (書き込んだ時刻、日付のキー) が 1 秒以上違う 2 件をメモリの検索表に入れる
        Dim ObjOffices(1) As Object
        Dim LngNos(1) As Long
        For IntNo As Integer = 0 To 1
            ' The pause comes before the second write only, so the two update times are at least
            ' 1.1 s apart.
            If IntNo > 0 Then Threading.Thread.Sleep(1100)
            Dim IntChange As Integer = 0
            ObjOffices(IntNo) = NewOffice((IntNo + 1).ToString("0000000000"), "事業所" & IntNo)
            Assert.True(ClsFile.Write_DataFile(ObjOffices(IntNo), IntChange, IntFileNo, LngNos(IntNo)))
        Next

        ' 先の更新日で一致検索すると 1 件目が見つかる
        Assert.Equal({LngNos(0)}, MemorySearch(ClsFile, ClsInfo, "更新日", ClsFile.GetOneFieldValue(ObjOffices(0), "Date_DataInputLastDay"), NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL))
    End Sub

    ''' <summary>メモリの検索表で日付のキー (交付年月日) を「大きい」で探すと、年をまたいだ後の日付の伝票も見つかる</summary>
    <Fact>
    Public Sub MemorySearchForLaterGrantDaysComparesDates()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim ClsInfo As NSDDataFile.NSD_DataFileInfo = ClsFile(IntFileNo)
        ClsInfo.MemoryOrFileSearch = True
        ' The three grant days span a change of year. The record numbers come back in the same
        ' order as the days.
        Dim LngNos() As Long = WriteSlipsOnGrantDays(ClsFile, IntFileNo, {#11/1/2026#, #12/1/2026#, #1/5/2027#})

        ' Greater than the first day returns the second and third records, in write order.
        Assert.Equal({LngNos(1), LngNos(2)}, MemorySearch(ClsFile, ClsInfo, "交付年月日", #11/1/2026#, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT))
    End Sub

    ''' <summary>降順のキー (名称) のメモリ検索で、一致が最後のキーまで続いても全件見つかる</summary>
    <Fact>
    Public Sub MemorySearchOnADescendingKeyFindsMatchesUpToTheLastKey()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim ClsInfo As NSDDataFile.NSD_DataFileInfo = ClsFile(IntFileNo)
        ClsInfo.MemoryOrFileSearch = True
        ' IndexOf returns -1 if there is no key named 名称, and indexing with that throws.
        ClsInfo.SearchDataInfo(Array.IndexOf(ClsInfo.SearchName, "名称")).SetSortType({NSDDataFile.NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC})
        ' 降順の表は Z商事, A商事, A商事, A商事 の順になる
        Dim StrNames() As String = {"Z商事", "A商事", "A商事", "A商事"}
        Dim LngNos(3) As Long
        For IntNo As Integer = 0 To 3
            Assert.True(ClsFile.Write_DataFile(NewOffice((IntNo + 1).ToString("0000000000"), StrNames(IntNo)), 0, IntFileNo, LngNos(IntNo)))
        Next

        ' On the descending key the three equal names come back in reverse write order: fourth,
        ' third, second.
        Assert.Equal({LngNos(3), LngNos(2), LngNos(1)}, MemorySearch(ClsFile, ClsInfo, "名称", "A商事", NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL))
    End Sub

    ''' <summary>降順の日付のキー (交付年月日) のメモリ検索でも、一致が最後のキーまで続いても全件見つかる</summary>
    <Fact>
    Public Sub MemorySearchOnADescendingDateKeyFindsMatchesUpToTheLastKey()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim ClsInfo As NSDDataFile.NSD_DataFileInfo = ClsFile(IntFileNo)
        ClsInfo.MemoryOrFileSearch = True
        ' Switches the grant-day key to descending before any slip is written.
        ClsInfo.SearchDataInfo(Array.IndexOf(ClsInfo.SearchName, "交付年月日")).SetSortType({NSDDataFile.NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC})
        ' 降順の表は 12/1, 11/1, 11/1, 11/1 の順になる
        Dim LngNos() As Long = WriteSlipsOnGrantDays(ClsFile, IntFileNo, {#12/1/2026#, #11/1/2026#, #11/1/2026#, #11/1/2026#})

        ' The three equal days come back in reverse write order, matching the descending table
        ' order.
        Assert.Equal({LngNos(3), LngNos(2), LngNos(1)}, MemorySearch(ClsFile, ClsInfo, "交付年月日", #11/1/2026#, NSDDataFile.NSD_SEARCH_GET_STYLE.GET_EQUAL))
    End Sub

    <Fact>
    Public Sub EachSlipKindIsWrittenAndRead()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim ClsKinds() As Type = ClsFile(IntFileNo).FileType
        ' The slip table has exactly six record types, and each is checked in turn.
        Assert.Equal(6, ClsKinds.Length)

        For IntKind As Integer = 0 To ClsKinds.Length - 1
            Dim ObjSlip As Object = Activator.CreateInstance(ClsKinds(IntKind))
            ObjSlip.Str_JisyaDenpyouNo = (IntKind + 1).ToString("0000000000")
            Dim IntChange As Integer = 0
            Dim LngNo As Long = 0
            ' A failure message names the type and ErrNo, so a failing kind can be identified.
            Assert.True(ClsFile.Write_DataFile(ObjSlip, IntChange, IntFileNo, LngNo), ClsKinds(IntKind).Name & " " & ClsFile.ErrNo.ToString)

            Dim ObjRead As Object = Nothing
            Dim IntStyle As Integer = -1
            ' Reads without naming a type. The record's type is taken from the data.
            Assert.True(ClsFile.Read_AnyStyleDataFile(ObjRead, IntChange, IntFileNo, LngNo, IntStyle), ClsKinds(IntKind).Name & " " & ClsFile.ErrNo.ToString)
            ' IsType requires the exact type that was written, not a derived one.
            Assert.IsType(ClsKinds(IntKind), ObjRead)
            Assert.Equal((IntKind + 1).ToString("0000000000"), ObjRead.Str_JisyaDenpyouNo)
        Next
    End Sub

    ''' <summary>別の種類の伝票を種類 0 の型で読むと、読めなかったことを返す</summary>
    <Fact>
    Public Sub ReadingASlipAsTheFirstKindFailsForAnotherKind()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim ObjSlip As Object = Activator.CreateInstance(ClsFile(IntFileNo).FileType(1))
        ObjSlip.Str_JisyaDenpyouNo = "0000000001"
        Dim LngNo As Long = 0
        Assert.True(ClsFile.Write_DataFile(ObjSlip, 0, IntFileNo, LngNo))

        ' 読み先には種類 0 の伝票を渡す (修正の書き込みで元の記録を読み直すときと同じ)
        Dim ObjRead As Object = Activator.CreateInstance(ClsFile(IntFileNo).FileType(0))
        Assert.False(ClsFile.Read_DataFile(ObjRead, 0, IntFileNo, LngNo))
    End Sub

    ''' <summary>型を調べて読むとき、どの型にも合わない記録 (事業所台帳で読む伝票) は読めなかったことを返す</summary>
    <Fact>
    Public Sub DetectingTheTypeFailsWhenNoTypeOfTheTableFits()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim ClsSlips As NSDDataFile.NSD_DataFileInfo = ClsFile(Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou))
        Dim ClsOffices As NSDDataFile.NSD_DataFileInfo = ClsFile(Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo))
        ' The third slot starts as Nothing and is passed on below as the written data, so
        ' GetWriteData fills it through the argument array.
        Dim ArgWrite() As Object = {Activator.CreateInstance(ClsSlips.FileType(1)), ClsSlips.FileType, Nothing, 1}
        Assert.True(CBool(Run(ClsFile, "GetWriteData", ArgWrite)))

        ' 読み先には事業所を渡す (書き込み後に記録を読み直すときと同じ)
        Dim ArgRead() As Object = {ArgWrite(2), ClsOffices, NewOffice("0000000001", "山田商事"), -1}
        ' The data of a slip, read into an office record, must be reported as not readable.
        Assert.False(CBool(Run(ClsFile, "GetRead_ClassData", ArgRead)))
    End Sub

    <Fact>
    Public Sub GreaterThanTheLastOfficeNumberEndsWithNoHit()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        ' 201件: №のキーはブロック 1～100, 101～200 と、201 だけのブロックに入る
        For IntNo As Integer = 1 To 201
            Dim ObjOffice As Object = NewOffice(IntNo.ToString("0000000000"), "事業所" & IntNo)
            Dim IntChange As Integer = 0
            Dim LngNo As Long = 0
            Assert.True(ClsFile.Write_DataFile(ObjOffice, IntChange, IntFileNo, LngNo))
        Next

        ' 事業所№ > 0000000201 (SFrm_HelpList の「大きい (>)」)
        Dim ClsInfo As NSDDataFile.NSD_DataFileInfo = ClsFile(IntFileNo)
        Dim ClsFields As New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO
        ' The search value is the prefix "10" followed by the last number, 0000000201.
        ClsFields.Item = {New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO With {.FieldName = ClsInfo.SearchInfo(0).FieldNames(0), .SearchData = {"10" & "0000000201"}}}
        Dim ClsArg As NSDDataFile.NSD_SEARCH_ARGUMENT_INFO = ClsFile.GetArgumentInfo(ClsInfo, 0, 0, ClsFile.SetDataClassSearchKeyData(ClsInfo, ClsFields), ClsInfo.SearchInfo(0), Nothing, -1)
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        ' The search runs on a separate task so that a search that never ends fails after 30
        ' seconds instead of hanging the run.
        Dim TskSearch As Task = Task.Run(Sub() ClsFile.GetInputSearchKeyData(ClsArg, {NSDDataFile.NSD_SEARCH_GET_STYLE.GET_GT}, ClsInfo.SearchInfo(0), 0, ClsKeys))
        Assert.True(TskSearch.Wait(30000), "検索が終わらない")
        ' Nothing is greater than the last number, so no key array comes back.
        Assert.Null(ClsKeys)
    End Sub

    ''' <summary>NSDMemory: バイト列から型どおりの値を読む (上位ビットの立った符号なし値、負の符号付きバイト、真偽値)</summary>
    <Fact>
    Public Sub MemoryReadsTypedValuesFromBytes()
        Dim ClsMem As New NSDMemory
        ' Assert.Equal(Of Object) compares the boxed values, so both the value and its exact type
        ' must match. Two 0xFF bytes must give UShort 65535, not an Integer.
        Assert.Equal(Of Object)(CUShort(65535), ClsMem.ChangeByteToSelectDataType({&HFF, &HFF}, 0, Manifest_Tantousya.NSDData.NSD_DATA_STYLE.STYLE_USHORT))
        Assert.Equal(Of Object)(UInteger.MaxValue, ClsMem.ChangeByteToSelectDataType({&HFF, &HFF, &HFF, &HFF}, 0, Manifest_Tantousya.NSDData.NSD_DATA_STYLE.STYLE_UINT32))
        Assert.Equal(Of Object)(ULong.MaxValue, ClsMem.ChangeByteToSelectDataType({&HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}, 0, Manifest_Tantousya.NSDData.NSD_DATA_STYLE.STYLE_ULONG))
        ' A single 0xFF byte read as signed gives -1.
        Assert.Equal(Of Object)(CSByte(-1), ClsMem.ChangeByteToSelectDataType({&HFF}, 0, Manifest_Tantousya.NSDData.NSD_DATA_STYLE.STYLE_SBYTE))
        ' Four bytes are passed, and 1, 0, 0, 0 reads as True.
        Assert.Equal(Of Object)(True, ClsMem.ChangeByteToSelectDataType({1, 0, 0, 0}, 0, Manifest_Tantousya.NSDData.NSD_DATA_STYLE.STYLE_BOOLEAN))
        ' Eight bytes whose first four are 0xFF give a UIntPtr equal to UInteger.MaxValue, so the
        ' first bytes are the low-order half.
        Assert.Equal(Of Object)(New UIntPtr(UInteger.MaxValue), ClsMem.ChangeByteToSelectDataType({&HFF, &HFF, &HFF, &HFF, 0, 0, 0, 0}, 0, Manifest_Tantousya.NSDData.NSD_DATA_STYLE.STYLE_UINTPTR))
    End Sub

End Class
