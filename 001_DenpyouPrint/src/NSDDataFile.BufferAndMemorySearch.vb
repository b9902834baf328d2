' Reads and writes fixed-size record blocks in per-file streams, joins split record fragments into
' one buffer to build an object, and runs a binary search over sorted in-memory key lists. A
' search usually starts with GetMemorySearchDataInfo, which sizes an empty key holder that the
' caller fills in. The holder then goes to GetMemorySearch, which copies sort and comparison
' settings into a search argument. SearchData finds the first matching index, using
' SearchData_StringCompare or SearchData_Compare for each key field, and GetSearchData_RecodeList
' turns that index into record numbers. Each method first resets the error number, and failures
' come back as False, -1 or an unfilled result rather than as exceptions.
Option Explicit On


Partial Public Class NSDDataFile
	Implements IDisposable

#Region "クラス・構造体メンバー"

#End Region


#Region "クラス・構造体・列挙体"

	'-----------------------------------------------------------------------------------------*
	' 概要：バッファの読み書き
	'-----------------------------------------------------------------------------------------*
	Public Function ReadWrite_Buffer(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE,
									 ByVal IntVal_FileNo As NSD_FILE_NO,
									 ByVal Int64Val_RecodeNo As Long,
									 ByRef ByteRef_Data() As Byte,
									 ByVal Int64Val_BufferSize As Long,
									 Optional ByVal BlnVal_ServerFile As Boolean = True) As Boolean

		' Returns True only when the seek and the read or write finish without an exception; the
		' Finally block then applies the open/close policy whether the call succeeded or not.
		Dim BlnLoc_Return As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Dim IntLoc_FileNo As NSD_FILE_NO = IntVal_FileNo

		Try

			' File numbers of zero or below and the two management files are refused here, so the
			' call returns False.
			If IntVal_FileNo <= 0 Then
				Exit Try
			End If

			Select Case IntVal_FileNo
				Case NSD_FILE_NO.File_Management, NSD_FILE_NO.File_ClientManagement
					Exit Try
			End Select

			' Streams are opened on demand and cached per file number; if opening fails, Finally
			' sees a Nothing stream and closes nothing.
			If ClsPrv_FileStream(IntLoc_FileNo) Is Nothing Then
				If OpenFile_DataFile(IntLoc_FileNo) = False Then
					Exit Try
				End If
			End If

			' Record numbers are 1-based: with a block size of 256, record 1 seeks to 0 and record
			' 3 to 512. Record 0 or a negative number gives a negative offset, Seek throws, and
			' the call returns False.
			Dim Int64Loc_SeekPosition As Long = (Int64Val_RecodeNo - 1) * ClsPrv_FileInfo(IntVal_FileNo).OneDataBlockSize

			ClsPrv_FileStream(IntLoc_FileNo).Seek(Int64Loc_SeekPosition, System.IO.SeekOrigin.Begin)

			Select Case IntVal_ReadWrite
				Case NSD_FILE_READ_WRITE.FILE_READ
					' The caller's array is replaced by a new one of exactly Int64Val_BufferSize
					' bytes, and CInt throws above the Int32 range. The count returned by Read is
					' not used, so bytes past the end of file stay zero and the call still returns
					' True.
					ByteRef_Data = New Byte(CInt(Int64Val_BufferSize - 1)) {}
					ClsPrv_FileStream(IntLoc_FileNo).Read(ByteRef_Data, 0, ByteRef_Data.Length)
				Case NSD_FILE_READ_WRITE.FILE_WRITE
					' The whole array is written and Int64Val_BufferSize is not used, so an array
					' longer than one block runs on into the following record.
					ClsPrv_FileStream(IntLoc_FileNo).Write(ByteRef_Data, 0, ByteRef_Data.Length)
			End Select

			BlnLoc_Return = True

		Catch ex As Exception
			Exit Try
		Finally
			' OPEN_CLOSE closes after every call, and NOT_CLIENT_CLOSE closes only when
			' BlnVal_ServerFile is True, which is the default. Any other mode leaves the stream
			' cached for the next call.
			Dim BlnLoc_Close As Boolean = False

			Select Case IntPrv_EachTimeFileOpenClose
				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
					BlnLoc_Close = True
				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
					BlnLoc_Close = BlnVal_ServerFile
			End Select

			If BlnLoc_Close = True AndAlso ClsPrv_FileStream(IntLoc_FileNo) IsNot Nothing Then
				ClsPrv_FileStream(IntLoc_FileNo).Close()
				ClsPrv_FileStream(IntLoc_FileNo).Dispose()
				ClsPrv_FileStream(IntLoc_FileNo) = Nothing
			End If
		End Try

		Return BlnLoc_Return

	End Function

	'-----------------------------------------------------------------------------------------*
	' 概要：データの連結
	'-----------------------------------------------------------------------------------------*
	Public Function ConnectionData(ByVal ClsVa_FileInfo As NSD_DataFileInfo,
								   ByVal ClsVal_ClsData() As NSD_DATA_DataInfo,
								   ByRef ObjRef_Class As Object,
								   Optional ByRef IntRef_DataTypeNo As Integer = 0) As Boolean

		' Copies the fragments in array order into one buffer, then lets GetRead_ClassData decode
		' that buffer into ObjRef_Class.
		Dim BlnLoc_Return As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Try

			' The buffer size comes from the first fragment's Int32_AllDataSize. For sizes 100 and
			' 40 with a total of 140, the copies land at offsets 0 and 100. An empty array, or
			' fragments adding up to more than the total, throw and are reported as
			' ERR_CONNECTION_DATA.
			Dim ByteLoc_Data() As Byte = New Byte(ClsVal_ClsData(0).Cls_DataRecodeInfo.Int32_AllDataSize - 1) {}
			Dim IntLoc_Offset As Integer = 0

			For IntLoc_Count As Integer = 0 To ClsVal_ClsData.Length - 1
				With ClsVal_ClsData(IntLoc_Count)
					Array.Copy(.Byte_Data, 0, ByteLoc_Data, IntLoc_Offset, .Cls_DataRecodeInfo.Int32_MyDataSize)
					IntLoc_Offset += .Cls_DataRecodeInfo.Int32_MyDataSize
				End With
			Next

			If GetRead_ClassData(ByteLoc_Data, ClsVa_FileInfo, ObjRef_Class, IntRef_DataTypeNo) = False Then
				Exit Try
			End If

			BlnLoc_Return = True

		Catch ex As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONNECTION_DATA)
			Exit Try
		Finally

		End Try

		Return BlnLoc_Return

	End Function

