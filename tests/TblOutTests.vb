''' <summary>006 TblOut の出力: Cls_Main_Init(PG_DataOut) が書いた既定の出力パターンで台帳のレコードを行にして見せる</summary>
<Collection("DataFolder")>
Public Class TblOutTests
    Inherits DataFolderTest

    Public Sub New()
        ' True registers the folder for the output program, which writes the default output
        ' patterns that FirstPattern reads.
        MyBase.New(True)
    End Sub

    ''' <summary>Cls_Main_Init が書いたパターン一覧の最初のパターン(パターン1)</summary>
    Private Shared Function FirstPattern(ByVal IntFileNo As Integer, ByVal IntStyle As Integer) As NSDClass.NSD_OutPatternInfo.NSD_OutPattern_ListItem
        ' The pattern file name depends on the file number and the data style; List(0) is pattern
        ' 1.
        Dim ClsPattern As New NSDClass.NSD_OutPatternInfo
        ClsPattern.Read_PatternList(ClsPub_Table.GetPattenFileName(IntFileNo, IntStyle))
        Return ClsPattern.List(0)
    End Function

    <Fact>
    Public Sub OfficeRecordBecomesOneOutputRow()
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_PBInfo)
        Dim ObjOffice As Object = New NSDSystemTable.NSDTbl_PBInfo With {.Str_No = "0000000001", .Str_Name = "山田商事", .Str_Address_1 = "東京都千代田区", .Str_Address_2 = "1-1", .Int_UseKind = NSDDataFile.NSD_DATA_USE_KIND.USE_OK}
        Dim LngNo As Long = 0
        ' LngNo starts at 0 for a new record and then holds the written record number that
        ' SetOutOneData reads.
        Assert.True(ClsPub_DataFile.Write_DataFile(ObjOffice, 0, IntFileNo, LngNo))

        Using ClsOutPg As New TblOut.NSDOutPg With {.FileInfo = ClsPub_DataFile(IntFileNo)}
            Dim ClsItems() As NSDSystemTable.NSDOut_ItemName = Nothing
            ' Fills ClsItems with the pattern's output columns, in the order used by the row.
            Assert.True(ClsOutPg.GetOutPatternInfo(FirstPattern(IntFileNo, 0), ClsItems))
            ' One row with one cell per output item.
            Dim ObjRow(0, ClsItems.Length - 1) As Object
            Assert.True(ClsOutPg.SetOutOneData(ClsSystemMain.NSD_PG_OutStyle.Out_Display, LngNo, 0, ClsItems, 0, ObjRow))
            ' Columns are looked up by display name; a missing name gives index -1 and makes the
            ' lookup throw.
            Dim Cell = Function(StrName As String) ObjRow(0, Array.FindIndex(ClsItems, Function(c) c.DispName = StrName))
            Assert.Equal("山田商事", Cell("名称"))
            Assert.Equal("東京都千代田区1-1", Cell("住所"))       '項目の連結
            Assert.Equal("使用中", Cell("使用種類"))              '内部値→表示値
            Assert.Matches("^\d{4}/\d{2}/\d{2}$", Cell("更新日"))   '日付の書式
        End Using
    End Sub

    <Fact>
    Public Sub OutDataShowsSlipsOfOneKindPageByPage()
        Dim IntFileNo As NSDDataFile.NSD_FILE_NO = ClsPub_Table.IntPub_TableFileNo(NSDSystemTable.TableNo.Tbl_Denpyou)
        Dim ClsFileInfo As NSDDataFile.NSD_DataFileInfo = ClsPub_DataFile(IntFileNo)
        Dim ClsKeys(2) As NSDDataFile.NSD_DATA_SearchKeyInfo
        For i As Integer = 0 To 2
            ' Slips are created from style 2's record type, matching DataStyleNo below, and their
            ' number is set late-bound.
            Dim ObjSlip As Object = Activator.CreateInstance(ClsFileInfo.FileType(2))
            ObjSlip.Str_JisyaDenpyouNo = (i + 1).ToString("0000000000")
            ClsKeys(i) = New NSDDataFile.NSD_DATA_SearchKeyInfo
            ' Each record number is written into its search key.
            Assert.True(ClsPub_DataFile.Write_DataFile(ObjSlip, 0, IntFileNo, ClsKeys(i).Int64_RecodeNo))
        Next
        ' Two rows per page turns three slips into pages of 2 and 1, so the label shows "/2".
        ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_DispOut_OutCount = 2

        Using Dlg As New TblOut.Dialog_OutData With {.FileInfo = ClsFileInfo, .DataStyleNo = 2, .ListItem = FirstPattern(IntFileNo, 2),
                                                     .KeysList = New ArrayList From {ClsKeys}, .MaxDataCount = ClsKeys.Length}
            Dlg.Show()
            '最初のページはフォームが前面になった時(Activated)に読まれる。ウィンドウマネージャのないXvfbではその通知がないので渡す
            Run(Dlg, "OnActivated", EventArgs.Empty)
            Dim IntNoCol As Integer = Dlg.DGV_Data.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.HeaderText.StartsWith("自社伝票")).Index
            Assert.Equal("/2", Dlg.Lbl_PageNo.Text)
            Assert.Equal({"0000000001", "0000000002"}, Dlg.DGV_Data.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(IntNoCol).Value))
            ' Choosing page 2 shows only the third slip.
            Dlg.NUD_PageNo.Value = 2
            Assert.Equal({"0000000003"}, Dlg.DGV_Data.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(IntNoCol).Value))
        End Using
    End Sub

End Class
