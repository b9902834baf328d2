' Reads and writes fixed-size binary records of management counters, a version and usage header,
' and search-management counters, and opens and closes data files together with their
' delete-management companion files. Each record is packed as an array of Long values: the
' Convert* helpers map object fields to fixed array positions, and ChangeByteToInt64Dim /
' ChangeInt64ToByteDim turn those arrays into bytes and back. All file handles live in the shared
' ClsPrv_FileStream array, indexed by CInt of an NSD_FILE_NO value. A missing handle is opened on
' demand through OpenFile_Management. Each ReadWrite method's Finally closes handles according to
' IntPrv_EachTimeFileOpenClose. Results are reported as a Boolean plus an error number stored
' through SetErrorNo.
Imports System.Threading
Imports System.IO

Partial Public Class NSDDataFile

	'ファイルアクセス
	'ファイル_ストリーム(ウインドウズ提供)
	'ファイル情報(メンバ参照用）

	'1度のアクセス施行回数(何もしないで施行すると失敗してしまう）
	'何回か失敗した場合に次の施行までにかなり殆ど遅延(ミリ秒)を設定する

	'ファイルオープンクローズ方式の指定


	'マネージメント情報の必要なバイト数
	'マネージメント情報の書き込みフィールド数
	'マネージメントレコード情報の書き込みフィールド数
	'検索時用データ管理用の必要なバイト数
	'検索時用データ管理情報の書き込みフィールド数


	''' <summary>
	''' 管理データ読み込み書き込み
	''' </summary>
	''' <param name="IntVal_ReadWrite"></param>
	''' <param name="IntVal_RecodeKind">
	''' 0 レコード無し -1以外の場合のみ書き込み
	''' 1 入力された情報の末端から順番に書き込み
	''' 2 ID管理
	''' 3 データ管理
	''' </param>
	''' <param name="IntVal_State"></param>
	''' <param name="ClsRef_Management"></param>
	''' <param name="ClsRef_ClientManagement"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadWrite_Management(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE,
										 ByVal IntVal_RecodeKind As NSD_FILE_MANAGEMENT_RECODE_INFO,
										 ByVal IntVal_State As NSD_FILE_STATE,
										 ByRef ClsRef_Management As NSD_DATA_ManagementInfo,
										 ByRef ClsRef_ClientManagement As NSD_DATA_ManagementInfo) As Boolean

		' Starts False and becomes True only after every selected file has been read or written,
		' so any Exit Try leaves the call reporting failure.
		Dim Boolval_Ret As Boolean = False

		Dim EnumLocalVal_FileNo As NSD_FILE_NO
		'ファイル_番号()
		Dim EnumLocalVal_FileNoCloseStartFrom As NSD_FILE_NO
		'ファイル_番号()


		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		' Exit Try jumps past the success assignment, but the Finally block still runs, so the
		' open/close policy is applied on every path.
		Try
			Dim BoolLocalVal_Err As Boolean = False

			' The offset is (kind - 1) × record size. With a record size of 72 bytes, kind 1
			' starts at byte 0 and kind 3 at byte 144. The product is Integer arithmetic, so an
			' overflow throws and ends in the outer Catch.
			Dim IntLocalVal_RecodeSize As Integer
			'ここでは1レコードの大きさ(必要なバイト数ではない)
			Dim IntLocalVal_ReadPosition As Integer

			' Two flags indexed by CInt of NSD_FILE_STATE. ReDim (1) gives indices 0 and 1, so
			' STATE_SERVER and STATE_CLIENT must map onto those two values.
			Dim BoolLocalArray_RWStateType() As Boolean
			Dim EnumLocalVal_FileState As NSD_FILE_STATE
			'一時的に保存しておくところ

			If CInt(IntVal_RecodeKind) <= 0 Then
				' A zero or negative kind is rejected before any file is opened, so the offset
				' below can never be negative.
				SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_READ_WRITE_RECODE_NO)
				Exit Try
			End If

			'マネージメント情報はサーバー,クライアントとも一緒
			'------------------------------------------------------
			'レコードの大きさ
			IntLocalVal_RecodeSize = IntPrv_ManagementInfo_RecodeSize
			'読み書き開始場所計算
			IntLocalVal_ReadPosition = (CInt(IntVal_RecodeKind) - 1) * IntLocalVal_RecodeSize

			' ファイル_状態()
			'読み書きデータチェック用ファイルデータタイプ
			ReDim BoolLocalArray_RWStateType(1)
			' STATE_SERVER selects only the management file and STATE_CLIENT only the client
			' management file. Any other state value selects both.
			Select Case IntVal_State
				Case NSD_FILE_STATE.STATE_SERVER
					'ファイル_マネージメント
					BoolLocalArray_RWStateType(CInt(NSD_FILE_STATE.STATE_SERVER)) = True
					BoolLocalArray_RWStateType(CInt(NSD_FILE_STATE.STATE_CLIENT)) = False
				Case NSD_FILE_STATE.STATE_CLIENT
					'ファイル_クライアント
					BoolLocalArray_RWStateType(CInt(NSD_FILE_STATE.STATE_SERVER)) = False
					BoolLocalArray_RWStateType(CInt(NSD_FILE_STATE.STATE_CLIENT)) = True
				Case Else
					'ファイル_マネージメント
					'ファイル_クライアント
					BoolLocalArray_RWStateType(CInt(NSD_FILE_STATE.STATE_SERVER)) = True
					BoolLocalArray_RWStateType(CInt(NSD_FILE_STATE.STATE_CLIENT)) = True
			End Select

			' The server file is always handled before the client file. A failure on the server
			' side exits the Try before the client file is touched, so a both-files write can
			' leave only the server record updated.
			For EnumLocalVal_FileState = NSD_FILE_STATE.STATE_SERVER To NSD_FILE_STATE.STATE_CLIENT
				Select Case EnumLocalVal_FileState
					Case NSD_FILE_STATE.STATE_SERVER
						EnumLocalVal_FileNo = NSD_FILE_NO.File_Management
					Case NSD_FILE_STATE.STATE_CLIENT
						EnumLocalVal_FileNo = NSD_FILE_NO.File_ClientManagement
				End Select
				' Files whose flag is False are skipped, so the matching ByRef object is neither
				' filled nor read.
				If BoolLocalArray_RWStateType(CInt(EnumLocalVal_FileState)) = True Then
					' The handle is opened lazily. If OpenFile_Management fails, the method
					' returns False with whatever error number that call set.
					If ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)) Is Nothing Then
						'ファイル開く
						If OpenFile_Management() = False Then Exit Try
					End If

					'読み書き開始場所に移動
					ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Seek(IntLocalVal_ReadPosition, SeekOrigin.Begin)

					Select Case IntVal_ReadWrite
						Case NSD_FILE_READ_WRITE.FILE_READ
							'------------------
							'読み込み

							Dim ByteLocalArray_ReadWriteData() As Byte
							' The buffer is exactly one record long, using the same record size
							' that produced the seek offset.
							ReDim ByteLocalArray_ReadWriteData((IntLocalVal_RecodeSize - 1))
							Dim Int64LocalArray_ConvertData() As Long
							' The count equals the total number of attempts. For example, with
							' IntPrv_LockRetryCount = 2 the read is tried three times, sleeping
							' after the first and second failures, before the lock error is
							' reported.
							Dim IntLocalVal_LockRetryCount As Integer = IntPrv_LockRetryCount + 1
							Do
								Try
									ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Read(ByteLocalArray_ReadWriteData, 0, ByteLocalArray_ReadWriteData.Length)
									Exit Do
								Catch EX As IOException
									' Only an IOException consumes an attempt and falls through to
									' the count check. A successful Read leaves the loop before
									' that check.
									IntLocalVal_LockRetryCount -= 1
								Catch EX As Exception
									' Any other exception is treated as not retryable and is
									' reported with its own error number at once.
									SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_READ_NOT_LOCK_ERR)
									BoolLocalVal_Err = True
									Exit Do
								End Try
								' This is reached only after an IOException. When no attempts
								' remain, the lock error is set and no further sleep happens.
								If IntLocalVal_LockRetryCount <= 0 Then
									'失敗
									SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_READ_LOCK_ERR)
									BoolLocalVal_Err = True
									Exit Do
								Else
									' With a delay of zero or less, the retries follow each other
									' immediately.
									If IntPrv_LockRetryTime > 0 Then
										Thread.Sleep(IntPrv_LockRetryTime)
									End If
								End If
							Loop
							' Leaving here keeps a partly filled buffer from being converted into
							' the caller's object.
							If BoolLocalVal_Err = True Then Exit Try
							'------------------
							'データ変換
							Int64LocalArray_ConvertData = ChangeByteToInt64Dim(ByteLocalArray_ReadWriteData, IntPrv_ManagementInfo_FieldCount)
							'------------------
							'データ展開
							Select Case EnumLocalVal_FileState
								' The decoded values go only into the ByRef object that belongs to
								' the file just read.
								Case NSD_FILE_STATE.STATE_SERVER
									ConvertReadManagementData(Int64LocalArray_ConvertData, ClsRef_Management)
								Case NSD_FILE_STATE.STATE_CLIENT
									ConvertReadManagementData(Int64LocalArray_ConvertData, ClsRef_ClientManagement)
							End Select

							'------------------
						Case NSD_FILE_READ_WRITE.FILE_WRITE
							'------------------
							'書き込み
							Dim ByteLocalArray_ReadWriteData() As Byte = Nothing
							'------------------
							'データ変換とパック
							Select Case EnumLocalVal_FileState
								' The packing helper catches its own exceptions and sets its own
								' error number. The buffer it returns is then written as a whole.
								Case NSD_FILE_STATE.STATE_SERVER
									ConvertWriteManagementData(ClsRef_Management, ByteLocalArray_ReadWriteData)
								Case NSD_FILE_STATE.STATE_CLIENT
									ConvertWriteManagementData(ClsRef_ClientManagement, ByteLocalArray_ReadWriteData)
							End Select
							'------------------
							'書き込み
							Dim IntLocalVal_LockRetryCount As Integer = IntPrv_LockRetryCount + 1
							' Same attempt counting and sleep rules as the read loop, but with the
							' write error numbers.
							Do
								Try
									ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Write(ByteLocalArray_ReadWriteData, 0, ByteLocalArray_ReadWriteData.Length)
									Exit Do
								Catch EX As IOException
									IntLocalVal_LockRetryCount -= 1
								Catch EX As Exception
									SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_WRITE_NOT_LOCK_ERR)
									BoolLocalVal_Err = True
									Exit Do
								End Try
								If IntLocalVal_LockRetryCount <= 0 Then
									'失敗
									SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_WRITE_LOCK_ERR)
									BoolLocalVal_Err = True
									Exit Do
								Else
									If IntPrv_LockRetryTime > 0 Then
										Thread.Sleep(IntPrv_LockRetryTime)
									End If
								End If
							Loop
							'------------------
							If BoolLocalVal_Err = True Then Exit Try
					End Select
				End If
			Next EnumLocalVal_FileState


			'成功
			Boolval_Ret = True

		Catch EX As Exception
			' Exceptions outside the retry loops, such as Seek failures, conversion errors or
			' offset overflow, end here with a general error number, and the result stays False.
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT)

		Finally
			' OPEN_CLOSE closes both management handles after every call. NOT_CLIENT_CLOSE closes
			' only array slot 0. Any other mode keeps the handles open for the next call.
			Select Case IntPrv_EachTimeFileOpenClose
				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
					'ファイル_状態()
					For EnumLocalVal_FileState = NSD_FILE_STATE.STATE_SERVER To NSD_FILE_STATE.STATE_CLIENT
						Select Case EnumLocalVal_FileState
							Case NSD_FILE_STATE.STATE_SERVER
								EnumLocalVal_FileNoCloseStartFrom = NSD_FILE_NO.File_Management
							Case NSD_FILE_STATE.STATE_CLIENT
								EnumLocalVal_FileNoCloseStartFrom = NSD_FILE_NO.File_ClientManagement
						End Select

						' The Nothing test is needed because a file may not have been opened, for
						' example when only one side was selected or the open failed.
						If ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom) IsNot Nothing Then
							ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom).Close()
							ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom).Dispose()
							' Clearing the slot is what makes the next call's Is Nothing check
							' reopen the file.
							ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom) = Nothing
						End If
					Next

				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE

					' Only slot 0 is closed in this mode. Every other slot, including the client
					' management handle when it is not slot 0, stays open.
					If ClsPrv_FileStream(0) IsNot Nothing Then
						ClsPrv_FileStream(0).Close()
						ClsPrv_FileStream(0).Dispose()
						ClsPrv_FileStream(0) = Nothing
					End If

			End Select
		End Try

		Return Boolval_Ret

	End Function

	''' <summary>
	''' マネージメント情報書き込み用データをデータ用構造体に変換して返す
	''' </summary>
	''' <param name="IntVal_Data"></param>
	''' <param name="ClsRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function ConvertReadManagementData(ByVal IntVal_Data() As Long, ByRef ClsRef_Data As NSD_DATA_ManagementInfo) As Boolean

		' Values are taken by position 0 to 8, in the same order that ConvertWriteManagementData
		' stores them. An input array shorter than nine elements throws inside the Try, so the
		' method sets the read-conversion error and returns False. Fields assigned before the
		' failure keep their new values.
		Dim boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			With ClsRef_Data
				.Int64_NativeDataCount = IntVal_Data(0)
				.Int64_DataCount = IntVal_Data(1)
				.Int64_ActiveDataCount = IntVal_Data(2)
				.Int64_DeActiveNativeDataCount = IntVal_Data(3)
				.Int64_IDCount = IntVal_Data(4)
				.Int64_DataUseCount = IntVal_Data(5)
				.Int64_DataStopCount = IntVal_Data(6)
				.Int64_DataDeleteCount = IntVal_Data(7)
				.Int64_NoCount = IntVal_Data(8)
			End With

			'成功
			boolval_Ret = True

		Catch exclass_Err As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_READ_MANAGEMENT_DATA)

		End Try
		Return boolval_Ret

	End Function

	''' <summary>
	''' マネージメント情報書き込み用データを返す
	''' </summary>
	''' <param name="ClsVal_Data"></param>
	''' <param name="ByteRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function ConvertWriteManagementData(ByVal ClsVal_Data As NSD_DATA_ManagementInfo, ByRef ByteRef_Data() As Byte) As Boolean

		' The array length comes from IntPrv_ManagementInfo_FieldCount, and positions 0 to 8 are
		' written. A field count below nine throws and is reported as a write-conversion error.
		Dim boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			Dim Int64LocalArray_Data() As Long
			ReDim Int64LocalArray_Data(IntPrv_ManagementInfo_FieldCount - 1)
			With ClsVal_Data
				Int64LocalArray_Data(0) = .Int64_NativeDataCount
				Int64LocalArray_Data(1) = .Int64_DataCount
				Int64LocalArray_Data(2) = .Int64_ActiveDataCount
				Int64LocalArray_Data(3) = .Int64_DeActiveNativeDataCount
				Int64LocalArray_Data(4) = .Int64_IDCount
				Int64LocalArray_Data(5) = .Int64_DataUseCount
				Int64LocalArray_Data(6) = .Int64_DataStopCount
				Int64LocalArray_Data(7) = .Int64_DataDeleteCount
				Int64LocalArray_Data(8) = .Int64_NoCount
			End With
			' ByteRef_Data is replaced with a new array rather than filled in place. Its size is
			' derived from the record size argument, not from the field count.
			ByteRef_Data = ChangeInt64ToByteDim(Int64LocalArray_Data, IntPrv_ManagementInfo_RecodeSize - 1)

			'成功
			boolval_Ret = True

		Catch exclass_Err As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_MANAGEMENT_DATA)

		End Try
		Return boolval_Ret

	End Function

	'ファイル_マネージメント
	''' <summary>
	''' マネージメントファイル読み込み書き込み
	''' </summary>
	''' <param name="IntVal_ReadWrite"></param>
	''' <param name="ClsRef_ManagementRecode"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadWrite_ManagementRecode(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE, ByRef ClsRef_ManagementRecode As NSD_DATA_ManagementRecodeInfo) As Boolean

		' The record always sits at offset 0 of the management file and uses the management-info
		' record size. These are the same bytes that ReadWrite_Management addresses for record
		' kind 1.
		Dim Boolval_Ret As Boolean = False

		Dim EnumLocalVal_FileNo As NSD_FILE_NO
		'ファイル_番号()

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			Dim BoolLocalVal_Err As Boolean = False

			Dim IntLocalVal_RecodeSize As Integer
			'ここでは1レコードの大きさ(必要なバイト数ではない)
			Dim IntLocalVal_ReadPosition As Integer

			'マネージメントレコード情報はサーバー,クライアントとも一緒
			'------------------------------------------------------
			'レコードの大きさ
			IntLocalVal_RecodeSize = IntPrv_ManagementInfo_RecodeSize
			'読み書き開始場所計算
			IntLocalVal_ReadPosition = 0

			' Only the management file is used here. The client management file is never read or
			' written by this method.
			EnumLocalVal_FileNo = NSD_FILE_NO.File_Management

			If ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)) Is Nothing Then
				'ファイル開く
				If OpenFile_Management() = False Then Exit Try
			End If

			'読み書き開始場所に移動
			ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Seek(IntLocalVal_ReadPosition, SeekOrigin.Begin)

			Select Case IntVal_ReadWrite
				Case NSD_FILE_READ_WRITE.FILE_READ
					'------------------
					'読み込み

					Dim ByteLocalArray_ReadWriteData() As Byte
					' The buffer length comes from the management-info record size, while the
					' decode below uses the management-record field count.
					ReDim ByteLocalArray_ReadWriteData((IntLocalVal_RecodeSize - 1))
					Dim Int64LocalArray_ConvertData() As Long
					' Attempt counting matches ReadWrite_Management: IntPrv_LockRetryCount + 1
					' tries in total, retrying only on IOException.
					Dim IntLocalVal_LockRetryCount As Integer = IntPrv_LockRetryCount + 1
					Do
						Try
							ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Read(ByteLocalArray_ReadWriteData, 0, ByteLocalArray_ReadWriteData.Length)
							Exit Do
						Catch EX As IOException
							IntLocalVal_LockRetryCount -= 1
						Catch EX As Exception
							SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_READ_NOT_LOCK_ERR)
							BoolLocalVal_Err = True
							Exit Do
						End Try
						If IntLocalVal_LockRetryCount <= 0 Then
							'失敗
							SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_READ_LOCK_ERR)
							BoolLocalVal_Err = True
							Exit Do
						Else
							If IntPrv_LockRetryTime > 0 Then
								Thread.Sleep(IntPrv_LockRetryTime)
							End If
						End If
					Loop
					If BoolLocalVal_Err = True Then Exit Try
					'------------------
					'データ変換
					Int64LocalArray_ConvertData = ChangeByteToInt64Dim(ByteLocalArray_ReadWriteData, IntPrv_ManagementRecodeInfo_FieldCount)
					'------------------
					'データ展開
					ConvertReadManagementRecodeData(Int64LocalArray_ConvertData, ClsRef_ManagementRecode)
					'------------------

				Case NSD_FILE_READ_WRITE.FILE_WRITE
					'------------------
					'書き込み
					Dim ByteLocalArray_ReadWriteData() As Byte = Nothing
					'------------------
					'データ変換とパック
					ConvertWriteManagementRecodeData(ClsRef_ManagementRecode, ByteLocalArray_ReadWriteData)
					'------------------
					'書き込み
					Dim IntLocalVal_LockRetryCount As Integer = IntPrv_LockRetryCount + 1
					Do
						Try
							ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Write(ByteLocalArray_ReadWriteData, 0, ByteLocalArray_ReadWriteData.Length)
							Exit Do
						Catch EX As IOException
							IntLocalVal_LockRetryCount -= 1
						Catch EX As Exception
							SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_WRITE_NOT_LOCK_ERR)
							BoolLocalVal_Err = True
							Exit Do
						End Try
						If IntLocalVal_LockRetryCount <= 0 Then
							'失敗
							SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT_WRITE_LOCK_ERR)
							BoolLocalVal_Err = True
							Exit Do
						Else
							If IntPrv_LockRetryTime > 0 Then
								Thread.Sleep(IntPrv_LockRetryTime)
							End If
						End If
					Loop
					'------------------
					If BoolLocalVal_Err = True Then Exit Try
			End Select

			'成功
			Boolval_Ret = True

		Catch EX As Exception
			' Seek, conversion and other unexpected exceptions end here with the general
			' management error number.
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_MANAGEMENT)

		Finally
			Select Case IntPrv_EachTimeFileOpenClose
				' In OPEN_CLOSE mode only the management handle is closed, because it is the only
				' file this method uses.
				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE
					EnumLocalVal_FileNo = NSD_FILE_NO.File_Management

					If ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)) IsNot Nothing Then
						ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Close()
						ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)).Dispose()
						ClsPrv_FileStream(CInt(EnumLocalVal_FileNo)) = Nothing
					End If

				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE
					' As in ReadWrite_Management, this mode closes only slot 0.
					If ClsPrv_FileStream(0) IsNot Nothing Then
						ClsPrv_FileStream(0).Close()
						ClsPrv_FileStream(0).Dispose()
						ClsPrv_FileStream(0) = Nothing
					End If

			End Select
		End Try

		Return Boolval_Ret

	End Function

	''' <summary>
	''' マネージメント情報の変換
	''' </summary>
	''' <param name="BlnVal_ManagementToByte"></param>
	''' <param name="ClsRef_Management"></param>
	''' <param name="ByteRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function Convert_ManagementInfo(ByVal BlnVal_ManagementToByte As Boolean, ByRef ClsRef_Management As NSD_DATA_ManagementInfo, ByRef ByteRef_Data() As Byte) As Boolean

		' Compared against the flag below, so the ElseIf branch is taken exactly when the flag is
		' True, making it equivalent to Else.
		Dim BlnLocalVal_ToAns As Boolean = True

		Dim Boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		' Conversion only, with no file I/O. False decodes the caller's bytes into the management
		' object, and True packs the object into a new byte array returned through ByRef. The
		' helpers' own Boolean results are not consulted.
		Try

			'ここでは1レコードの大きさ(必要なバイト数ではない)

			'マネージメント情報はサーバー,クライアントとも一緒
			'------------------------------------------------------
			'レコードの大きさ

			If BlnVal_ManagementToByte = False Then
				'------------------
				'読み込み

				Dim Int64LocalArray_ConvertData() As Long
				'------------------
				'データ変換
				Int64LocalArray_ConvertData = ChangeByteToInt64Dim(ByteRef_Data, IntPrv_ManagementInfo_FieldCount)
				'------------------
				'データ展開
				ConvertReadManagementData(Int64LocalArray_ConvertData, ClsRef_Management)
				'------------------

			ElseIf BlnVal_ManagementToByte = BlnLocalVal_ToAns Then
				'------------------
				'書き込み
				'------------------
				'データ変換とパック
				ConvertWriteManagementData(ClsRef_Management, ByteRef_Data)
			End If

			'成功
			Boolval_Ret = True

		Catch EX As Exception
			' This is reached only by exceptions that escape the helpers, such as one raised from
			' ChangeByteToInt64Dim.
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_MANAGEMENTINFO)

		Finally
		End Try

		Return Boolval_Ret

	End Function

	''' <summary>
	''' マネージメントレコード情報書き込み用データをデータ用構造体に変換して返す
	''' </summary>
	''' <param name="ClsRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function ConvertReadManagementRecodeData(ByVal IntVal_Int64() As Long, ByRef ClsRef_Data As NSD_DATA_ManagementRecodeInfo) As Boolean

		' Seven Long values are mapped by position 0 to 6, in the same order
		' ConvertWriteManagementRecodeData writes them. On failure it sets the same error number
		' as ConvertReadManagementData.
		Dim boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			With ClsRef_Data
				.Int64_Version_Major = IntVal_Int64(0)
				.Int64_Version_Minor = IntVal_Int64(1)
				.Int64_Version_Build = IntVal_Int64(2)
				.Int64_MaxClientCount = IntVal_Int64(3)
				.Int64_MaxUserCount = IntVal_Int64(4)
				.Int64_UsedWriteDate = IntVal_Int64(5)
				.Int64_UsedDate = IntVal_Int64(6)
			End With

			'成功
			boolval_Ret = True

		Catch exclass_Err As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_READ_MANAGEMENT_DATA)

		End Try
		Return boolval_Ret

	End Function

	''' <summary>
	''' マネージメントレコード書き込み用データか品返す 
	''' </summary>
	''' <param name="ClsVal_Data"></param>
	''' <param name="ByteRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function ConvertWriteManagementRecodeData(ByVal ClsVal_Data As NSD_DATA_ManagementRecodeInfo, ByRef ByteRef_Data() As Byte) As Boolean

		Dim boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			' The array length comes from IntPrv_ManagementRecodeInfo_FieldCount and must be at
			' least seven. The byte size is taken from the management-info record size, matching
			' the buffer length used when reading.
			Dim Int64LocalArray_Data() As Long
			ReDim Int64LocalArray_Data(IntPrv_ManagementRecodeInfo_FieldCount - 1)
			With ClsVal_Data
				Int64LocalArray_Data(0) = .Int64_Version_Major
				Int64LocalArray_Data(1) = .Int64_Version_Minor
				Int64LocalArray_Data(2) = .Int64_Version_Build
				Int64LocalArray_Data(3) = .Int64_MaxClientCount
				Int64LocalArray_Data(4) = .Int64_MaxUserCount
				Int64LocalArray_Data(5) = .Int64_UsedWriteDate
				Int64LocalArray_Data(6) = .Int64_UsedDate
			End With
			ByteRef_Data = ChangeInt64ToByteDim(Int64LocalArray_Data, IntPrv_ManagementInfo_RecodeSize - 1)

			'成功
			boolval_Ret = True

		Catch exclass_Err As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_MANAGEMENT_DATA)

		End Try
		Return boolval_Ret

	End Function

	'ファイル_検索時用準備()
	''' <summary>
	''' 検索時用データ管理ファイル読み込み書き込み
	''' </summary>
	''' <param name="IntVal_ReadWrite"></param>
	''' <param name="IntVal_FileNo"></param>
	''' <param name="IntVal_RecodeKind"></param>
	''' <param name="ClsRef_SearchManagement"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function ReadWrite_SearchManagement(ByVal IntVal_ReadWrite As NSD_FILE_READ_WRITE, ByVal IntVal_FileNo As NSD_FILE_NO, ByVal IntVal_RecodeKind As NSD_FILE_MANAGEMENT_RECODE_INFO, ByRef ClsRef_SearchManagement As NSD_DATA_SearchManagementInfo) As Boolean

		' The caller chooses which file is used. There is no lock retry loop here, so an
		' IOException from Read, Write or Seek goes straight to the outer Catch.
		Dim Boolval_Ret As Boolean = False


		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			Dim IntLocalVal_RecodeSize As Integer
			'ここでは1レコードの大きさ(必要なバイト数ではない)
			Dim IntLocalVal_ReadPosition As Integer


			' The same kind check and offset formula as ReadWrite_Management, but using the
			' search-management record size.
			If CInt(IntVal_RecodeKind) <= 0 Then
				SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_NOT_READ_WRITE_RECODE_NO)
				Exit Try
			End If

			'------------------------------------------------------
			'レコードの大きさ
			IntLocalVal_RecodeSize = IntPrv_SearchManagementInfo_RecodeSize
			'読み書き開始場所計算
			IntLocalVal_ReadPosition = (CInt(IntVal_RecodeKind) - 1) * IntLocalVal_RecodeSize


			' OpenFile_Management is called whichever file number was passed. If the slot is still
			' Nothing afterwards, the Seek throws and the call returns False.
			If ClsPrv_FileStream(CInt(IntVal_FileNo)) Is Nothing Then
				'ファイル開く
				If OpenFile_Management() = False Then Exit Try
			End If

			'読み書き開始場所に移動
			ClsPrv_FileStream(CInt(IntVal_FileNo)).Seek(IntLocalVal_ReadPosition, SeekOrigin.Begin)

			Select Case IntVal_ReadWrite
				Case NSD_FILE_READ_WRITE.FILE_READ
					'------------------
					'読み込み

					Dim ByteLocalArray_ReadWriteData() As Byte
					ReDim ByteLocalArray_ReadWriteData((IntLocalVal_RecodeSize - 1))
					' This is a single read attempt, and the buffer is decoded without a retry.
					ClsPrv_FileStream(CInt(IntVal_FileNo)).Read(ByteLocalArray_ReadWriteData, 0, ByteLocalArray_ReadWriteData.Length)
					'------------------
					'データ変換
					Dim Int64LocalArray_ConvertData() As Long
					Int64LocalArray_ConvertData = ChangeByteToInt64Dim(ByteLocalArray_ReadWriteData, IntPrv_SearchManagementInfo_FieldCount)
					'------------------
					'データ展開
					ConvertReadSearchManagementData(Int64LocalArray_ConvertData, ClsRef_SearchManagement)

				Case NSD_FILE_READ_WRITE.FILE_WRITE
					'------------------
					'書き込み
					Dim ByteLocalArray_ReadWriteData() As Byte = Nothing
					'------------------
					'データ変換とパック
					ConvertWriteSearchManagementData(ClsRef_SearchManagement, ByteLocalArray_ReadWriteData)
					'------------------
					'書き込み
					ClsPrv_FileStream(CInt(IntVal_FileNo)).Write(ByteLocalArray_ReadWriteData, 0, ByteLocalArray_ReadWriteData.Length)
					'------------------
			End Select

			'成功
			Boolval_Ret = True

		Catch EX As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_READ_WRITE_SEARCH_MANAGEMENT)

		Finally
			' Only the two management handles are closed in OPEN_CLOSE mode. The handle at
			' IntVal_FileNo stays open unless it is one of them.
			Select Case IntPrv_EachTimeFileOpenClose
				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.OPEN_CLOSE

					For EnumLocalVal_FileState As NSD_FILE_STATE = NSD_FILE_STATE.STATE_SERVER To NSD_FILE_STATE.STATE_CLIENT
						Dim EnumLocalVal_FileNoCloseStartFrom As NSD_FILE_NO
						Select Case EnumLocalVal_FileState
							Case NSD_FILE_STATE.STATE_SERVER
								EnumLocalVal_FileNoCloseStartFrom = NSD_FILE_NO.File_Management
							Case NSD_FILE_STATE.STATE_CLIENT
								EnumLocalVal_FileNoCloseStartFrom = NSD_FILE_NO.File_ClientManagement
						End Select

						If ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom) IsNot Nothing Then
							ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom).Close()
							ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom).Dispose()
							ClsPrv_FileStream(EnumLocalVal_FileNoCloseStartFrom) = Nothing
						End If
					Next

				Case NSD_EACH_TIME_FILE_OPEN_CLOSE.NOT_CLIENT_CLOSE


					If ClsPrv_FileStream(0) IsNot Nothing Then
						ClsPrv_FileStream(0).Close()
						ClsPrv_FileStream(0).Dispose()
						ClsPrv_FileStream(0) = Nothing
					End If

			End Select
		End Try

		Return Boolval_Ret

	End Function

	''' <summary>
	''' 検索時用データ管理を書き込み用データをデータ用構造体に変換して返す
	''' </summary>
	''' <param name="IntVal_Data"></param>
	''' <param name="ClsRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function ConvertReadSearchManagementData(ByVal IntVal_Data() As Long, ByRef ClsRef_Data As NSD_DATA_SearchManagementInfo) As Boolean

		' Eleven Long values are mapped by position 0 to 10, in the same order
		' ConvertWriteSearchManagementData writes them. A shorter input array throws and is
		' reported as a search read-conversion error.
		Dim boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			With ClsRef_Data
				.Int64_NativeDataCount = IntVal_Data(0)
				.Int64_DataCount = IntVal_Data(1)
				.Int64_ActiveDataCount = IntVal_Data(2)
				.Int64_DeActiveNativeDataCount = IntVal_Data(3)
				.Int64_IDCount = IntVal_Data(4)
				.Int64_SearchLinkDataCount = IntVal_Data(5)
				.Int64_SearchSubDataCount = IntVal_Data(6)
				.Int64_SearchSubDeActiveDataCount = IntVal_Data(7)
				.Int64_SearchSubDataDeleteCount = IntVal_Data(8)
				.Int64_SearchMirrorDataCount = IntVal_Data(9)
				.Int64_SearchManagementRecodeCount = IntVal_Data(10)
			End With

			'成功
			boolval_Ret = True

		Catch exclass_Err As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_READ_SEARCH_MANAGEMENT_DATA)

		End Try
		Return boolval_Ret

	End Function

	''' <summary>
	''' 検索時用データ管理を書き込み用データを返す
	''' </summary>
	''' <param name="ClsVal_Data"></param>
	''' <param name="ByteRef_Data"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function ConvertWriteSearchManagementData(ByVal ClsVal_Data As NSD_DATA_SearchManagementInfo, ByRef ByteRef_Data() As Byte) As Boolean

		' Positions 0 to 10 are written into an array sized by
		' IntPrv_SearchManagementInfo_FieldCount, so that count must be at least eleven.
		Dim boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)
		Try
			Dim Int64LocalArray_Data() As Long
			ReDim Int64LocalArray_Data(IntPrv_SearchManagementInfo_FieldCount - 1)
			With ClsVal_Data
				Int64LocalArray_Data(0) = .Int64_NativeDataCount
				Int64LocalArray_Data(1) = .Int64_DataCount
				Int64LocalArray_Data(2) = .Int64_ActiveDataCount
				Int64LocalArray_Data(3) = .Int64_DeActiveNativeDataCount
				Int64LocalArray_Data(4) = .Int64_IDCount
				Int64LocalArray_Data(5) = .Int64_SearchLinkDataCount
				Int64LocalArray_Data(6) = .Int64_SearchSubDataCount
				Int64LocalArray_Data(7) = .Int64_SearchSubDeActiveDataCount
				Int64LocalArray_Data(8) = .Int64_SearchSubDataDeleteCount
				Int64LocalArray_Data(9) = .Int64_SearchMirrorDataCount
				Int64LocalArray_Data(10) = .Int64_SearchManagementRecodeCount
			End With
			' The byte array is sized from the search-management record size, which is the same
			' size ReadWrite_SearchManagement uses for the read buffer and the seek offset.
			ByteRef_Data = ChangeInt64ToByteDim(Int64LocalArray_Data, IntPrv_SearchManagementInfo_RecodeSize - 1)

			'成功
			boolval_Ret = True

		Catch exclass_Err As Exception
			SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CONVERT_WRITE_SEARCH_MANAGEMENT_DATA)

		End Try
		Return boolval_Ret

	End Function

