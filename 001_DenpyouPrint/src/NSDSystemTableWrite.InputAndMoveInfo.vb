' Builds, loads and saves the move-information lists (NSDControlMove entries) for the Denpyou
' table's fields, and reads and writes the XML files for table item input settings.
' Init_DenpyouMoveInfo fills the six slots of the shared Cls_DenpyouMoveInfo array. Each slot is
' either loaded from its own .NSD file or rebuilt from the group numbers that GetTableFieldName
' returns for each field. Slot 2 instead uses the fixed table in Init_DenpyouMoveInfo_Style2, and
' it is written back to disk when its file is missing or has the wrong size. Each Read and Write
' pair serializes with XmlSerializer, has a one-argument overload that takes the path from the
' object's FileName, and retries a configured number of times with a pause. Every method catches
' and discards its exceptions, so a failure shows only as unchanged or default data.
Option Explicit On

Imports DenpyouPrint.Mdl_Common
Imports DenpyouPrint.Mdl_FileFolder
Imports DenpyouPrint.Mdl_LowLevelFunction
Imports DenpyouPrint.Mdl_LowLevelFunction_Denpyou

Partial Public Class NSDSystemTableWrite
    Implements IDisposable
#Region " Cls_PublicClass.vb "
    ''' <summary>
    ''' Field settings record filled by GetTableFieldName; of these fields, Init_DenpyouMoveInfo
    ''' reads only Int_GroupNo. The defaults describe an ungrouped, optional, IME-on text box that
    ''' accepts all characters.
    ''' </summary>
    Public Class NSD_PG_TableFieldInfo
        Public Str_Name As String = Nothing            '項目名称
        Public Str_InsideName As String = Nothing      '内部項目名称
        Public Txt_IMEMode As Windows.Forms.ImeMode = Windows.Forms.ImeMode.[On]   'ＩＭＥモード設定
        Public Txt_InputString As NSDTextBox.INPUT_STRING = NSDTextBox.INPUT_STRING.ALL    '入力可能文字種類
        Public Txt_ReadOnly As Boolean = False             '読取専用
        Public Int_ControlKind As NSD_INPUT_CONTROL_KIND = NSD_INPUT_CONTROL_KIND.Kind_TextBox  '入力コントロール種類
        Public Int_LinkTableNo As Integer = -1                     'リンクテーブルＮｏ
        Public Str_LinkFieldNo As String = Nothing                 'リンクフィールドNo
        Public Int_LinkSelectStyle As NSD_FIELDINFO_LINK_SELECT_STYLE = NSD_FIELDINFO_LINK_SELECT_STYLE.STYLE_CHANGE  'リンク一覧選択後の扱い
        ''' <summary>
        ''' In Init_DenpyouMoveInfo, -1 makes a field a move step of its own. Consecutive fields
        ''' that share any other value form one group whose entry count is stored on the group's
        ''' first field.
        ''' </summary>
        Public Int_GroupNo As Integer = -1                         'グループナンバー(CheckBox/RadioButton は NO を指定することで付く...かも)
        Public Int_SkipGroupNo As Integer = -1                     '*1.0.7* 並び順の定義時に使用 ... 同じ値は飛ばす用
        Public Int_MaxInputCount As Integer = 0                    '最大入力文字数
        Public Int_InputStyle As NSDTextBox.NSD_TEXT_INPUT_STYLE = NSDTextBox.NSD_TEXT_INPUT_STYLE.INPUT_NORMAL  '入力文字スタイル
        Public Int_Specially_InputStyle As NSD_INPUT_SPECIALLY_STYLE = NSD_INPUT_SPECIALLY_STYLE.Style_Nomal
        Public Str_Explanation As String = Nothing                 'コントロール説明
        Public Str_ComboBoxContents As String = Nothing            'ComboBox IF_VAL用(自由入力タイプ用)
        Public Int_NecessaryInput As NSDSystemTableWrite.NSD_NecessaryInput_Style = NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF  '必須入力かどうか
        Public Bln_Multiline As Boolean = False                    'マルチライン(True:複数行入力可)
        Public Str_InitValue As String = Nothing                   '初期値
    End Class

    ''' <summary>
    ''' XmlSerializer matches these root and element names against the file, so renaming any
    ''' ElementName makes files already on disk fail to deserialize.
    ''' </summary>
    <System.Xml.Serialization.XmlRoot(ElementName:="NSDTILII")>
    Public Class NSDTableItemListInputInfoList
        <System.Xml.Serialization.XmlElement(ElementName:="List", Order:=0)>
        Public List As NSDTableItemInputInfo()
        <System.Xml.Serialization.XmlElement(ElementName:="CIndex", Order:=0)>
        Public CtrlIndexNo As NSDTableItemIndexInfo()
    End Class

    <System.Xml.Serialization.XmlRoot(ElementName:="NSDTIII")>
    Public Class NSDTableItemInputInfo
        <System.Xml.Serialization.XmlElement(ElementName:="Items", Order:=0)>
        Public Items As NSDTableItemInputInfo_Entry()
        ''' <summary>
        ''' Kept out of the XML, so Read_TableInputInfo sets it after a successful load and the
        ''' one-argument Write_TableInputInfo uses it as the target path.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public FileName As String = Nothing
    End Class

    ''' <summary>
    ''' Integer list stored as repeated Items elements under the NSDTIII2 root.
    ''' </summary>
    <System.Xml.Serialization.XmlRoot(ElementName:="NSDTIII2")>
    Public Class NSDTableItemIndexInfo
        <System.Xml.Serialization.XmlElement(ElementName:="Items", Order:=0)>
        Public Items As Integer()
    End Class