#Region "サーチデータ"

	'メモリサーチ
	'-----------------------------------------------------------------------------------------*
	Public Function GetMemorySearchDataInfo(ByVal StrVal_SearchKeyName As String,
												ByVal ClsVal_FileInfo As NSD_DataFileInfo) As NSD_SEARCH_DATA_INFO

		' Returns a key holder whose Item array has one Nothing slot per field of the named
		' search; on an unknown name, Item is not allocated here.
		Dim ClsLoc_SearchDataInfo As New NSD_SEARCH_DATA_INFO()

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Try

			If ClsVal_FileInfo.SearchName Is Nothing Then
				Exit Try
			End If

			' The name must appear in SearchName before SearchInfo is consulted; the index found
			' there serves only as a presence check.
			Dim IntLoc_SerachArrayNum As Integer = -1

			For IntLoc_Count As Integer = 0 To ClsVal_FileInfo.SearchName.Length - 1
				If StrVal_SearchKeyName = ClsVal_FileInfo.SearchName(IntLoc_Count) Then
					IntLoc_SerachArrayNum = IntLoc_Count
					Exit For
				End If
			Next

			If IntLoc_SerachArrayNum = -1 Then
				Exit Try
			End If

			If ClsVal_FileInfo Is Nothing Then
				Exit Try
			End If

			With ClsVal_FileInfo
				If .SearchInfo Is Nothing Then
					Exit Try
				End If

				For IntLoc_Count As Integer = 0 To .SearchInfo.Length - 1
					If .SearchInfo(IntLoc_Count).Name = StrVal_SearchKeyName Then
						' With three field names, Item gets slots 0 to 2; any slot left as Nothing
						' is skipped by SearchData.
						ClsLoc_SearchDataInfo.Item = New Object(.SearchInfo(IntLoc_Count).FieldNames.Length - 1) {}
						Exit For
					End If
				Next
			End With

		Catch ex As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_MEMORY_SEARCH_DATA_INFO)
			Exit Try
		Finally

		End Try

		Return ClsLoc_SearchDataInfo

	End Function

	'-----------------------------------------------------------------------------------------*
	' 概要：メモリサーチ
	'-----------------------------------------------------------------------------------------*
	Public Function GetMemorySearch(ByVal StrVal_SearchKeyName As String,
									ByVal ClsVal_SearchKey As NSD_SEARCH_DATA_INFO,
									ByVal ClsVal_FileInfo As NSD_DataFileInfo,
									ByVal Int32Val_GetStyle As NSD_SEARCH_GET_STYLE,
									ByRef Int64Ref_RecodeNo() As Long,
									ByRef ClsRef_SearchArgument As NSD_SEARCH_DATA_ARGUMENT, Optional ByVal BlnVal_LastItemChcek As Boolean = True) As Boolean

		' Returns True whenever no exception occurs, even when no search ran, so callers must
		' judge the result from Int64Ref_RecodeNo.
		Dim BlnLoc_Return As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Try

			Dim ClsLoc_SearchArgument As New NSD_SEARCH_DATA_ARGUMENT
			Dim BlnLoc_NoData As Boolean

			If CheckSearchArgument(StrVal_SearchKeyName, ClsVal_FileInfo, ClsLoc_SearchArgument, BlnLoc_NoData) = False Then
				Exit Try
			End If

			' When CheckSearchArgument reports no data, the call succeeds at once, and neither the
			' record list nor ClsRef_SearchArgument is touched.
			If BlnLoc_NoData = True Then
				BlnLoc_Return = True
				Exit Try
			End If

			Dim IntLoc_Count As Integer

			With ClsVal_FileInfo

				' -1 marks a name that is absent from SearchInfo; in that case no search runs, but
				' the argument is still handed back.
				ClsLoc_SearchArgument.Int32_ItemLoopMax = -1

				For IntLoc_Count = 0 To .SearchInfo.Length - 1
					If .SearchInfo(IntLoc_Count).Name = StrVal_SearchKeyName Then
						ClsLoc_SearchArgument.Int32_ItemLoopMax = .SearchInfo(IntLoc_Count).FieldNames.Length
						ClsLoc_SearchArgument.Int32_StringComparison = .SearchInfo(IntLoc_Count).ComparisonType
						ClsLoc_SearchArgument.Int32_SortType = .SearchInfo(IntLoc_Count).SortType
						' A sort type not set in the configuration is taken from the search's
						' DataInfo instead.
						If ClsLoc_SearchArgument.Int32_SortType Is Nothing Then
							.SearchInfo(IntLoc_Count).DataInfo.GetSortType(ClsLoc_SearchArgument.Int32_SortType)
						End If
						ClsLoc_SearchArgument.Int32_IDSortType = .SearchInfo(IntLoc_Count).IDSortType
						ClsLoc_SearchArgument.Int32_GetStyle = Int32Val_GetStyle
						Exit For
					End If
				Next

				If ClsLoc_SearchArgument.Int32_ItemLoopMax <> -1 Then

					Dim Int64Loc_SearchFirstNo As Long = 0

					' For the five styles listed before Case Else the start index stays 0, so
					' record collection begins at the first key.
					Select Case Int32Val_GetStyle
						Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL
							'GetNotEqual は個別で書く
						Case NSD_SEARCH_GET_STYLE.GET_CONTAIN
							'GetContainは個別で書く
						Case NSD_SEARCH_GET_STYLE.GET_NOTCONTAIN
							'GetNotContainは個別で書く
						Case NSD_SEARCH_GET_STYLE.GET_FIRST_EQUAL
							'GetFirstEqualは個別で書く
						Case NSD_SEARCH_GET_STYLE.GET_LAST_EQUAL
							'GetLastEqualは個別で書く
						Case Else
							' Only the remaining styles, such as GET_EQUAL, GET_LT and
							' GET_GT_EQUAL, are located by binary search.
							Int64Loc_SearchFirstNo = SearchData(ClsVal_FileInfo, ClsLoc_SearchArgument, ClsVal_SearchKey)
					End Select

					' -1 means no match, and the caller's Int64Ref_RecodeNo is then left as passed
					' in.
					If Int64Loc_SearchFirstNo <> -1 Then
						GetSearchData_RecodeList(Int64Loc_SearchFirstNo, ClsVal_FileInfo, ClsLoc_SearchArgument, ClsVal_SearchKey, Int64Ref_RecodeNo)
					End If

				End If

				ClsRef_SearchArgument = ClsLoc_SearchArgument

			End With

			BlnLoc_Return = True

		Catch ex As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_GET_MEMORY_SEARCH)
			Exit Try
		Finally

		End Try

		Return BlnLoc_Return

	End Function


	'-----------------------------------------------------------------------------------------*
	' 概要：データのサーチ
	'-----------------------------------------------------------------------------------------*
	Private Function SearchData(ByVal ClsVal_FileInfo As NSD_DataFileInfo,
									ByRef ClsRef_SearchArgument As NSD_SEARCH_DATA_ARGUMENT,
									ByVal ClsVal_SearchKey As NSD_SEARCH_DATA_INFO) As Integer

		' Narrows one sorted key list field by field and returns the first matching index, or -1.
		Dim Int32Loc_Return As Integer = -1
		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Dim ObjCurOld As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

		Try
			' Invariant culture keeps late-bound comparisons and conversions from depending on the
			' user's culture; Finally restores the old culture.
			System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

			Dim Int32Loc_SearchKeyNoMin As Integer = 0
			' Max is exclusive (the list count), so a midpoint never reaches Count.
			Dim Int32Loc_SearchKeyNoMax As Integer = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).Count
			' The full count is kept because Max shrinks during the search but the DESC boundary
			' scan must be able to reach the real last index.
			Dim Int32Loc_SearhcRemoveMax As Integer = Int32Loc_SearchKeyNoMax

			Dim Int32Loc_SearchNo As Integer = -1
			Dim Int32Loc_SearchKeyItemMax As Integer = ClsRef_SearchArgument.Int32_ItemLoopMax - 1
			Dim BoolLoc_SearchItemFlg As Boolean = False
			Dim BoolLoc_Search As Boolean = False

			Dim Int32Loc_SearchKeyItemNo As Integer

			Dim BlnLoc_SerachFlg As Boolean
			Dim BlnLoc_NextSearchFlg As Boolean


			' With Bln_LastItemChcek False the last key field is skipped unless it is the only
			' one: three fields search items 0 and 1.
			If ClsRef_SearchArgument.Bln_LastItemChcek = False Then
				If Int32Loc_SearchKeyItemMax <> 0 Then
					Int32Loc_SearchKeyItemMax -= 1
				End If
			End If


			Dim StrLoc_Seek As String

			Dim ObjLoc_SearchData As Object

			Dim IntLoc_SearchKeyNo As Integer
			Dim IntLoc_Remove As Integer

			For Int32Loc_SearchKeyItemNo = 0 To Int32Loc_SearchKeyItemMax

				'クライアントと日付がある為
				If ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo) Is Nothing = True Then
					Continue For
				End If

				StrLoc_Seek = ClsVal_FileInfo.SearchDataInfo(ClsRef_SearchArgument.Int32_SearchDataListIndex).
					SearchType(Int32Loc_SearchKeyItemNo).Name.ToUpper()

				'サーチ方法をチェックする
				If StrLoc_Seek = "STRING" Then
					If String.IsNullOrEmpty(CStr(ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo))) = True Then : Continue For : End If
				End If

				BoolLoc_Search = True
				BlnLoc_SerachFlg = False
				BlnLoc_NextSearchFlg = False

				Do
					' Midpoint of [Min, Max): Min 0 and Max 10 give 5, while Min 4 and Max 5 give
					' 4, which equals Min and so ends the loop if it does not match.
					IntLoc_SearchKeyNo = Int32Loc_SearchKeyNoMin + (Int32Loc_SearchKeyNoMax - Int32Loc_SearchKeyNoMin) \ 2

					ObjLoc_SearchData = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).GetKey(IntLoc_SearchKeyNo).Item(Int32Loc_SearchKeyItemNo)

					Select Case StrLoc_Seek

						' A match here means the relation chosen by Int32_GetStyle holds, which is
						' not always equality.
						Case "STRING"

							BoolLoc_SearchItemFlg = SearchData_StringCompare(CStr(ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo)), CStr(ObjLoc_SearchData), ClsRef_SearchArgument)

							If BoolLoc_SearchItemFlg = True Then
								'見つかったとき

								BlnLoc_SerachFlg = True
								BlnLoc_NextSearchFlg = True

								Int32Loc_SearchNo = IntLoc_SearchKeyNo

								Dim IntLoc_LoopMin As Integer = 0
								Dim IntLoc_LoopMax As Integer = 0
								Dim IntLoc_LoopCount As Integer = 0

								' After a hit in ascending order, the scan walks toward index 0
								' while keys still match. Int32Loc_SearchNo then ends at the first
								' match. For example, with A,B,B,B,C and a search for B, a hit at
								' 2 scans 1 and 0 and stops at 1. In descending order the scan walks
								' toward the last index instead, because GetSearchData_RecodeList
								' then collects from there back toward index 0.
								Select Case ClsRef_SearchArgument.Int32_SortType(Int32Loc_SearchKeyItemNo)
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC
										IntLoc_LoopMin = IntLoc_SearchKeyNo - 1
										IntLoc_LoopMax = 0
										IntLoc_LoopCount = -1
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC
										IntLoc_LoopMin = IntLoc_SearchKeyNo + 1
										IntLoc_LoopMax = Int32Loc_SearhcRemoveMax - 1
										IntLoc_LoopCount = 1
								End Select

								' A hit at index 0 in ascending order makes the loop run from -1
								' to 0 step -1, so it does not run; a hit at the last index in
								' descending order is likewise a no-op.
								For IntLoc_Remove = IntLoc_LoopMin To IntLoc_LoopMax Step IntLoc_LoopCount
									ObjLoc_SearchData = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).GetKey(IntLoc_Remove).Item(Int32Loc_SearchKeyItemNo)

									BoolLoc_SearchItemFlg = SearchData_StringCompare(CStr(ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo)), CStr(ObjLoc_SearchData), ClsRef_SearchArgument)

									If BoolLoc_SearchItemFlg = False Then : Exit For : End If

									Int32Loc_SearchNo = IntLoc_Remove

								Next

							ElseIf IntLoc_SearchKeyNo = Int32Loc_SearchKeyNoMin Then

								' The range has collapsed onto Min with no match, so
								' BlnLoc_NextSearchFlg stays False and the result becomes -1.
								BlnLoc_SerachFlg = True

							Else

								' Ascending keys A,C,E,G searched for D: mid 2 (E) gives D<E and
								' Max 2; mid 1 (C) gives D>C and Min 1; mid 1 equals Min, so the
								' search ends with -1.
								Dim IntLoc_CompareRtn As Integer = String.Compare(CStr(ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo)), CStr(ObjLoc_SearchData), ClsRef_SearchArgument.Int32_StringComparison)

								Select Case ClsRef_SearchArgument.Int32_SortType(Int32Loc_SearchKeyItemNo)
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC
										'検索データのほうが大きい
										BoolLoc_SearchItemFlg = (IntLoc_CompareRtn < 0)
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC
										'検索データのほうが小さい
										BoolLoc_SearchItemFlg = (IntLoc_CompareRtn > 0)
								End Select

								If BoolLoc_SearchItemFlg = True Then
									'最大を下げる
									Int32Loc_SearchKeyNoMax = IntLoc_SearchKeyNo
								Else
									'最小を上げる
									Int32Loc_SearchKeyNoMin = IntLoc_SearchKeyNo
								End If

							End If

						Case Else
							' The same steps as the string branch, but values are compared through
							' late-bound Object operators, so numbers and dates compare by value
							' instead of as text.
							BoolLoc_SearchItemFlg = SearchData_Compare(ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo), ObjLoc_SearchData, ClsRef_SearchArgument)


							If BoolLoc_SearchItemFlg = True Then
								'見つかったとき

								BlnLoc_SerachFlg = True
								BlnLoc_NextSearchFlg = True

								Int32Loc_SearchNo = IntLoc_SearchKeyNo

								Dim IntLoc_LoopMin As Integer = 0
								Dim IntLoc_LoopMax As Integer = 0
								Dim IntLoc_LoopCount As Integer = 0

								Select Case ClsRef_SearchArgument.Int32_SortType(Int32Loc_SearchKeyItemNo)
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC
										IntLoc_LoopMin = IntLoc_SearchKeyNo - 1
										IntLoc_LoopMax = 0
										IntLoc_LoopCount = -1
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC
										IntLoc_LoopMin = IntLoc_SearchKeyNo + 1
										IntLoc_LoopMax = Int32Loc_SearhcRemoveMax - 1
										IntLoc_LoopCount = 1
								End Select

								'条件にあっている物があったので
								'そこの検索番号よりも前で条件にあっていないか？
								For IntLoc_Remove = IntLoc_LoopMin To IntLoc_LoopMax Step IntLoc_LoopCount
									ObjLoc_SearchData = ClsVal_FileInfo.SearchDataList(ClsRef_SearchArgument.Int32_SearchDataListIndex).GetKey(IntLoc_Remove).Item(Int32Loc_SearchKeyItemNo)

									BoolLoc_SearchItemFlg = SearchData_Compare(ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo), ObjLoc_SearchData, ClsRef_SearchArgument)

									If BoolLoc_SearchItemFlg = False Then : Exit For : End If

									Int32Loc_SearchNo = IntLoc_Remove

								Next

							ElseIf IntLoc_SearchKeyNo = Int32Loc_SearchKeyNoMin Then

								BlnLoc_SerachFlg = True

							Else

								Select Case ClsRef_SearchArgument.Int32_SortType(Int32Loc_SearchKeyItemNo)
									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.ASC
										' Ascending: a search value below the midpoint moves Max
										' down; otherwise Min moves up to the midpoint.
										BoolLoc_SearchItemFlg = (ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo) < ObjLoc_SearchData)

									Case NSD_SEARCH_DATA_INFO.NSD_SEARCH_SORT_TYPE.DESC
										BoolLoc_SearchItemFlg = (ClsVal_SearchKey.Item(Int32Loc_SearchKeyItemNo) > ObjLoc_SearchData)
								End Select

								If BoolLoc_SearchItemFlg = True Then
									'最大を下げる
									Int32Loc_SearchKeyNoMax = IntLoc_SearchKeyNo

								Else
									'最小を上げる
									Int32Loc_SearchKeyNoMin = IntLoc_SearchKeyNo
								End If


							End If

					End Select

				Loop While BlnLoc_SerachFlg = False

				' The next field is searched from this field's first matching index, with Max
				' kept: if field 0 matches indexes 3 to 6, field 1 starts at 3.
				If BlnLoc_NextSearchFlg = True Then

					Int32Loc_SearchKeyNoMin = Int32Loc_SearchNo

				Else
					' Any field without a match ends the whole search with -1.
					Int32Loc_SearchNo = -1
					Exit For

				End If

			Next

			' When every field was skipped, no search ran; GET_LT and GET_LT_EQUAL then start from
			' index 0, and the other styles return -1.
			If BoolLoc_Search = False Then

				Select Case ClsRef_SearchArgument.Int32_GetStyle

					Case NSD_SEARCH_GET_STYLE.GET_LT, NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

						Int32Loc_SearchNo = 0

					Case Else

				End Select

			End If

			Int32Loc_Return = Int32Loc_SearchNo

		Catch ex As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_DATA)
			Exit Try
		Finally
			System.Threading.Thread.CurrentThread.CurrentCulture = ObjCurOld
		End Try

		Return Int32Loc_Return

	End Function


	'-----------------------------------------------------------------------------------------*
	' 概要：サーチデータの比較（文字列）
	'-----------------------------------------------------------------------------------------*
	Private Function SearchData_StringCompare(ByVal StrVal_SearchData As String,
											  ByVal StrVal_SourceData As String,
											  ByVal ClsVal_SearchArgument As NSD_SEARCH_DATA_ARGUMENT) As Boolean

		' Compares the search value against the stored value with Int32_StringComparison: GET_LT
		' holds when the search value sorts before the stored one, GET_GT when it sorts after.
		Dim BlnLoc_Return As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Dim ObjCurOld As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

		Try
			System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

			Dim Int32Loc_CompareRtn As Integer = String.Compare(StrVal_SearchData, StrVal_SourceData, ClsVal_SearchArgument.Int32_StringComparison)

			Select Case ClsVal_SearchArgument.Int32_GetStyle
				Case NSD_SEARCH_GET_STYLE.GET_EQUAL

					BlnLoc_Return = (Int32Loc_CompareRtn = 0)
				Case NSD_SEARCH_GET_STYLE.GET_LT

					BlnLoc_Return = (Int32Loc_CompareRtn < 0)
				Case NSD_SEARCH_GET_STYLE.GET_GT

					BlnLoc_Return = (Int32Loc_CompareRtn > 0)
				Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

					BlnLoc_Return = (Int32Loc_CompareRtn <= 0)
				Case NSD_SEARCH_GET_STYLE.GET_GT_EQUAL

					BlnLoc_Return = (Int32Loc_CompareRtn >= 0)
				Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL

					BlnLoc_Return = Int32Loc_CompareRtn <> 0
				Case NSD_SEARCH_GET_STYLE.GET_CONTAIN

					' GET_CONTAIN holds on an exact match or when the stored text contains the
					' search value anywhere.
					If Int32Loc_CompareRtn = 0 Then
						BlnLoc_Return = True
						Exit Try
					Else
						If StrVal_SourceData.ToString.IndexOf(StrVal_SearchData, ClsVal_SearchArgument.Int32_StringComparison) <> -1 Then
							BlnLoc_Return = True
						End If
					End If

				Case NSD_SEARCH_GET_STYLE.GET_NOTCONTAIN

					' An exact match counts as containing, so GET_NOTCONTAIN is False; otherwise
					' it holds only when the search value is absent.
					If Int32Loc_CompareRtn = 0 Then
						Exit Try
					Else
						If StrVal_SourceData.ToString.IndexOf(StrVal_SearchData, ClsVal_SearchArgument.Int32_StringComparison) = -1 Then
							BlnLoc_Return = True
						End If
					End If

				Case NSD_SEARCH_GET_STYLE.GET_FIRST_EQUAL

					' GET_FIRST_EQUAL holds when the stored text starts with the search value:
					' "AB" matches "ABX".
					If Int32Loc_CompareRtn = 0 Then
						BlnLoc_Return = True
						Exit Try
					Else
						If StrVal_SourceData.ToString.StartsWith(StrVal_SearchData, ClsVal_SearchArgument.Int32_StringComparison) = True Then
							BlnLoc_Return = True
						End If
					End If

				Case NSD_SEARCH_GET_STYLE.GET_LAST_EQUAL

					' GET_LAST_EQUAL holds when the stored text ends with the search value: "AB"
					' matches "XAB".
					If Int32Loc_CompareRtn = 0 Then
						BlnLoc_Return = True
					Else
						If StrVal_SourceData.ToString.EndsWith(StrVal_SearchData, ClsVal_SearchArgument.Int32_StringComparison) = True Then
							BlnLoc_Return = True
						End If
					End If

			End Select

		Catch ex As Exception
			' A Nothing stored string makes ToString throw, which counts as no match.
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_DATA_STRING_COMPARE)
			Exit Try
		Finally
			System.Threading.Thread.CurrentThread.CurrentCulture = ObjCurOld
		End Try

		Return BlnLoc_Return

	End Function

	'-----------------------------------------------------------------------------------------*
	' 概要：サーチデータの比較（オブジェクト）
	'-----------------------------------------------------------------------------------------*
	Private Function SearchData_Compare(ByVal ObjVal_SearchData As Object,
										ByVal ObjVal_SourceData As Object,
										ByVal ClsVal_SearchArgument As NSD_SEARCH_DATA_ARGUMENT) As Boolean

		' Compares through VB's late-bound Object operators, so the meaning of each relation
		' depends on the runtime types of both values.
		Dim BlnLoc_Return As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Try

			Select Case ClsVal_SearchArgument.Int32_GetStyle
				Case NSD_SEARCH_GET_STYLE.GET_EQUAL

					BlnLoc_Return = (ObjVal_SearchData = ObjVal_SourceData)
				Case NSD_SEARCH_GET_STYLE.GET_LT

					' GET_LT holds when the stored value is below the search value; GET_GT holds
					' when it is above.
					BlnLoc_Return = (ObjVal_SearchData > ObjVal_SourceData)
				Case NSD_SEARCH_GET_STYLE.GET_GT

					BlnLoc_Return = (ObjVal_SearchData < ObjVal_SourceData)
				Case NSD_SEARCH_GET_STYLE.GET_LT_EQUAL

					BlnLoc_Return = (ObjVal_SearchData >= ObjVal_SourceData)
				Case NSD_SEARCH_GET_STYLE.GET_GT_EQUAL

					BlnLoc_Return = (ObjVal_SearchData <= ObjVal_SourceData)
				Case NSD_SEARCH_GET_STYLE.GET_NOT_EQUAL

					BlnLoc_Return = (ObjVal_SearchData <> ObjVal_SourceData)
				Case NSD_SEARCH_GET_STYLE.GET_CONTAIN

					' For values that are not strings, GET_CONTAIN and GET_NOTCONTAIN reduce to
					' equality and inequality.
					BlnLoc_Return = (ObjVal_SearchData = ObjVal_SourceData)

				Case NSD_SEARCH_GET_STYLE.GET_NOTCONTAIN

					BlnLoc_Return = (ObjVal_SearchData <> ObjVal_SourceData)

				Case NSD_SEARCH_GET_STYLE.GET_FIRST_EQUAL

					' The search value's text must start with the stored value's text: search 1234
					' matches stored 12.
					BlnLoc_Return = ObjVal_SearchData.ToString.StartsWith(ObjVal_SourceData.ToString)

				Case NSD_SEARCH_GET_STYLE.GET_LAST_EQUAL

					BlnLoc_Return = ObjVal_SearchData.ToString.EndsWith(ObjVal_SourceData.ToString)

			End Select

		Catch ex As Exception
			' Values that cannot be compared, or a Nothing used with ToString, end here and count
			' as no match.
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SEARCH_DATA_COMPARE)
			Exit Try
		Finally

		End Try

		Return BlnLoc_Return

	End Function

#End Region

#End Region

End Class