#Region "ファイル"
	''' <summary>
	''' 指定データファイルが存在した場合ひらく
	''' </summary>
	''' <param name="IntVal_FileNo">
	''' ファイル_データ
	''' ファイル_IDインデクス
	''' ファイル_IDデータ
	''' ファイル_データIDインデクス
	''' ファイル_データ情報
	''' ファイル_絞込み項目データ
	''' </param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function OpenFile_DataFile(ByVal IntVal_FileNo As NSD_FILE_NO) As Boolean

		' Returns True both when the file is newly opened and when it was already open. An already
		' open handle is left as it is.
		Dim Boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Try

			Dim ClsLocalVal_ErrClass As Exception

			' OpenOrCreate creates a missing file. FileShare.ReadWrite lets other handles read and
			' write the file at the same time. The stream uses an 8-byte buffer and the
			' random-access hint.
			Try
				'------------------------------------------------------
				If ClsPrv_FileStream(CInt(IntVal_FileNo)) Is Nothing Then
					'必要ならファイル作成
					ClsPrv_FileStream(CInt(IntVal_FileNo)) = New FileStream(ClsPrv_FileInfo(CInt(IntVal_FileNo)).FullPath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite, 8, FileOptions.RandomAccess)

					' The companion delete-management file is opened only together with a newly
					' opened main file, and only when its slot is empty and its path is not null
					' or empty.
					With ClsPrv_FileInfo(CInt(IntVal_FileNo))
						If ClsPrv_FileStream(CInt(.DeleteManagementFileNo)) Is Nothing AndAlso
							String.IsNullOrEmpty(.DeleteManagementFileFullPath) = False Then
							'必要ならファイル作成
							ClsPrv_FileStream(CInt(.DeleteManagementFileNo)) = New FileStream(ClsPrv_FileInfo(CInt(IntVal_FileNo)).DeleteManagementFileFullPath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite, 8, FileOptions.RandomAccess)
						End If
					End With

				End If

				'成功
				Boolval_Ret = True
			Catch ClsLocalVal_ErrClass
				' If the companion open fails after the main open succeeded, the main handle stays
				' in its slot and the method returns False.
				SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_OPEN_FILE_DATA_FILE)
			End Try

		Finally
		End Try

		Return Boolval_Ret

	End Function

	''' <summary>
	''' 指定データファイルが存在した場合閉じる
	''' </summary>
	''' <param name="IntVal_FileNo">
	''' ファイル_データ
	''' ファイル_IDインデクス
	''' ファイル_IDデータ
	''' ファイル_データIDインデクス
	''' ファイル_データ情報
	''' ファイル_絞込み項目データ
	''' </param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function CloseFile_DataFile(ByVal IntVal_FileNo As NSD_FILE_NO) As Boolean

		' When the main file is not open, nothing is closed, including an open companion handle.
		' The method still returns True.
		Dim Boolval_Ret As Boolean = False

		SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_SUCCESS)

		Try

			Dim ClsLocalVal_ErrClass As Exception
			Try
				'------------------------------------------------------

				If Not (ClsPrv_FileStream(CInt(IntVal_FileNo)) Is Nothing) Then
					' The companion handle is closed and its slot cleared before the main handle,
					' so the next OpenFile_DataFile call can open both again.
					With ClsPrv_FileInfo(CInt(IntVal_FileNo))
						If Not (ClsPrv_FileStream(CInt(.DeleteManagementFileNo)) Is Nothing) Then
							ClsPrv_FileStream(CInt(.DeleteManagementFileNo)).Close()
							ClsPrv_FileStream(CInt(.DeleteManagementFileNo)).Dispose()
							ClsPrv_FileStream(CInt(.DeleteManagementFileNo)) = Nothing
						End If
					End With

					' Clearing the slot is what lets OpenFile_DataFile treat this file as closed
					' later.
					ClsPrv_FileStream(CInt(IntVal_FileNo)).Close()
					ClsPrv_FileStream(CInt(IntVal_FileNo)).Dispose()
					ClsPrv_FileStream(CInt(IntVal_FileNo)) = Nothing
				End If


				'成功
				Boolval_Ret = True
			Catch ClsLocalVal_ErrClass
				SetErrorNo(NSD_DATAFILE_ERROR_NO.ERR_CLOSE_FILE_DATA_FILE)
			End Try

		Finally
		End Try

		' Returns False only when Close or Dispose threw. In that case the slot being processed is
		' not cleared.
		Return Boolval_Ret

	End Function


#End Region

End Class