#End Region

#Region "伝票移動情報初期化"
    ''' <summary>
    ''' StrVal_Folder replaces the system data folder as the place for the files. IntVal_DataStyleNo
    ''' limits the work to one slot and also turns off loading from file, so that slot is always
    ''' rebuilt from the field definitions. BlnVal_FileDelete deletes each processed slot's file
    ''' before anything else happens.
    ''' </summary>
    Public Function Init_DenpyouMoveInfo(
                Optional ByVal StrVal_Folder As String = Nothing,
                Optional ByVal IntVal_DataStyleNo As Integer = -1,
                Optional ByVal BlnVal_FileDelete As Boolean = False) _
                As Boolean
        ' Seeds the previous group with -1, which Case -1 already claims, so the first field
        ' always opens a new move step.
        Const DefaultMinGroupNo As Integer = -1
        Dim BlnRtn As Boolean = False

        Try
            ' Without a system data folder nothing is built and Cls_DenpyouMoveInfo keeps its
            ' previous contents.
            If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemDataFolder) Then Exit Try

            Dim FileInfo As NSDDataFile.NSD_DataFileInfo
            Dim Str_FolderName As String
            Dim Str_Extension As String
            Dim Str_DotChars As String
            Dim Int_CheckMax As Integer
            Dim Str_SaveFileName As String

            Str_FolderName = StrVal_Folder
            If String.IsNullOrEmpty(Str_FolderName) Then Str_FolderName = ClsPub_PgInfo.Str_SystemDataFolder
            ' Adds the trailing separator so the concatenation below lands inside the folder; for
            ' example, Data becomes Data\ on Windows.
            If Not Str_FolderName.EndsWith(Char.ToString(IO.Path.DirectorySeparatorChar)) Then Str_FolderName = Str_FolderName & Char.ToString(IO.Path.DirectorySeparatorChar)

            Str_DotChars = "."          '拡張子抽出用
            Str_Extension = "NSD"

            ' Only the bare file name of this data file entry is used, as the prefix of every
            ' slot's file name.
            FileInfo = ClsPub_DataFile.GetFileInfo(13)

            Dim Int_No As Integer
            ' ReDim Preserve gives slots 0 to 5 and keeps existing entries, so a call for one
            ' style leaves the other five untouched.
            ReDim Preserve Cls_DenpyouMoveInfo(5)
            For Int_No = 0 To Cls_DenpyouMoveInfo.Length - 1
                ' -1 processes all six slots, and any other value processes just the matching
                ' slot; a value outside 0 to 5 processes none.
                If IntVal_DataStyleNo <> -1 Then
                    If Int_No <> IntVal_DataStyleNo Then Continue For
                End If

                Str_SaveFileName = Str_FolderName.Clone     'フォルダまでは複製
                ' With prefix P and slot 3 the result is the folder followed by P_MoveInfo_3.NSD,
                ' one file per slot.
                Str_SaveFileName = String.Concat(Str_SaveFileName, GetFileNameOnly(FileInfo.FileName), "_MoveInfo_", Int_No.ToString, Str_DotChars, Str_Extension)

                If BlnVal_FileDelete Then DeleteFile(Str_SaveFileName)

                If Cls_DenpyouMoveInfo(Int_No) IsNot Nothing Then
                    Cls_DenpyouMoveInfo(Int_No).List = Nothing
                    Cls_DenpyouMoveInfo(Int_No) = Nothing
                End If

                ' Int_CheckMax is the highest field index, so each list holds Int_CheckMax + 1
                ' entries; for example, 145 gives 146.
                Int_CheckMax = GetTableFieldMaxCount(NSDSystemTable.TableNo.Tbl_Denpyou, Int_No, NSD_MAX_INDEX_STYLE.Style_All)

                Cls_DenpyouMoveInfo(Int_No) = New NSDControlMove.NSD_CM_MoveInfo_List
                ' A VB array bound is the last index, not the length, which gives the Int_CheckMax
                ' + 1 entries.
                Cls_DenpyouMoveInfo(Int_No).List = New NSDControlMove.NSD_CM_MoveInfo(Int_CheckMax) {}

                'InfoStyle2読込み(存在しなければ作る) 
                Dim Cls_StyleInfo2 As NSDControlMove.NSD_CM_MoveInfo_List = Nothing
                Dim BlnExec_StyleInfoWrite As Boolean = False
                ' Only slot 2 is driven by the fixed table. The file read here only decides
                ' whether that table must be rebuilt and saved.
                If 2 = Int_No Then
                    '読込み時にエラーが出る場合 ... 旧型の可能性あり ... 上書き
                    If IsFile(Str_SaveFileName) Then
                        Read_DenpyouMoveInfo(Str_SaveFileName, Cls_StyleInfo2)
                        ' For example, with Int_CheckMax 145 the saved list must have exactly 146
                        ' entries. An unreadable, empty or differently sized file causes a
                        ' rewrite.
                        If Cls_StyleInfo2 Is Nothing OrElse Cls_StyleInfo2.List Is Nothing OrElse Cls_StyleInfo2.List.Length <> Int_CheckMax + 1 Then BlnExec_StyleInfoWrite = True
                    Else
                        BlnExec_StyleInfoWrite = True
                    End If
                End If

                Dim BlnExec_InfoSaveWaitFlg As Boolean = False
                '一覧表示の場合
                If IntVal_DataStyleNo = -1 AndAlso Not BlnExec_StyleInfoWrite Then
                    Dim ClsRead_MoveInfo_List As NSDControlMove.NSD_CM_MoveInfo_List = Nothing
                    If IsFile(Str_SaveFileName) Then Read_DenpyouMoveInfo(Str_SaveFileName, ClsRead_MoveInfo_List)
                    If ClsRead_MoveInfo_List IsNot Nothing AndAlso ClsRead_MoveInfo_List.List IsNot Nothing Then
                        ' The loaded list replaces the one sized from Int_CheckMax. Slots other
                        ' than 2 get no length check, so their size is whatever the file holds.
                        Cls_DenpyouMoveInfo(Int_No) = ClsRead_MoveInfo_List

                        Dim ClsTmp_CM_MoveInfo_List As New NSDControlMove.NSD_CM_MoveInfo_List
                        ReDim ClsTmp_CM_MoveInfo_List.List(Cls_DenpyouMoveInfo(Int_No).List.Length - 1)

                        For Int_NowValCells As Integer = 0 To Cls_DenpyouMoveInfo(Int_No).List.Length - 1
                            ' Each entry goes to the position given by its IntCls_MoveStateNo, so
                            ' the stored order does not matter; entries with keys 2, 0, 1 end up
                            ' at positions 2, 0, 1. Keys must be unique and within 0 to Length -
                            ' 1. An out-of-range key throws, and the outer Catch then stops this
                            ' slot and all later ones. A duplicate key overwrites an earlier entry
                            ' and leaves some other position Nothing.
                            ClsTmp_CM_MoveInfo_List.List(Cls_DenpyouMoveInfo(Int_No).List(Int_NowValCells).IntCls_MoveStateNo) = Cls_DenpyouMoveInfo(Int_No).List(Int_NowValCells).Clone
                        Next

                        Cls_DenpyouMoveInfo(Int_No) = ClsTmp_CM_MoveInfo_List
                        ' Marks the slot as loaded so the rebuild below is skipped for it.
                        BlnExec_InfoSaveWaitFlg = True
                    End If
                End If
                ' Set on both paths so the one-argument Read_DenpyouMoveInfo and
                ' Write_DenpyouMoveInfo overloads find this slot's file.
                Cls_DenpyouMoveInfo(Int_No).FileName = Str_SaveFileName

                If Not BlnExec_InfoSaveWaitFlg Then

                    ' Run-length state: the index that started the open group and how many
                    ' consecutive fields it has so far.
                    Dim Int_OldFieldGroupNo As Integer = DefaultMinGroupNo
                    Dim Int_NowMoveCounter As Integer = 0
                    Dim Int_NowBeginNo As Integer = -1

                    '移動情報確定
                    For Int_ValCells As Integer = 0 To Int_CheckMax
                        Cls_DenpyouMoveInfo(Int_No).List(Int_ValCells) = New NSDControlMove.NSD_CM_MoveInfo
                        Dim ClsInfo As NSD_PG_TableFieldInfo = Nothing
                        ' On the group branch, ClsInfo must come back non-Nothing. Reading its
                        ' Int_GroupNo would otherwise throw, and the outer Catch would end the
                        ' whole build.
                        GetTableFieldName(NSDSystemTable.TableNo.Tbl_Denpyou, Int_ValCells, ClsInfo, Int_No)
                        If BlnExec_StyleInfoWrite Then
                            Init_DenpyouMoveInfo_Style2(Int_ValCells, Cls_DenpyouMoveInfo(Int_No).List(Int_ValCells))
                        Else
                            Dim Bln_BeginSeq As Boolean = False
                            ' Worked example: group numbers -1, 3, 3, 3, 5, -1 give BlnCls_Move
                            ' True, True, False, False, True, True. Entry 1 gets
                            ' IntCls_AfterMoveCount 3 and entry 4 gets 1, while entries 0 and 5
                            ' get no count here.
                            Select Case ClsInfo.Int_GroupNo
                                ' Closes any open group. Int_NowBeginNo is reset to -1, so an
                                ' ungrouped field never has its own IntCls_AfterMoveCount
                                ' assigned.
                                Case -1
                                    If Int_NowBeginNo <> -1 Then
                                        Cls_DenpyouMoveInfo(Int_No).List(Int_NowBeginNo).IntCls_AfterMoveCount = Int_NowMoveCounter
                                    End If
                                    Bln_BeginSeq = True
                                    Int_NowMoveCounter = 1
                                    Int_NowBeginNo = -1
                                ' Matches the previous field's group, so the field extends the
                                ' open group and its BlnCls_Move stays False.
                                Case Int_OldFieldGroupNo
                                    Int_NowMoveCounter = Int_NowMoveCounter + 1
                                ' A new group number closes the previous group and opens one that
                                ' starts at this field.
                                Case Else
                                    If Int_NowBeginNo <> -1 Then
                                        Cls_DenpyouMoveInfo(Int_No).List(Int_NowBeginNo).IntCls_AfterMoveCount = Int_NowMoveCounter
                                    End If
                                    Int_NowBeginNo = Int_ValCells
                                    Int_NowMoveCounter = 1
                                    Bln_BeginSeq = True
                            End Select
                            With Cls_DenpyouMoveInfo(Int_No).List(Int_ValCells)
                                ' Both keys equal the field index, so a rebuilt list is in
                                ' identity order.
                                .IntCls_MoveStateNo = Int_ValCells
                                .IntCls_IndexNo = Int_ValCells
                                .BlnCls_Move = Bln_BeginSeq
                            End With
                            ' Only neighbouring fields are compared, so a group number that
                            ' reappears later starts a separate group; for example, 3, 3, 5, 3
                            ' gives groups of 2, 1 and 1.
                            Int_OldFieldGroupNo = ClsInfo.Int_GroupNo
                        End If
                    Next
                    ' Closes the last open group. In table mode Int_NowBeginNo is never set, so
                    ' nothing changes here.
                    If Int_NowBeginNo <> -1 Then
                        Cls_DenpyouMoveInfo(Int_No).List(Int_NowBeginNo).IntCls_AfterMoveCount = Int_NowMoveCounter
                    End If
                    ' Only the table-built slot 2 is saved here; the other rebuilt slots stay in
                    ' memory.
                    If BlnExec_StyleInfoWrite Then
                        Write_DenpyouMoveInfo(Str_SaveFileName, Cls_DenpyouMoveInfo(Int_No))
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

        Return BlnRtn
    End Function

    ''' <summary>
    ''' Fills one entry from a fixed table keyed by field index. Each string holds move key, index,
    ''' move flag and after-move count, separated by colons.
    ''' </summary>
    Public Function Init_DenpyouMoveInfo_Style2(ByVal IntVal_No As Integer, ByRef ClsRef_MoveInfo As NSDControlMove.NSD_CM_MoveInfo) As Object
        Dim BlnRtn As Boolean = False
        Try
            'V3.0.0.0 
            '伝票一覧において、KEY項目と初期表示項目を分離させるための対応
            'データフォルダ内　NSD_System_Tbl_???_MoveInfo.2.xml を作成し、定義する
            '移動情報はこのサイズ＋1(コントロール数)からさらにKEY定義後の数分追加する
            'また移動キーはこのITEMインデックス数＋1から開始し、KEY定義後に増える数分を消費する
            '移動情報から既定義分は削除する
            'KEY定義を増やした場合：インデックスはテーブール上の位置は動かないので移動キーは数を変換。ただし０スタート
            '　　　　　　　　　　　移動情報は消される
            'KEY定義を減らす場合：　移動キーが定義領域内であれば同定義の移動情報をコピー
            'ITEM定義を増やす場合：追加は自動でされる。
            '                       伝票一覧で既存定義と同じものは定義した先順で初期表示されていることに注意
            '                       初期表示順をソフト側で変更するならMoveInfoもそれにあわせて定義書く必要あり
            '
            '構築
            '  1項目（１）の場合　KEY定義数：6  ITEM：7 の場合
            '   移動KEY    順番　移動する   グループ数
            '       0          0        T         1      １項目  ←初期表示
            '       1          1        T         1      １項目
            '       2          2        T         1      １項目
            '       3          3        T         1      １項目
            '       4          6        T         2      1,2項目　←初期表示
            '       5          4        F         1      2番目から１項目に追加  KEY6とその後続行の分をカバー
            '                                                                    ITEM７は9を使用　9に移動する
            '                7        T         6      １・２項目
            '       6          8        T         6      ２項目　
            '       7          9        T         6      ２項目　
            '       8          10       T         6      ２項目　
            '       9          11       T         6      ２項目　
            '      10          12       F         1      ２項目追加
            '      11          13       F         1      ２項目追加
            '      12          14       T         6      ３項目　←初期表示
            '      13          15       F         1      ３項目追加
            '      14          16       F         1      ３項目追加
            '      15          17       F         1      ３項目追加
            '      16          18       F         1      ３項目追加
            '      17          19       F         1      ３項目追加
            '      18          20       T         1      ３項目追加

            Dim VariSo_OutPut As String = ""
            ' Example: case 6 is 7:6:true:6, giving move key 7, index 6, BlnCls_Move from true and
            ' a count of 6. The index part always equals IntVal_No. Across cases 0 to 145 every
            ' key from 0 to 145 appears once: key 6 comes from case 145, 63 from case 140, and 83
            ' to 86 from cases 141 to 144. This lets Init_DenpyouMoveInfo place a saved list of
            ' these entries by key without collisions.
            Select Case IntVal_No
                Case 0 : VariSo_OutPut = "0:0:true:1"
                Case 1 : VariSo_OutPut = "1:1:true:1"
                Case 2 : VariSo_OutPut = "2:2:true:1"
                Case 3 : VariSo_OutPut = "3:3:true:1"
                Case 4 : VariSo_OutPut = "4:4:true:2"
                Case 5 : VariSo_OutPut = "5:5:false:1"
                Case 6 : VariSo_OutPut = "7:6:true:6"
                Case 7 : VariSo_OutPut = "8:7:false:1"
                Case 8 : VariSo_OutPut = "9:8:false:1"
                Case 9 : VariSo_OutPut = "10:9:false:1"
                Case 10 : VariSo_OutPut = "11:10:false:1"
                Case 11 : VariSo_OutPut = "12:11:false:1"
                Case 12 : VariSo_OutPut = "13:12:true:6"
                Case 13 : VariSo_OutPut = "14:13:false:1"
                Case 14 : VariSo_OutPut = "15:14:false:1"
                Case 15 : VariSo_OutPut = "16:15:false:1"
                Case 16 : VariSo_OutPut = "17:16:false:1"
                Case 17 : VariSo_OutPut = "18:17:false:1"
                Case 18 : VariSo_OutPut = "19:18:true:1"
                Case 19 : VariSo_OutPut = "20:19:true:1"
                Case 20 : VariSo_OutPut = "21:20:true:1"
                Case 21 : VariSo_OutPut = "22:21:true:1"
                Case 22 : VariSo_OutPut = "23:22:true:1"
                Case 23 : VariSo_OutPut = "24:23:true:1"
                Case 24 : VariSo_OutPut = "25:24:true:1"
                Case 25 : VariSo_OutPut = "26:25:true:1"
                Case 26 : VariSo_OutPut = "27:26:true:1"
                Case 27 : VariSo_OutPut = "28:27:true:1"
                Case 28 : VariSo_OutPut = "29:28:true:1"
                Case 29 : VariSo_OutPut = "30:29:true:1"
                Case 30 : VariSo_OutPut = "31:30:true:1"
                Case 31 : VariSo_OutPut = "32:31:true:1"
                Case 32 : VariSo_OutPut = "33:32:true:1"
                Case 33 : VariSo_OutPut = "34:33:true:1"
                Case 34 : VariSo_OutPut = "35:34:true:1"
                Case 35 : VariSo_OutPut = "36:35:true:1"
                Case 36 : VariSo_OutPut = "37:36:true:1"
                Case 37 : VariSo_OutPut = "38:37:true:1"
                Case 38 : VariSo_OutPut = "39:38:true:1"
                Case 39 : VariSo_OutPut = "40:39:true:1"
                Case 40 : VariSo_OutPut = "41:40:true:1"
                Case 41 : VariSo_OutPut = "42:41:true:1"
                Case 42 : VariSo_OutPut = "43:42:true:1"
                Case 43 : VariSo_OutPut = "44:43:true:1"
                Case 44 : VariSo_OutPut = "45:44:true:1"
                Case 45 : VariSo_OutPut = "46:45:true:1"
                Case 46 : VariSo_OutPut = "47:46:true:1"
                Case 47 : VariSo_OutPut = "48:47:true:1"
                Case 48 : VariSo_OutPut = "49:48:true:1"
                Case 49 : VariSo_OutPut = "50:49:true:1"
                Case 50 : VariSo_OutPut = "51:50:true:1"
                Case 51 : VariSo_OutPut = "52:51:true:1"
                Case 52 : VariSo_OutPut = "53:52:true:1"
                Case 53 : VariSo_OutPut = "54:53:true:1"
                Case 54 : VariSo_OutPut = "55:54:true:1"
                Case 55 : VariSo_OutPut = "56:55:true:1"
                Case 56 : VariSo_OutPut = "57:56:true:1"
                Case 57 : VariSo_OutPut = "58:57:true:1"
                Case 58 : VariSo_OutPut = "59:58:true:1"
                Case 59 : VariSo_OutPut = "60:59:true:1"
                Case 60 : VariSo_OutPut = "61:60:true:1"
                Case 61 : VariSo_OutPut = "62:61:true:1"
                Case 62 : VariSo_OutPut = "64:62:true:1"
                Case 63 : VariSo_OutPut = "65:63:true:1"
                Case 64 : VariSo_OutPut = "66:64:true:1"
                Case 65 : VariSo_OutPut = "67:65:true:1"
                Case 66 : VariSo_OutPut = "68:66:true:1"
                Case 67 : VariSo_OutPut = "69:67:true:1"
                Case 68 : VariSo_OutPut = "70:68:true:1"
                Case 69 : VariSo_OutPut = "71:69:true:1"
                Case 70 : VariSo_OutPut = "72:70:true:2"
                Case 71 : VariSo_OutPut = "73:71:false:1"
                Case 72 : VariSo_OutPut = "74:72:true:2"
                Case 73 : VariSo_OutPut = "75:73:false:1"
                Case 74 : VariSo_OutPut = "76:74:true:1"
                Case 75 : VariSo_OutPut = "77:75:true:1"
                Case 76 : VariSo_OutPut = "78:76:true:2"
                Case 77 : VariSo_OutPut = "79:77:false:1"
                Case 78 : VariSo_OutPut = "80:78:true:2"
                Case 79 : VariSo_OutPut = "81:79:false:1"
                Case 80 : VariSo_OutPut = "82:80:true:1"
                Case 81 : VariSo_OutPut = "87:81:true:3"
                Case 82 : VariSo_OutPut = "88:82:false:1"
                Case 83 : VariSo_OutPut = "89:83:false:1"
                Case 84 : VariSo_OutPut = "90:84:true:1"
                Case 85 : VariSo_OutPut = "91:85:true:1"
                Case 86 : VariSo_OutPut = "92:86:true:1"
                Case 87 : VariSo_OutPut = "93:87:true:2"
                Case 88 : VariSo_OutPut = "94:88:false:1"
                Case 89 : VariSo_OutPut = "95:89:true:1"
                Case 90 : VariSo_OutPut = "96:90:true:1"
                Case 91 : VariSo_OutPut = "97:91:true:4"
                Case 92 : VariSo_OutPut = "98:92:false:1"
                Case 93 : VariSo_OutPut = "99:93:false:1"
                Case 94 : VariSo_OutPut = "100:94:false:1"
                Case 95 : VariSo_OutPut = "101:95:true:1"
                Case 96 : VariSo_OutPut = "102:96:true:6"
                Case 97 : VariSo_OutPut = "103:97:false:1"
                Case 98 : VariSo_OutPut = "104:98:false:1"
                Case 99 : VariSo_OutPut = "105:99:false:1"
                Case 100 : VariSo_OutPut = "106:100:false:1"
                Case 101 : VariSo_OutPut = "107:101:false:1"
                Case 102 : VariSo_OutPut = "108:102:true:1"
                Case 103 : VariSo_OutPut = "109:103:true:6"
                Case 104 : VariSo_OutPut = "110:104:false:1"
                Case 105 : VariSo_OutPut = "111:105:false:1"
                Case 106 : VariSo_OutPut = "112:106:false:1"
                Case 107 : VariSo_OutPut = "113:107:false:1"
                Case 108 : VariSo_OutPut = "114:108:false:1"
                Case 109 : VariSo_OutPut = "115:109:true:1"
                Case 110 : VariSo_OutPut = "116:110:true:6"
                Case 111 : VariSo_OutPut = "117:111:false:1"
                Case 112 : VariSo_OutPut = "118:112:false:1"
                Case 113 : VariSo_OutPut = "119:113:false:1"
                Case 114 : VariSo_OutPut = "120:114:false:1"
                Case 115 : VariSo_OutPut = "121:115:false:1"
                Case 116 : VariSo_OutPut = "122:116:true:1"
                Case 117 : VariSo_OutPut = "123:117:true:6"
                Case 118 : VariSo_OutPut = "124:118:false:1"
                Case 119 : VariSo_OutPut = "125:119:false:1"
                Case 120 : VariSo_OutPut = "126:120:false:1"
                Case 121 : VariSo_OutPut = "127:121:false:1"
                Case 122 : VariSo_OutPut = "128:122:false:1"
                Case 123 : VariSo_OutPut = "129:123:true:1"
                Case 124 : VariSo_OutPut = "130:124:true:1"
                Case 125 : VariSo_OutPut = "131:125:true:1"
                Case 126 : VariSo_OutPut = "132:126:true:1"
                Case 127 : VariSo_OutPut = "133:127:true:1"
                Case 128 : VariSo_OutPut = "134:128:true:1"
                Case 129 : VariSo_OutPut = "135:129:true:1"
                Case 130 : VariSo_OutPut = "136:130:true:1"
                Case 131 : VariSo_OutPut = "137:131:true:1"
                Case 132 : VariSo_OutPut = "138:132:true:1"
                Case 133 : VariSo_OutPut = "139:133:true:4"
                Case 134 : VariSo_OutPut = "140:134:false:1"
                Case 135 : VariSo_OutPut = "141:135:false:1"
                Case 136 : VariSo_OutPut = "142:136:false:1"
                Case 137 : VariSo_OutPut = "143:137:true:1"
                Case 138 : VariSo_OutPut = "144:138:true:1"
                Case 139 : VariSo_OutPut = "145:139:true:1"
                    '20190425 ここから変更を戻すための憂炎 **********************************
                Case 140 : VariSo_OutPut = "63:140:true:1"
                Case 141 : VariSo_OutPut = "83:141:true:1"
                Case 142 : VariSo_OutPut = "84:142:true:1"
                Case 143 : VariSo_OutPut = "85:143:true:1"
                Case 144 : VariSo_OutPut = "86:144:true:1"
                Case 145 : VariSo_OutPut = "6:145:true:1"
                    '20190425 ここまで変更を戻すための憂炎 **********************************
            End Select

            ' Splits into four parts, which the assignments below turn into numbers by implicit
            ' conversion; only 0 to 145 have a Case.
            Dim VariOutAry() As String = Split(VariSo_OutPut, ":")
            With ClsRef_MoveInfo
                .IntCls_MoveStateNo = VariOutAry(0)           '移動Key
                .IntCls_IndexNo = VariOutAry(1)               'IndexNo
                .BlnCls_Move = CBool2(VariOutAry(2), True)    '移動フラグ(現状の実データに合わせる)
                .IntCls_AfterMoveCount = VariOutAry(3)        '移動する個数
            End With

        Catch ex As Exception

        End Try

        Return BlnRtn
    End Function
    ''' <summary>
    ''' Reads from the path already stored in ClsRef_Info.FileName; a Nothing argument returns False
    ''' without touching disk.
    ''' </summary>
    Public Function Read_TableInputInfo(ByRef ClsRef_Info As NSDTableItemInputInfo) As Boolean
        Dim BlnRtn As Boolean = False

        Try
            If ClsRef_Info Is Nothing Then Exit Try

            BlnRtn = Read_TableInputInfo(ClsRef_Info.FileName, ClsRef_Info)

        Catch ex As Exception

        End Try
        Return BlnRtn
    End Function
    Public Function Read_TableInputInfo(ByVal StrVal_InfoFileName As String, ByRef ClsRef_Info As NSDTableItemInputInfo) As Boolean
        Dim BlnRtn As Boolean = False
        Try
            ' An empty path or a missing file returns False and leaves ClsRef_Info as passed in.
            If String.IsNullOrEmpty(StrVal_InfoFileName) Then Exit Try
            If Not IO.File.Exists(StrVal_InfoFileName) Then Exit Try

            Dim BlnExecRetry As Boolean
            Dim Int_ReedRetryCount As Integer = 0
            ' Each failed attempt counts toward IntPub_FileReadWriteRetryCount. For example, with
            ' 3 there are at most three attempts and two pauses of IntPub_FileReadWriteRetryTime,
            ' which Thread.Sleep takes as milliseconds.
            Do
                BlnExecRetry = False
                Dim xmlSrl As New System.Xml.Serialization.XmlSerializer(GetType(NSDTableItemInputInfo))
                Try
                    Using fs As New IO.FileStream(StrVal_InfoFileName, IO.FileMode.Open, IO.FileAccess.Read)
                        ' A zero-length file is treated as having no settings; ClsRef_Info stays
                        ' as passed in and the call still returns True.
                        If fs.Length = 0 Then
                            'ファイルが存在しないときは無視 (何も設定されていないだけの場合は空ファイルができあがる)
                        Else
                            ' This new object is replaced by the deserialized one on the next line
                            ' and remains only if deserialization throws. A Nothing argument can
                            ' therefore come back as an empty instance with no FileName.
                            If ClsRef_Info Is Nothing Then
                                ClsRef_Info = New NSDTableItemInputInfo
                            End If
                            ClsRef_Info = DirectCast(xmlSrl.Deserialize(fs), NSDTableItemInputInfo)
                            ' FileName is not part of the XML, so it is restored here for later
                            ' writes to the same path.
                            ClsRef_Info.FileName = StrVal_InfoFileName
                        End If
                        fs.Close()
                    End Using
                Catch ex As Exception
                    Int_ReedRetryCount = Int_ReedRetryCount + 1
                    If Int_ReedRetryCount < IntPub_FileReadWriteRetryCount Then
                        BlnExecRetry = True
                        ''ただ、一応少し待つ
                        Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                End Try
                xmlSrl = Nothing
            Loop While BlnExecRetry

            ' Reached whenever the file existed, so True does not mean any attempt deserialized
            ' it.
            BlnRtn = True
        Catch ex As Exception

        End Try
        Return BlnRtn
    End Function

    ''' <summary>
    ''' Reads from ClsRef_Info.FileName; a Nothing argument returns False.
    ''' </summary>
    Public Function Read_DenpyouMoveInfo(ByRef ClsRef_Info As NSDControlMove.NSD_CM_MoveInfo_List) As Boolean
        Dim BlnRtn As Boolean = False

        Try
            If ClsRef_Info Is Nothing Then Exit Try

            BlnRtn = Read_DenpyouMoveInfo(ClsRef_Info.FileName, ClsRef_Info)

        Catch ex As Exception

        End Try
        Return BlnRtn
    End Function
    ''' <summary>
    ''' Same retry and empty-file rules as Read_TableInputInfo, with one difference. ClsRef_Info is
    ''' assigned only on successful deserialization, so a Nothing argument stays Nothing on failure,
    ''' which Init_DenpyouMoveInfo checks for.
    ''' </summary>
    Public Function Read_DenpyouMoveInfo(ByVal StrVal_InfoFileName As String, ByRef ClsRef_Info As NSDControlMove.NSD_CM_MoveInfo_List) As Boolean
        Dim BlnRtn As Boolean = False
        Try
            If String.IsNullOrEmpty(StrVal_InfoFileName) Then Exit Try
            If Not IO.File.Exists(StrVal_InfoFileName) Then Exit Try

            Dim BlnExecRetry As Boolean
            Dim Int_ReedRetryCount As Integer = 0
            Do
                BlnExecRetry = False
                Dim xmlSrl As New System.Xml.Serialization.XmlSerializer(GetType(NSDControlMove.NSD_CM_MoveInfo_List))
                Try
                    Using fs As New IO.FileStream(StrVal_InfoFileName, IO.FileMode.Open, IO.FileAccess.Read)
                        If fs.Length = 0 Then
                            'ファイルが存在しないときは無視 (何も設定されていないだけの場合は空ファイルができあがる)
                        Else
                            ' Replaces the whole reference. This overload does not assign
                            ' FileName; Init_DenpyouMoveInfo sets it after loading.
                            ClsRef_Info = DirectCast(xmlSrl.Deserialize(fs), NSDControlMove.NSD_CM_MoveInfo_List)
                        End If
                        fs.Close()
                    End Using
                Catch ex As Exception
                    Int_ReedRetryCount = Int_ReedRetryCount + 1
                    If Int_ReedRetryCount < IntPub_FileReadWriteRetryCount Then
                        BlnExecRetry = True
                        ''ただ、一応少し待つ
                        Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                End Try
                xmlSrl = Nothing
            Loop While BlnExecRetry

            ' True whenever the file existed, even if every attempt failed.
            BlnRtn = True
        Catch ex As Exception

        End Try
        Return BlnRtn
    End Function

    ''' <summary>
    ''' Writes to ClsVal_Info.FileName; a Nothing argument writes nothing.
    ''' </summary>
    Public Sub Write_TableInputInfo(ByVal ClsVal_Info As NSDTableItemInputInfo)
        Try
            If ClsVal_Info Is Nothing Then Exit Try
            Write_TableInputInfo(ClsVal_Info.FileName, ClsVal_Info)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Write_TableInputInfo(ByVal StrVal_InfoFileName As String,
                                    ByVal ClsVal_Info As NSDTableItemInputInfo)
        Try
            Dim Int_LastFolderPosition As Integer
            Dim Str_GetPath As String = StrVal_InfoFileName
            Int_LastFolderPosition = Str_GetPath.LastIndexOf(IO.Path.DirectorySeparatorChar)
            If Not Int_LastFolderPosition = -1 Then
                Str_GetPath = Str_GetPath.Substring(0, Int_LastFolderPosition)
            End If
            If Not IO.Directory.Exists(Str_GetPath) Then IO.Directory.CreateDirectory(Str_GetPath)
            Dim BlnExecRetry As Boolean = False
            Dim Int_RetryCount As Integer = 0

            Do
                BlnExecRetry = False
                Dim xmlSrl As New System.Xml.Serialization.XmlSerializer(GetType(NSDTableItemInputInfo))
                Try
                    ' FileMode.Create truncates an existing file. An attempt that fails mid-write
                    ' can leave partial XML, which the next attempt overwrites.
                    Using fs As New IO.FileStream(StrVal_InfoFileName, IO.FileMode.Create)
                        xmlSrl.Serialize(fs, ClsVal_Info)
                        fs.Close()
                    End Using
                Catch ex As Exception
                    ' After the last allowed attempt the method gives up, and the caller gets no
                    ' indication.
                    Int_RetryCount = Int_RetryCount + 1
                    If Int_RetryCount < IntPub_FileReadWriteRetryCount Then
                        BlnExecRetry = True
                        Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                End Try
                xmlSrl = Nothing
            Loop While BlnExecRetry
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes to ClsVal_Info.FileName, which Init_DenpyouMoveInfo sets for each slot; a Nothing
    ''' argument writes nothing.
    ''' </summary>
    Public Sub Write_DenpyouMoveInfo(ByVal ClsVal_Info As NSDControlMove.NSD_CM_MoveInfo_List)
        Try
            If ClsVal_Info Is Nothing Then Exit Try
            Write_DenpyouMoveInfo(ClsVal_Info.FileName, ClsVal_Info)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same folder creation, truncating write and retry budget as Write_TableInputInfo, for
    ''' move-information lists.
    ''' </summary>
    Public Sub Write_DenpyouMoveInfo(ByVal StrVal_InfoFileName As String,
                                    ByVal ClsVal_Info As NSDControlMove.NSD_CM_MoveInfo_List)
        Try
            Dim Int_LastFolderPosition As Integer
            Dim Str_GetPath As String = StrVal_InfoFileName
            Int_LastFolderPosition = Str_GetPath.LastIndexOf(IO.Path.DirectorySeparatorChar)
            If Not Int_LastFolderPosition = -1 Then
                Str_GetPath = Str_GetPath.Substring(0, Int_LastFolderPosition)
            End If
            If Not IO.Directory.Exists(Str_GetPath) Then IO.Directory.CreateDirectory(Str_GetPath)
            Dim BlnExecRetry As Boolean = False
            Dim Int_RetryCount As Integer = 0

            Do
                BlnExecRetry = False
                Dim xmlSrl As New System.Xml.Serialization.XmlSerializer(GetType(NSDControlMove.NSD_CM_MoveInfo_List))
                Try
                    ' A partial file left by a failed write makes slot 2 fail its size check on
                    ' the next Init_DenpyouMoveInfo, which rebuilds and rewrites it.
                    Using fs As New IO.FileStream(StrVal_InfoFileName, IO.FileMode.Create)
                        xmlSrl.Serialize(fs, ClsVal_Info)
                        fs.Close()
                    End Using
                Catch ex As Exception
                    Int_RetryCount = Int_RetryCount + 1
                    If Int_RetryCount < IntPub_FileReadWriteRetryCount Then
                        BlnExecRetry = True
                        Threading.Thread.Sleep(IntPub_FileReadWriteRetryTime)
                    End If
                End Try
                xmlSrl = Nothing
            Loop While BlnExecRetry
        Catch ex As Exception

        End Try
    End Sub
#End Region


End Class
