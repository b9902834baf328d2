' Registers data file descriptions in the shared NSDDataFile tables, resets a registered file to
' empty, and turns search-key values into a record object. SetFileInfo resolves a description's
' folder and paths and expands each named search definition into per-field key metadata read by
' reflection from the record type. It then stores the description in ClsPrv_FileInfo under its
' file number and indexes its name in ClsPrv_DataFileInfoSearch; DataFile_Initialization later
' reaches the file only through that number. GetSearchKeyFieldInfoList lists every key field of a
' file with empty search data, and SetDataClassSearchKeyData copies supplied key values into a
' clone of the record class.
Imports System.IO
Imports NSD_Lib.NSD_Data
Imports NSDCalendar
Imports NSDData
Imports NSD_Lib
Imports NSDStrcInfo
Imports DenpyouPrint.NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

Partial Public Class NSDDataFile
    Implements IDisposable

    ''' <summary>
    ''' Fills in a file description and registers it. Returns True only when every step succeeds; a
    ''' duplicate name or any exception leaves False and ERR_SET_FILE_INFO.
    ''' </summary>
    Public Function SetFileInfo(ByVal ClsVal_DataFileInfo As NSD_DataFileInfo) As Boolean
        SetFileInfo = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim Data_WorkControl As NSD_DataFileInfoName
            Dim SearchWorkInfo As NSD_SEARCH_DATA_INFO
            Dim IntCount As Integer

            Dim StrWorkFolder As String

            Dim i As Integer
            Dim j As Integer

            StrWorkFolder = Nothing

            ' For STATE_BOTH the client folder is preferred and the server folder is used only
            ' when no client folder is set.
            Select Case ClsVal_DataFileInfo.FileState
                Case NSD_FILE_STATE.STATE_SERVER
                    StrWorkFolder = ServerFolder.FullName
                Case NSD_FILE_STATE.STATE_CLIENT
                    StrWorkFolder = ClientFolder.FullName
                Case NSD_FILE_STATE.STATE_BOTH
                    If ClientFolder IsNot Nothing Then
                        StrWorkFolder = ClientFolder.FullName
                    Else
                        StrWorkFolder = ServerFolder.FullName
                    End If
            End Select

            ' A folder already set on the description overrides the state-based choice; otherwise
            ' the chosen folder is written back so later readers see it.
            If String.IsNullOrEmpty(ClsVal_DataFileInfo.Folder) = False Then
                StrWorkFolder = ClsVal_DataFileInfo.Folder
            Else
                ClsVal_DataFileInfo.Folder = StrWorkFolder
            End If

            ClsVal_DataFileInfo.FullPath = StrWorkFolder & StrPrv_DirectorySeparatorChar & ClsVal_DataFileInfo.FileName

            If ClsVal_DataFileInfo.DeleteManagementFileNo <> NSD_FILE_NO.File_UnKnown Then
                Dim WorkFileInfo As New FileInfo(ClsVal_DataFileInfo.FullPath)

                ' The delete-management path sits beside the data file: same directory and
                ' extension, with "_Del" appended to the name returned by GetFileNameOnly.
                ClsVal_DataFileInfo.DeleteManagementFileFullPath = WorkFileInfo.DirectoryName & StrPrv_DirectorySeparatorChar & GetFileNameOnly(WorkFileInfo.FullName) & "_Del" & WorkFileInfo.Extension
            End If

            ' Starting at the current SearchDataList length makes new search entries append after
            ' any that already exist instead of overwriting them.
            IntCount = 0
            If ClsVal_DataFileInfo.SearchDataList IsNot Nothing Then
                IntCount = ClsVal_DataFileInfo.SearchDataList.Length
            Else
            End If


            If ClsVal_DataFileInfo.SearchInfo IsNot Nothing Then
                For i = 0 To (ClsVal_DataFileInfo.SearchInfo.Length - 1)
                    Dim wInfo As NSD_SEARCH_DATA_NAME_INFO = ClsVal_DataFileInfo.SearchInfo(i)
                    Dim j2 As Integer
                    Dim wWorkFieldNames() As String
                    Dim wSortTypes() As NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE

                    Dim intItemID As Integer

                    Dim wWorkSearchKeyDataStyle() As String


                    intItemID = -1

                    ' A search definition whose name is already in SearchName is skipped entirely,
                    ' so calling this again with the same definitions adds no duplicates.
                    If ClsVal_DataFileInfo.SearchName IsNot Nothing Then
                        For j = 0 To (ClsVal_DataFileInfo.SearchName.Length - 1)
                            If ClsVal_DataFileInfo.SearchName(j) = wInfo.Name Then
                                intItemID = j
                                Exit For
                            End If
                        Next
                    End If

                    ' SearchName, SearchDataList and SearchDataInfo are grown together, so index
                    ' IntCount refers to the same search in all three.
                    If intItemID = -1 Then
                        '検索用の情報の確保を行う
                        ReDim Preserve ClsVal_DataFileInfo.SearchName(IntCount)
                        ReDim Preserve ClsVal_DataFileInfo.SearchDataList(IntCount)
                        ReDim Preserve ClsVal_DataFileInfo.SearchDataInfo(IntCount)

                        ClsVal_DataFileInfo.SearchName(IntCount) = wInfo.Name

                        wInfo.Name = wInfo.Name

                        wInfo.DataInfo = New NSD_SEARCH_DATA_INFO

                        j2 = 0

                        ' SearchKeyNames is a comma list of fields, and each field may be a "+"
                        ' joined name whose first part is the record field.
                        wWorkFieldNames = wInfo.SearchKeyNames.Split(",")

                        wWorkSearchKeyDataStyle = Nothing
                        If wInfo.SearchKeyDataStyle IsNot Nothing Then
                            wWorkSearchKeyDataStyle = wInfo.SearchKeyDataStyle.Split(",")
                        Else
                            ' With no style list, one empty slot per field is made; a shorter
                            ' style list is padded to the field count, and empty slots become
                            ' style 0 below.
                            ReDim wWorkSearchKeyDataStyle(wWorkFieldNames.Length - 1)
                        End If
                        If wWorkSearchKeyDataStyle.Length < wWorkFieldNames.Length Then
                            ReDim Preserve wWorkSearchKeyDataStyle(wWorkFieldNames.Length - 1)
                        End If

                        Dim NSDStrcInfo As New NSDStrcInfo
                        For j = 0 To wWorkFieldNames.Length - 1
                            ' Empty names are skipped, so j2 counts only real fields while j keeps
                            ' the original position. For "A,,B", A goes to slot 0 and B to slot 1,
                            ' but B still takes its style from position 2.
                            If String.IsNullOrEmpty(wWorkFieldNames(j)) = False Then
                                ReDim Preserve wInfo.FieldNames(j2)
                                wInfo.FieldNames(j2) = wWorkFieldNames(j)
                                ReDim Preserve wInfo.DataInfo.Item(j2)
                                wInfo.DataInfo.Item(j2) = wWorkFieldNames(j)

                                ReDim Preserve wInfo.DataInfo.SearchDataStyle(j2)

                                If wWorkSearchKeyDataStyle IsNot Nothing Then
                                    If String.IsNullOrEmpty(wWorkSearchKeyDataStyle(j)) = True Then
                                        wWorkSearchKeyDataStyle(j) = "0"
                                    End If
                                    wInfo.DataInfo.SearchDataStyle(j2) = CInt(wWorkSearchKeyDataStyle(j))
                                End If

                                Dim wStr() As String = wWorkFieldNames(j).Split("+")

                                ReDim Preserve wInfo.FieldSize(j2)
                                ' Fields are looked up on the first entry of FileType using the
                                ' part before the first "+".
                                Dim FieldInfo As System.Reflection.FieldInfo = ClsVal_DataFileInfo.FileType(0).GetField(wStr(0))


                                Dim wdata As NSDData.NSD_DATA_STYLE
                                ' Two size queries on the same field give the field size and the
                                ' data size; the wdata value left after them is stored as the
                                ' field's data style.
                                wInfo.FieldSize(j2) = NSDStrcInfo.GetOneFieldSize(FieldInfo, NSDStrcInfo.NSD_Field_Size_Style.FieldSize, wdata, Nothing)

                                ReDim Preserve wInfo.FieldDataSize(j2)
                                wInfo.FieldDataSize(j2) = NSDStrcInfo.GetOneFieldSize(FieldInfo, NSDStrcInfo.NSD_Field_Size_Style.DataSize, wdata, Nothing)

                                ReDim Preserve wInfo.DataStyle(j2)
                                wInfo.DataStyle(j2) = wdata

                                ' The same style value is kept both on the search name info and on
                                ' its DataInfo.
                                ReDim Preserve wInfo.SearchDataStyle(j2)
                                If wWorkSearchKeyDataStyle IsNot Nothing Then
                                    If String.IsNullOrEmpty(wWorkSearchKeyDataStyle(j)) = True Then
                                        wWorkSearchKeyDataStyle(j) = "0"
                                    End If
                                    wInfo.SearchDataStyle(j2) = CInt(wWorkSearchKeyDataStyle(j))
                                End If


                                ' Without explicit sort types, an all-ASC array sized to the
                                ' fields seen so far is rebuilt each pass, so after the last pass
                                ' it has one entry per non-empty field.
                                wSortTypes = Nothing
                                If wInfo.SortType Is Nothing Then
                                    ReDim wSortTypes(j2)
                                    For j1 = 0 To wSortTypes.Length - 1
                                        wSortTypes(j1) = NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC
                                    Next
                                Else
                                    wSortTypes = wInfo.SortType
                                End If

                                ' SetSortType runs once per field; the call made on the last field
                                ' is the one that remains.
                                wInfo.DataInfo.SetSortType(wSortTypes)
                                wInfo.DataInfo.IDSortType = wInfo.IDSortType
                                wInfo.DataInfo.ComparisonType = wInfo.ComparisonType

                                ReDim Preserve wInfo.DataInfo.ItemType(j2)
                                wInfo.DataInfo.ItemType(j2) = ClsVal_DataFileInfo.FileType(0).GetField(wStr(0)).FieldType
                                ReDim Preserve wInfo.DataInfo.SearchType(j2)
                                ' The item type and search type come from the same reflected field
                                ' as the sizes above.
                                wInfo.DataInfo.SearchType(j2) = GetSearch_FieldType(ClsVal_DataFileInfo.FileType(0).GetField(wStr(0)))

                                j2 = j2 + 1
                            End If
                        Next


                        wInfo.DataInfo.ComparisonType = wInfo.ComparisonType

                        ' The search list is constructed with this search's DataInfo, and the same
                        ' DataInfo is kept alongside it at the same index.
                        ClsVal_DataFileInfo.SearchDataList(IntCount) = New SortedList(wInfo.DataInfo)
                        ClsVal_DataFileInfo.SearchDataInfo(IntCount) = wInfo.DataInfo

                        ' SearchHelpDispInfo is read by the definition's position in SearchInfo,
                        ' not by its position in the new search lists.
                        If ClsVal_DataFileInfo.SearchHelpDispInfo IsNot Nothing Then
                            wInfo.SearchHelpDispInfo = ClsVal_DataFileInfo.SearchHelpDispInfo(i)
                        End If

                        ' Index records where this search landed in the search lists, which can
                        ' differ from its position in SearchInfo when earlier names were skipped.
                        wInfo.Index = IntCount
                        IntCount = IntCount + 1

                        wInfo = Nothing
                    End If
                Next
            End If

            If True Then


                ' A name that is already registered returns False with ERR_SET_FILE_INFO before
                ' anything is stored.
                SearchWorkInfo = New NSD_SEARCH_DATA_INFO
                ' The name index is keyed by a one-item search key holding the file name, and its
                ' value is the file number.
                ReDim SearchWorkInfo.Item(0)
                SearchWorkInfo.Item(0) = ClsVal_DataFileInfo.Name
                If ClsPrv_DataFileInfoSearch IsNot Nothing AndAlso ClsPrv_DataFileInfoSearch.ContainsKey(SearchWorkInfo) Then
                    SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SET_FILE_INFO)
                    Exit Function
                End If

                ' Storing by FileNo replaces any description already held under that number.
                ClsPrv_FileInfo(ClsVal_DataFileInfo.FileNo) = ClsVal_DataFileInfo

                ' The delete-management file gets its own slot holding only its full path, so it
                ' can be addressed by its own file number.
                If ClsVal_DataFileInfo.DeleteManagementFileNo <> NSD_FILE_NO.File_UnKnown Then
                    Dim WorkVal_DataFileInfo As New NSD_DataFileInfo

                    WorkVal_DataFileInfo.FullPath = ClsVal_DataFileInfo.DeleteManagementFileFullPath

                    ClsPrv_FileInfo(ClsVal_DataFileInfo.DeleteManagementFileNo) = WorkVal_DataFileInfo
                End If

                Data_WorkControl = New NSD_DataFileInfoName
                With Data_WorkControl
                    ' TableNo is the zero-based position the new entry takes in
                    ' ClsPrv_FileInfoList.
                    .TableNo = ClsPrv_FileInfoList.Count
                    .FileNo = ClsVal_DataFileInfo.FileNo
                    .Name = ClsVal_DataFileInfo.Name
                End With
                ClsPrv_FileInfoList.Add(Data_WorkControl)

                ' The name index is created on first registration, with a single ascending key
                ' item to match the one-item keys added to it.
                If ClsPrv_DataFileInfoSearch Is Nothing Then
                    Dim SearchInfo As New NSD_SEARCH_DATA_INFO
                    ReDim SearchInfo.Item(0)

                    SearchInfo.SetSortType(New NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE() {NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC})
                    ClsPrv_DataFileInfoSearch = New SortedList(SearchInfo)
                End If

                ' The key built for the check above is the one stored; a name that is already
                ' registered was turned away there, before the entries were stored.
                ClsPrv_DataFileInfoSearch.Add(SearchWorkInfo, ClsVal_DataFileInfo.FileNo)

                SetFileInfo = True
            End If

        Catch ex As Exception
            ' Any exception, including a missing client or server folder for the chosen state,
            ' ends here with False.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SET_FILE_INFO)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Empties a registered file. It removes its search files, data file and delete-management
    ''' file, then zeroes the stored counters, all under the management file lock. Returns True only
    ''' when every step completes.
    ''' </summary>
    Public Function DataFile_Initialization(ByVal IntVal_FileNo As NSD_FILE_NO, ByVal BlnVal_NoCountReset As Boolean, ByVal IntVal64_SetNo As Long) As Boolean
        Dim BlnLockFlag As Boolean

        DataFile_Initialization = False
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
        BlnLockFlag = False

        Try
            Try
                ' Exit Function inside this Try still runs the Finally, so the management file is
                ' closed on every path.
                If OpenFile_Management() = False Then Exit Function

                ' BlnLockFlag is set only after the lock succeeds, so the Finally unlocks only a
                ' lock this call took.
                If Lock_Management(ClsPrv_FileInfo(IntVal_FileNo).FileNo) = False Then
                    Exit Function
                End If
                BlnLockFlag = True

                ' Search files are removed only for files whose search is not held in memory, one
                ' call per search definition, and the first failure ends the whole reset.
                If ClsPrv_FileInfo(IntVal_FileNo).IsMemorySearch = False Then
                    Dim i As Integer
                    Dim j As Integer
                    Dim IntStart As Integer
                    Dim BlnAllDelete As Boolean
                    IntStart = 0
                    j = 0
                    With ClsPrv_FileInfo(IntVal_FileNo)
                        j = .SearchInfo.Length - 1
                        BlnAllDelete = True
                        For i = IntStart To j
                            If DeleteSearchFileAll(ClsPrv_FileInfo(IntVal_FileNo), .SearchInfo(i), BlnAllDelete) = False Then
                                Exit Function
                            End If
                        Next
                    End With
                End If

                ' The data file is removed before the delete-management file; a failure on either
                ' stops before the counters are touched.
                If DeleteFile(ClsPrv_FileInfo(IntVal_FileNo).FullPath) = False Then
                    Exit Function
                End If

                If DeleteFile(ClsPrv_FileInfo(IntVal_FileNo).DeleteManagementFileFullPath) = False Then
                    Exit Function
                End If

                Dim ManagementInfo_Server As New NSD_DATA_ManagementInfo
                Dim ManagementInfo_Client As New NSD_DATA_ManagementInfo

                ' The current server record is read into both structures first, so any fields not
                ' reset below keep their stored values when written back.
                Call ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_READ, ClsPrv_FileInfo(IntVal_FileNo).FileNo, NSD_FILE_STATE.STATE_SERVER, ManagementInfo_Server, ManagementInfo_Client)

                With ManagementInfo_Server
                    .Int64_NativeDataCount = 0
                    .Int64_DataCount = 0
                    .Int64_ActiveDataCount = 0
                    .Int64_DeActiveNativeDataCount = 0
                    .Int64_IDCount = 0
                    .Int64_DataUseCount = 0
                    .Int64_DataStopCount = 0
                    .Int64_DataDeleteCount = 0

                    ' When requested, the number counter is set one below IntVal64_SetNo; for
                    ' example, a SetNo of 1 stores 0.
                    If BlnVal_NoCountReset = True Then
                        .Int64_NoCount = IntVal64_SetNo - 1
                    End If
                End With
                With ManagementInfo_Client
                    .Int64_NativeDataCount = 0
                    .Int64_DataCount = 0
                    .Int64_ActiveDataCount = 0
                    .Int64_DeActiveNativeDataCount = 0
                    .Int64_IDCount = 0
                    .Int64_DataUseCount = 0
                    .Int64_DataStopCount = 0
                    .Int64_DataDeleteCount = 0

                    If BlnVal_NoCountReset = True Then
                        .Int64_NoCount = IntVal64_SetNo - 1
                    End If
                End With

                ' Both structures are written back to the management file for this file number.
                Call ReadWrite_Management(NSD_FILE_READ_WRITE.FILE_WRITE, ClsPrv_FileInfo(IntVal_FileNo).FileNo, NSD_FILE_STATE.STATE_SERVER, ManagementInfo_Server, ManagementInfo_Client)

                DataFile_Initialization = True
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_REFRESH_SEARCH_KEY1)
            Finally
                ' The unlock runs before the close, while the management file is still open.
                If BlnLockFlag = True Then
                    Call UnLock_Management(ClsPrv_FileInfo(IntVal_FileNo).FileNo)
                End If
                Call CloseFile_Management()
            End Try
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Lists every key field of every search definition of a file, in definition order, with
    ''' SearchData left empty. Two definitions with 2 and 1 fields give 3 entries; a file with no
    ''' key fields returns Nothing.
    ''' </summary>
    Public Function GetSearchKeyFieldInfoList(ByVal IntVal_FileNo As NSD_FILE_NO) As NSD_SEARCH_KEY_FIELD_INFO()
        GetSearchKeyFieldInfoList = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer

            k = 0

            With ClsPrv_FileInfo(IntVal_FileNo)
                For i = 0 To .SearchInfo.Length - 1
                    For j = 0 To .SearchInfo(i).FieldNames.Length - 1

                        ' The result grows by one slot per field, and k runs across all
                        ' definitions rather than restarting for each.
                        ReDim Preserve GetSearchKeyFieldInfoList(k)
                        GetSearchKeyFieldInfoList.SetValue(New NSD_SEARCH_KEY_FIELD_INFO, k)

                        With CType(GetSearchKeyFieldInfoList.GetValue(k), NSD_SEARCH_KEY_FIELD_INFO)
                            ' Each field name is cloned rather than shared with the stored
                            ' definition.
                            .FieldName = ClsPrv_FileInfo(IntVal_FileNo).SearchInfo(i).FieldNames(j).Clone
                            .SearchData = Nothing


                        End With

                        k = k + 1
                    Next
                Next


            End With
        Catch ex As Exception
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_FIELD_INFO)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Builds a record object for a search: clones the file's record class and sets each listed key
    ''' field from the supplied search data. Returns Nothing when the clone cannot be made.
    ''' </summary>
    Public Function SetDataClassSearchKeyData(ByVal ClsVal_FileInfo As NSD_DataFileInfo, ByVal ClsVal_SearchKeyFieldInfoList As NSD_SEARCH_KEY_FIELDS_INFO) As Object
        SetDataClassSearchKeyData = Nothing
        SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

        Try
            Dim i As Integer
            Dim j As Integer
            Dim n As Integer
            n = 0

            ' With an array FileClass, the first element is cloned. If cloning fails, Nothing is
            ' returned and the error number reads ERR_SET_SEARCH_KEY_DATA.
            Try
                If IsArray(ClsVal_FileInfo.FileClass) Then
                    ' n stays 0, so only the first element of an array FileClass is ever used,
                    ' both here and for the field lookups below.
                    SetDataClassSearchKeyData = ClsVal_FileInfo.FileClass(n).Clone
                Else
                    SetDataClassSearchKeyData = ClsVal_FileInfo.FileClass.Clone
                End If
            Catch ex As Exception
                SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SET_SEARCH_KEY_DATA)
            End Try

            If SetDataClassSearchKeyData IsNot Nothing Then
                Dim Array_Type As Boolean
                Array_Type = IsArray(ClsVal_FileInfo.FileClass)

                ' Each item's FieldName may hold several comma-separated fields; SearchData(j) is
                ' the value for the field at the same position in that list.
                For i = 0 To ClsVal_SearchKeyFieldInfoList.Item.Length - 1
                    Dim WorkFieldList() As String = ClsVal_SearchKeyFieldInfoList.Item(i).FieldName.Split(",")
                    Dim WorkField() As String
                    Dim FieldInfo As System.Reflection.FieldInfo
                    For j = 0 To WorkFieldList.Length - 1
                        ' As in SetFileInfo, only the part before the first "+" names the record
                        ' field.
                        WorkField = WorkFieldList(j).Split("+")

                        FieldInfo = Nothing
                        If Array_Type = True Then
                            FieldInfo = ClsVal_FileInfo.FileClass(n).GetType.GetField(WorkField(0))
                        Else
                            FieldInfo = ClsVal_FileInfo.FileClass.GetType.GetField(WorkField(0))
                        End If

                        ' A name that matches no field on the class is skipped quietly, leaving
                        ' that field as it was in the clone.
                        If FieldInfo IsNot Nothing Then
                            Dim obj As Object
                            ' The supplied value is passed through GetValue_SettingFieldValue with
                            ' the field's info before it is written into the clone.
                            obj = GetValue_SettingFieldValue(FieldInfo, ClsVal_SearchKeyFieldInfoList.Item(i).SearchData(j))
                            FieldInfo.SetValue(SetDataClassSearchKeyData, obj)
                        End If

                    Next
                Next
            End If
        Catch ex As Exception
            ' An exception while setting fields records the error but still returns the clone as
            ' far as it was filled.
            SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SET_SEARCH_KEY_DATA)
        Finally
        End Try
    End Function

End Class
