' Builds, caches and saves input settings for each system table and style, plus a layout list per
' style, and exposes them through indexed properties. Init_InputInfo walks the tables in
' Mdl_Common.ClsPub_DataFile.UseTableName. For each style it either reads an
' "_InputInfo_<style>.NSD" file from the system data folder, or builds defaults from
' GetTableFieldName and writes them back. It then derives a map from each field index to that
' field's position among controls of its kind. GetTableFieldMaxCount supplies the array sizes for
' all of this. Item, TableCtrlIndex and DenpyouMoveInfo only read or replace slots of arrays that
' already exist, so Init_InputInfo has to run before they return anything, and Dispose drops the
' cached arrays.
Partial Public Class NSDSystemTableWrite
    Implements IDisposable

    ''' <summary>
    ''' Indexed first by the table's position in UseTableName, which is also cast to
    ''' NSDSystemTable.TableNo for field lookups, and then, through List and CtrlIndexNo, by style
    ''' number; a full Init_InputInfo allocates 14 slots, indexes 0 to 13.
    ''' </summary>
    Private Cls_TableInputInfo() As NSDTableItemListInputInfoList = Nothing

    ''' <summary>
    ''' DataのLayoutに関する情報 
    ''' </summary>
    ''' <remarks>Index = DenpyouNo</remarks>
    Private Cls_DenpyouMoveInfo As NSDControlMove.NSD_CM_MoveInfo_List() = Nothing


    ''' <summary>
    ''' Nothing is set up here; Cls_TableInputInfo stays Nothing until Init_InputInfo fills it, so
    ''' until then the table properties return Nothing and their setters do nothing.
    ''' </summary>
    Public Sub New()

        Try


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Takes the nested arrays apart from the innermost Items outward, clearing each slot before
    ''' dropping the array that holds it; the CtrlIndexNo arrays are not walked and go with their
    ''' owning entry. Exceptions are caught and ignored.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try

            ' Each level is checked for Nothing because Init_InputInfo only fills slots of tables
            ' that reach its master path, so the other indexes among the 14 stay Nothing.
            If Cls_TableInputInfo IsNot Nothing Then
                Dim IntLoop As Integer
                Dim IntLoop1 As Integer
                Dim IntLoop2 As Integer

                For IntLoop = 0 To Cls_TableInputInfo.Length - 1
                    If Cls_TableInputInfo(IntLoop) IsNot Nothing Then
                        If Cls_TableInputInfo(IntLoop).List IsNot Nothing Then
                            For IntLoop1 = 0 To Cls_TableInputInfo(IntLoop).List.Length - 1
                                If Cls_TableInputInfo(IntLoop).List(IntLoop1).Items IsNot Nothing Then
                                    For IntLoop2 = 0 To Cls_TableInputInfo(IntLoop).List(IntLoop1).Items.Length - 1
                                        Cls_TableInputInfo(IntLoop).List(IntLoop1).Items(IntLoop2) = Nothing
                                    Next

                                    Cls_TableInputInfo(IntLoop).List(IntLoop1).Items = Nothing
                                End If

                                Cls_TableInputInfo(IntLoop).List(IntLoop1) = Nothing
                            Next

                            Cls_TableInputInfo(IntLoop).List = Nothing
                        End If

                        Cls_TableInputInfo(IntLoop) = Nothing
                    End If
                Next

                Cls_TableInputInfo = Nothing
            End If

            ' Each layout entry's List is released before the entry itself, then the whole array.
            If Cls_DenpyouMoveInfo IsNot Nothing Then
                Dim IntLoop As Integer

                For IntLoop = 0 To Cls_DenpyouMoveInfo.Length - 1
                    If Cls_DenpyouMoveInfo(IntLoop) IsNot Nothing Then
                        Cls_DenpyouMoveInfo(IntLoop).List = Nothing
                        Cls_DenpyouMoveInfo(IntLoop) = Nothing
                    End If
                Next

                Cls_DenpyouMoveInfo = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region " - 各メンバプロパティ - "


#Region " - TABLE情報 -"

    ''' <summary>
    ''' TABLE情報メンバ
    ''' </summary>
    Default Public Property Item(ByVal IntVal_TableNo As Integer, ByVal IntVal_StyleNo As Integer) As NSDTableItemInputInfo
        Get

            ' Only the upper bound of the table number falls back to Nothing; callers must pass a
            ' table number of at least 0 whose slot Init_InputInfo built, and a style number
            ' within that table's List, or the lookup throws to the caller.
            If Cls_TableInputInfo IsNot Nothing AndAlso _
               Cls_TableInputInfo.Length - 1 >= IntVal_TableNo Then

                Return Cls_TableInputInfo(IntVal_TableNo).List(IntVal_StyleNo)
            End If

            Return Nothing
        End Get

        Set(ByVal value As NSDTableItemInputInfo)
            ' Writes nothing when the array is not built or the table number is past its end, so a
            ' value set before Init_InputInfo is lost; a later Init_InputInfo also replaces the
            ' slot.
            If Cls_TableInputInfo IsNot Nothing AndAlso _
               Cls_TableInputInfo.Length - 1 >= IntVal_TableNo Then
                Cls_TableInputInfo(IntVal_TableNo).List(IntVal_StyleNo) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' テーブル入力情報を外部設定するためのものです。
    ''' </summary>
    Public Property TableCtrlIndex(ByVal IntVal_TableNo As Integer, ByVal IntVal_StyleNo As Integer) As NSDTableItemIndexInfo
        Get
            ' CtrlIndexNo(style) maps each field index to the control's position among controls of
            ' the same kind, as built at the end of Init_InputInfo; the same index rules as Item
            ' apply.
            If Cls_TableInputInfo IsNot Nothing AndAlso _
               Cls_TableInputInfo.Length - 1 >= IntVal_TableNo Then

                Return Cls_TableInputInfo(IntVal_TableNo).CtrlIndexNo(IntVal_StyleNo)
            End If

            Return Nothing
        End Get

        Set(ByVal value As NSDTableItemIndexInfo)
            If Cls_TableInputInfo IsNot Nothing AndAlso _
               Cls_TableInputInfo.Length - 1 >= IntVal_TableNo Then
                Cls_TableInputInfo(IntVal_TableNo).CtrlIndexNo(IntVal_StyleNo) = value
            End If
        End Set
    End Property

#End Region

#Region " - 各 伝票データレイアウト情報 -"

    ''' <summary>
    ''' DataのLayout設定に関わるメンバプロパティ
    ''' </summary>
    ''' <remarks>
    ''' Setだった場合は→値の設定
    ''' Getだった場合は→Data設定情報の取得
    ''' </remarks>
    Public Property DenpyouMoveInfo(ByVal IntVal_StyleNo As Integer) As NSDControlMove.NSD_CM_MoveInfo_List
        Get
            ' The layout list is indexed by style number alone, not by table; unallocated or
            ' out-of-range lookups return Nothing.
            If Cls_DenpyouMoveInfo IsNot Nothing AndAlso _
               Cls_DenpyouMoveInfo.Length - 1 >= IntVal_StyleNo Then

                Return Cls_DenpyouMoveInfo(IntVal_StyleNo)
            End If

            Return Nothing
        End Get

        Set(ByVal value As NSDControlMove.NSD_CM_MoveInfo_List)
            ' Only replaces an existing slot; it never creates or grows Cls_DenpyouMoveInfo, so
            ' the array must already cover the style number.
            If Cls_DenpyouMoveInfo IsNot Nothing AndAlso _
               Cls_DenpyouMoveInfo.Length - 1 >= IntVal_StyleNo Then
                Cls_DenpyouMoveInfo(IntVal_StyleNo) = value
            End If
        End Set
    End Property

