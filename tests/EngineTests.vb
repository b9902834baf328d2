''' <summary>データエンジン(NSDDataFile): Cls_Main_Init.InitDataFileInfoで登録した新しいデータフォルダに台帳と伝票を記録する</summary>
<Collection("DataFolder")>
Public Class EngineTests
    Inherits DataFolderTest

    Private Shared Function NewOffice(ByVal StrNo As String, ByVal StrName As String) As NSDSystemTable.NSDTbl_PBInfo
        Return New NSDSystemTable.NSDTbl_PBInfo With {.Str_No = StrNo, .Str_Name = StrName, .Int_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK}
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
        Assert.True(IO.File.Exists(IO.Path.Combine(StrFolder, "V3_PBInfo01.NSD")))
        Assert.NotEqual(0L, LngNo)
        Dim ObjRead As Object = Nothing
        Dim IntReadChange As Integer = 0
        Assert.True(ClsFile.Read_DataFile(ObjRead, IntReadChange, IntFileNo, LngNo))
        Assert.Equal("山田商事", CType(ObjRead, NSDSystemTable.NSDTbl_PBInfo).Str_Name)

        ' 検索キー(№)で見つかる
        Dim ClsKeys() As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
        Assert.True(ClsFile.GetSearchOneData(ClsFile(IntFileNo), 0, "0000000001", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys))
        Assert.Equal(LngNo, ClsKeys(0).Int64_RecodeNo)

        ' 削除すると検索キーでも見つからない
        Assert.True(ClsFile.Delete_DataFile(IntFileNo, LngNo))
        ClsKeys = Nothing
        ClsFile.GetSearchOneData(ClsFile(IntFileNo), 0, "0000000001", 1, {NSDDataFile.NSD_DATA_USE_KIND.USE_OK}, ClsKeys)
        Assert.Null(ClsKeys)
    End Sub

    <Fact>
    Public Sub EachSlipKindIsWrittenAndRead()
        Dim ClsFile As NSDDataFile = Mdl_Common.ClsPub_DataFile
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = Mdl_Common.ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim ClsKinds() As Type = ClsFile(IntFileNo).FileType
        Assert.Equal(6, ClsKinds.Length)

        For IntKind As Integer = 0 To ClsKinds.Length - 1
            Dim ObjSlip As Object = Activator.CreateInstance(ClsKinds(IntKind))
            ObjSlip.Str_JisyaDenpyouNo = (IntKind + 1).ToString("0000000000")
            Dim IntChange As Integer = 0
            Dim LngNo As Long = 0
            Assert.True(ClsFile.Write_DataFile(ObjSlip, IntChange, IntFileNo, LngNo), ClsKinds(IntKind).Name & " " & ClsFile.ErrNo.ToString)

            Dim ObjRead As Object = Nothing
            Dim IntStyle As Integer = -1
            Assert.True(ClsFile.Read_AnyStyleDataFile(ObjRead, IntChange, IntFileNo, LngNo, IntStyle), ClsKinds(IntKind).Name & " " & ClsFile.ErrNo.ToString)
            Assert.IsType(ClsKinds(IntKind), ObjRead)
            Assert.Equal((IntKind + 1).ToString("0000000000"), ObjRead.Str_JisyaDenpyouNo)
        Next
    End Sub

End Class