#End Region

#End Region

    ''' <summary>
    ''' テーブル入力情報の初期化
    ''' </summary>
    Public Function Init_InputInfo(Optional ByVal StrVal_Folder As String = Nothing, _
                                   Optional ByVal IntVal_InitTableNo As Integer = -1, _
                                   Optional ByVal IntVal_DataStyleNo As Integer = -1) As Boolean
        ' Stays False when the system data folder is unset or any step throws; the Catch swallows
        ' the error, so tables handled so far keep their new state and later tables are not
        ' processed.
        Dim BlnRet As Boolean = False
        Dim StrDot As String
        Dim StrExt As String
        Dim StrFolder As String
        Dim ClsFileInfo As NSDDataFile.NSD_DataFileInfo
        Dim IntTableStyle As NSDDataFile.NSD_DATA_TABLE_STYLE
        Dim IntMaxStyle As Integer
        Dim IntLoop As Integer
        Dim IntStartStyle As Integer
        Dim BlnRead As Boolean
        Dim BlnReMake As Boolean
        Dim ClsOldInfo As NSDTableItemInputInfo
        Dim IntCheckBoxIndex As Integer
        Dim IntStyleNo As Integer
        Dim IntTextBoxIndex As Integer
        Dim StrFileName As String
        Dim IntLoop1 As Integer
        Dim IntLoop2 As Integer
        Dim ClsFieldInfo As NSD_PG_TableFieldInfo
        Dim IntField As Integer
        Dim IntOld As Integer
        Dim IntCtrl As Integer

        Try
            ' Without a system data folder there is nowhere to read or write the .NSD files, so
            ' the function returns False before touching the cached arrays.
            If String.IsNullOrEmpty(Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder) Then
                Exit Try
            End If

            ' -1 means a full rebuild: a fresh 14-slot array replaces the old one and nothing from
            ' an earlier call is kept. With a table number the existing array is reused and only
            ' that table's style slots are reset, which needs a prior full run.
            If IntVal_InitTableNo = -1 Then
                Cls_TableInputInfo = New NSDTableItemListInputInfoList(13) {}
            End If

            ' A Nothing or empty folder argument falls back to the system data folder.
            StrFolder = StrVal_Folder
            If String.IsNullOrEmpty(StrFolder) Then
                StrFolder = Mdl_Common.ClsPub_PgInfo.Str_SystemDataFolder
            End If

            ' A trailing separator is added when missing so the file name can be appended
            ' directly, e.g. Data becomes Data\ on Windows.
            If Not StrFolder.EndsWith(IO.Path.DirectorySeparatorChar) Then
                StrFolder &= IO.Path.DirectorySeparatorChar
            End If

            StrDot = "."
            StrExt = "NSD"

            ' IntLoop serves as the position in UseTableName, as the slot in Cls_TableInputInfo
            ' and, cast, as the NSDSystemTable.TableNo for field lookups. The list order must
            ' therefore follow the table numbering; a master-path entry past position 13 throws
            ' and ends the run with False.
            For IntLoop = 0 To Mdl_Common.ClsPub_DataFile.UseTableName.Count - 1
                If IntVal_InitTableNo = -1 OrElse _
                   CType(Mdl_Common.ClsPub_DataFile.UseTableName(IntLoop), NSDDataFile.NSD_DataFileInfoName).TableNo = IntVal_InitTableNo Then

                    ' The file info is found through the entry's FileNo, which need not equal its
                    ' position in UseTableName.
                    ClsFileInfo = Mdl_Common.ClsPub_DataFile(CType(Mdl_Common.ClsPub_DataFile.UseTableName(IntLoop), NSDDataFile.NSD_DataFileInfoName).FileNo)
                    IntTableStyle = ClsFileInfo.DataTableStyle

                    ' By default a table has one style, number 0; only the one-data-any-style case
                    ' below widens the range.
                    IntStartStyle = 0
                    IntMaxStyle = 0

                    ' Master tables and the two single-record denpyou styles all end up as
                    ' STYLE_MASTER. A denpyou table with any other DataTableDenpyouStyle keeps
                    ' STYLE_DENPYOU, matches no case in the second Select, and gets no input info.
                    Select Case IntTableStyle
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER

                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_DENPYOU
                            Select Case ClsFileInfo.DataTableDenpyouStyle
                                ' A one-record denpyou table is handled exactly like a master
                                ' table: style 0 only.
                                Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_DATA
                                    IntTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER

                                Case NSDDataFile.NSD_DENPYOU_DATA_STYLE.STYLE_ONE_ANY_STYLE_DATA
                                    ' Builds one style per element of FileClass, e.g. 6 elements
                                    ' give styles 0 to 5; if FileClass is not an array only style
                                    ' 0 is built.
                                    If IsArray(ClsFileInfo.FileClass) Then
                                        IntMaxStyle = ClsFileInfo.FileClass.Length - 1
                                    End If
                                    IntTableStyle = NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            End Select
                    End Select

                    ' A targeted call naming both a table and a style narrows the range to that
                    ' one style, e.g. style 2 gives 2 to 2. With only a table number, every style
                    ' of that table is rebuilt.
                    If IntVal_InitTableNo <> -1 AndAlso IntVal_DataStyleNo <> -1 Then
                        IntStartStyle = IntVal_DataStyleNo
                        IntMaxStyle = IntVal_DataStyleNo
                    End If

                    Select Case IntTableStyle
                        Case NSDDataFile.NSD_DATA_TABLE_STYLE.STYLE_MASTER
                            ' Each pass handles one style: choose the file name, prepare or clear
                            ' the slot, load or rebuild the settings, then build the control index
                            ' map.
                            For IntStyleNo = IntStartStyle To IntMaxStyle
                                StrFileName = CStr(StrFolder.Clone())
                                ' Joins the folder, the data file's name from GetFileNameOnly,
                                ' "_InputInfo_", the style number and ".NSD", e.g. a name part X
                                ' and style 3 give <folder>X_InputInfo_3.NSD, one file per table
                                ' and style.
                                StrFileName = StrFileName & Mdl_FileFolder.GetFileNameOnly(ClsFileInfo.FileName) & "_InputInfo_" & IntStyleNo.ToString() & StrDot & StrExt

                                ' In a full run the table entry and its List and CtrlIndexNo
                                ' arrays are created on the first style, sized IntMaxStyle + 1 so
                                ' every style in the range has a slot.
                                If IntVal_InitTableNo = -1 Then
                                    If Cls_TableInputInfo(IntLoop) Is Nothing Then
                                        Cls_TableInputInfo(IntLoop) = New NSDTableItemListInputInfoList
                                    End If

                                    If Cls_TableInputInfo(IntLoop).List Is Nothing Then
                                        Cls_TableInputInfo(IntLoop).List = New NSDTableItemInputInfo(IntMaxStyle) {}
                                    End If

                                    If Cls_TableInputInfo(IntLoop).CtrlIndexNo Is Nothing Then
                                        Cls_TableInputInfo(IntLoop).CtrlIndexNo = New NSDTableItemIndexInfo(IntMaxStyle) {}
                                    End If

                                ElseIf Cls_TableInputInfo IsNot Nothing AndAlso _
                                       Cls_TableInputInfo(IntLoop) IsNot Nothing AndAlso _
                                       Cls_TableInputInfo(IntLoop).List IsNot Nothing Then

                                    ' In a targeted run only the current style's slot and its
                                    ' Items are emptied so the code below rebuilds it; the other
                                    ' styles keep their data.
                                    For IntLoop1 = 0 To Cls_TableInputInfo(IntLoop).List.Length - 1
                                        If IntStyleNo = IntLoop1 Then
                                            If Cls_TableInputInfo(IntLoop).List(IntLoop1).Items IsNot Nothing Then
                                                For IntLoop2 = 0 To Cls_TableInputInfo(IntLoop).List(IntLoop1).Items.Length - 1
                                                    Cls_TableInputInfo(IntLoop).List(IntLoop1).Items(IntLoop2) = Nothing
                                                Next

                                                Cls_TableInputInfo(IntLoop).List(IntLoop1).Items = Nothing
                                            End If

                                            Cls_TableInputInfo(IntLoop).List(IntLoop1) = Nothing
                                        End If
                                    Next
                                End If

                                ' Reset for every style so old data read for an earlier style is
                                ' not reused.
                                ClsOldInfo = Nothing
                                BlnReMake = False

                                ' Only slot 13, style 2 is checked for a stale file. Its saved
                                ' Items count is compared with GetTableFieldMaxCount + 1, and a
                                ' mismatch marks the style for rebuilding with the user settings
                                ' carried over. A file of the right size is read normally below.
                                If 13 = IntLoop AndAlso 2 = IntStyleNo AndAlso Mdl_FileFolder.IsFile(StrFileName) Then
                                    Read_TableInputInfo(StrFileName, ClsOldInfo)

                                    If ClsOldInfo IsNot Nothing AndAlso _
                                       ClsOldInfo.Items.Length <> GetTableFieldMaxCount(CType(IntLoop, NSDSystemTable.TableNo), IntStyleNo, NSD_MAX_INDEX_STYLE.Style_All) + 1 Then
                                        BlnReMake = True
                                    End If
                                End If

                                BlnRead = False

                                ' A saved file is loaded only in a full run and when no rebuild is
                                ' marked; a targeted run always builds defaults, so it resets the
                                ' style and overwrites its file.
                                If IntVal_InitTableNo = -1 AndAlso Not BlnReMake AndAlso Mdl_FileFolder.IsFile(StrFileName) Then
                                    Read_TableInputInfo(StrFileName, Cls_TableInputInfo(IntLoop).List(IntStyleNo))
                                    BlnRead = True
                                End If

                                If Not BlnRead Then
                                    Cls_TableInputInfo(IntLoop).List(IntStyleNo) = New NSDTableItemInputInfo
                                    ' Items gets GetTableFieldMaxCount + 1 entries because that
                                    ' function returns the highest field index, not a count, e.g.
                                    ' 18 for Tbl_PBInfo gives 19 entries.
                                    Cls_TableInputInfo(IntLoop).List(IntStyleNo).Items = New NSDTableItemInputInfo_Entry(GetTableFieldMaxCount(CType(IntLoop, NSDSystemTable.TableNo), IntStyleNo, NSD_MAX_INDEX_STYLE.Style_All)) {}

                                    For IntField = 0 To Cls_TableInputInfo(IntLoop).List(IntStyleNo).Items.Length - 1
                                        Cls_TableInputInfo(IntLoop).List(IntStyleNo).Items(IntField) = New NSDTableItemInputInfo_Entry

                                        ClsFieldInfo = Nothing
                                        ' GetTableFieldName fills ClsFieldInfo with the default
                                        ' definition of this field for this table and style;
                                        ' ClsFieldInfo is set to Nothing first so each call starts
                                        ' from Nothing rather than from the previous field's
                                        ' object.
                                        GetTableFieldName(CType(IntLoop, NSDSystemTable.TableNo), IntField, ClsFieldInfo, IntStyleNo)

                                        With Cls_TableInputInfo(IntLoop).List(IntStyleNo).Items(IntField)
                                            ' An empty default name leaves the new entry's
                                            ' Str_Name as the entry created it.
                                            If Not String.IsNullOrEmpty(ClsFieldInfo.Str_Name) Then
                                                .Str_Name = CStr(ClsFieldInfo.Str_Name.Clone())
                                            End If

                                            ' In a rebuild, IME mode, input string kind,
                                            ' read-only, necessary input and initial value are
                                            ' copied into ClsFieldInfo from the first old entry
                                            ' with the same Str_Name, so they flow into the
                                            ' assignments below. Fields with no match in the old
                                            ' file keep their defaults.
                                            If BlnReMake Then
                                                For IntOld = 0 To ClsOldInfo.Items.Length - 1
                                                    If ClsOldInfo.Items(IntOld).Str_Name = ClsFieldInfo.Str_Name Then
                                                        ClsFieldInfo.Txt_IMEMode = ClsOldInfo.Items(IntOld).Txt_IMEMode
                                                        ClsFieldInfo.Txt_InputString = ClsOldInfo.Items(IntOld).Txt_InputString
                                                        ClsFieldInfo.Txt_ReadOnly = ClsOldInfo.Items(IntOld).Txt_ReadOnly
                                                        ClsFieldInfo.Int_NecessaryInput = ClsOldInfo.Items(IntOld).Int_NecessaryInput
                                                        ClsFieldInfo.Str_InitValue = ClsOldInfo.Items(IntOld).Str_InitValue
                                                        Exit For
                                                    End If
                                                Next
                                            End If

                                            .Str_InsideName = ClsFieldInfo.Str_InsideName
                                            .Txt_IMEMode = ClsFieldInfo.Txt_IMEMode
                                            .Txt_InputString = ClsFieldInfo.Txt_InputString
                                            .Int_ControlKind = ClsFieldInfo.Int_ControlKind
                                            .Int_LinkTableNo = ClsFieldInfo.Int_LinkTableNo
                                            .Str_LinkFieldNo = ClsFieldInfo.Str_LinkFieldNo
                                            .Int_LinkSelectStyle = ClsFieldInfo.Int_LinkSelectStyle
                                            .Int_GroupNo = ClsFieldInfo.Int_GroupNo
                                            .Int_MaxInputCount = ClsFieldInfo.Int_MaxInputCount
                                            .Int_InputStyle = ClsFieldInfo.Int_InputStyle
                                            .Int_Specially_InputStyle = ClsFieldInfo.Int_Specially_InputStyle
                                            .Str_Explanation = ClsFieldInfo.Str_Explanation
                                            .Str_ComboBoxContents = ClsFieldInfo.Str_ComboBoxContents
                                            .Int_NecessaryInput = ClsFieldInfo.Int_NecessaryInput

                                            ' The No and UseKind fields are always required,
                                            ' overriding both the default and any value carried
                                            ' over from the old file.
                                            Select Case .Str_InsideName
                                                Case Mdl_Common.StrPub_Field_Name_No, Mdl_Common.StrPub_Field_Name_UseKind
                                                    .Int_NecessaryInput = NSD_NecessaryInput_Style.Style_FixON
                                            End Select

                                            .Bln_Multiline = ClsFieldInfo.Bln_Multiline
                                            .Str_InitValue = ClsFieldInfo.Str_InitValue

                                            ' The DataInputLastDay field is forced to a read-only,
                                            ' optional date input whatever the defaults or old
                                            ' settings say; every other field takes its read-only
                                            ' flag from ClsFieldInfo.
                                            Select Case .Str_InsideName
                                                Case Mdl_Common.StrPub_Field_Name_DataInputLastDay
                                                    .Txt_InputString = NSDTextBox.INPUT_STRING.DateNo
                                                    .Int_NecessaryInput = NSD_NecessaryInput_Style.Style_FixOFF
                                                    .Txt_ReadOnly = True
                                                Case Else
                                                    .Txt_ReadOnly = ClsFieldInfo.Txt_ReadOnly
                                            End Select
                                        End With
                                    Next

                                    ' Freshly built settings are saved at once, so the next full
                                    ' run loads this file instead of rebuilding.
                                    Write_TableInputInfo(StrFileName, Cls_TableInputInfo(IntLoop).List(IntStyleNo))
                                End If

                                ' Set after either path, so a loaded entry also records the file
                                ' it belongs to.
                                Cls_TableInputInfo(IntLoop).List(IntStyleNo).FileName = StrFileName

                                ' The control index map is rebuilt on every pass, whether the
                                ' settings were loaded or built.
                                Cls_TableInputInfo(IntLoop).CtrlIndexNo(IntStyleNo) = New NSDTableItemIndexInfo

                                IntTextBoxIndex = 0
                                IntCheckBoxIndex = 0

                                ' Sized from GetTableFieldMaxCount, like Items when built fresh;
                                ' fields of kinds other than TextBox and CheckBox keep the default
                                ' 0.
                                Cls_TableInputInfo(IntLoop).CtrlIndexNo(IntStyleNo).Items = New Integer(GetTableFieldMaxCount(CType(IntLoop, NSDSystemTable.TableNo), IntStyleNo, NSD_MAX_INDEX_STYLE.Style_All)) {}

                                ' Numbers text boxes and check boxes separately in field order,
                                ' e.g. kinds TextBox, CheckBox, TextBox, CheckBox give 0, 0, 1, 1,
                                ' so a field index can be turned into a position within the
                                ' controls of its kind.
                                For IntCtrl = 0 To Cls_TableInputInfo(IntLoop).List(IntStyleNo).Items.Length - 1
                                    Select Case Cls_TableInputInfo(IntLoop).List(IntStyleNo).Items(IntCtrl).Int_ControlKind
                                        Case NSD_INPUT_CONTROL_KIND.Kind_TextBox
                                            Cls_TableInputInfo(IntLoop).CtrlIndexNo(IntStyleNo).Items(IntCtrl) = IntTextBoxIndex
                                            IntTextBoxIndex += 1

                                        Case NSD_INPUT_CONTROL_KIND.Kind_CheckBox
                                            Cls_TableInputInfo(IntLoop).CtrlIndexNo(IntStyleNo).Items(IntCtrl) = IntCheckBoxIndex
                                            IntCheckBoxIndex += 1
                                    End Select
                                Next
                            Next
                    End Select
                End If
            Next

            ' Reached only when every matching table and style went through without an exception.
            BlnRet = True
        Catch ex As Exception

        End Try

        Return BlnRet
    End Function

    ''' <summary>
    ''' テーブルのフィールド最大Indexの取得
    ''' </summary>
    Public Function GetTableFieldMaxCount(ByVal IntVal_TableNo As NSDSystemTable.TableNo, _
                                          ByVal IntVal_DataNo As Integer, _
                                          Optional ByVal IntVal_MaxStyle As NSD_MAX_INDEX_STYLE = NSD_MAX_INDEX_STYLE.Style_All) As Integer
        ' Stays 0 for tables not listed below, for Tbl_Denpyou data numbers 0 and above 5, and on
        ' any exception; Init_InputInfo then builds one-entry arrays.
        Dim IntRet As Integer = 0

        Try
            ' Style_All is the highest field index, so the field count is that value plus one. For
            ' each table here except Tbl_Denpyou, IntVal_DataNo is ignored, Style_TextBoxCount
            ' equals the field count and Style_CheckBoxCount is 0, e.g. Tbl_PBInfo gives 18, 19
            ' and 0.
            Select Case IntVal_TableNo
                Case NSDSystemTable.TableNo.Tbl_PBInfo
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 18
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 19
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Tantousya
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 8
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 9
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Syaryou
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 8
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Nisugata
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 6
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_HaikibutuName
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 6
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_ToxicSubstance
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 6
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_DisposalMethod
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 6
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Kind
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 6
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Unit
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 6
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 7
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Bikou
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 14
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 15
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                Case NSDSystemTable.TableNo.Tbl_Gyousyu
                    Select Case IntVal_MaxStyle
                        Case NSD_MAX_INDEX_STYLE.Style_All
                            IntRet = 8
                        Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                            IntRet = 9
                        Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                            IntRet = 0
                    End Select

                ' Tbl_Denpyou is the only table whose sizes depend on IntVal_DataNo; for data
                ' numbers 2 to 4 the text box and check box counts add up to the field count.
                Case NSDSystemTable.TableNo.Tbl_Denpyou
                    Select Case IntVal_DataNo
                        ' Data number 0 matches a case but sets nothing, so it returns 0.
                        Case 0

                        Case 1
                            Select Case IntVal_MaxStyle
                                Case NSD_MAX_INDEX_STYLE.Style_All
                                    IntRet = 47
                                Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                                    IntRet = 48
                                Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                                    IntRet = 0
                            End Select

                        ' Highest index 145 gives 146 fields, split into 82 text boxes and 64
                        ' check boxes (82 + 64 = 146).
                        Case 2
                            Select Case IntVal_MaxStyle
                                Case NSD_MAX_INDEX_STYLE.Style_All
                                    IntRet = 145
                                Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                                    IntRet = 82
                                Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                                    IntRet = 64
                            End Select

                        ' Highest index 118 gives 119 fields: 96 text boxes plus 23 check boxes.
                        Case 3
                            Select Case IntVal_MaxStyle
                                Case NSD_MAX_INDEX_STYLE.Style_All
                                    IntRet = 118
                                Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                                    IntRet = 96
                                Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                                    IntRet = 23
                            End Select

                        ' Highest index 203 gives 204 fields: 147 text boxes plus 57 check boxes.
                        Case 4
                            Select Case IntVal_MaxStyle
                                Case NSD_MAX_INDEX_STYLE.Style_All
                                    IntRet = 203
                                Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                                    IntRet = 147
                                Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                                    IntRet = 57
                            End Select

                        ' Highest index 43 gives 44 fields, all counted as text boxes.
                        Case 5
                            Select Case IntVal_MaxStyle
                                Case NSD_MAX_INDEX_STYLE.Style_All
                                    IntRet = 43
                                Case NSD_MAX_INDEX_STYLE.Style_TextBoxCount
                                    IntRet = 44
                                Case NSD_MAX_INDEX_STYLE.Style_CheckBoxCount
                                    IntRet = 0
                            End Select
                    End Select
            End Select
        Catch ex As Exception

        End Try

        Return IntRet
    End Function

End Class
