' Wraps the exported functions of a native 64-bit library as VB functions that catch and discard
' exceptions. The library stores and reads registration and timestamp data in a .FRT file. Each
' private wrapper calls its Declare'd entry point inside a Try block and falls back to a preset
' value (0, or -1 for the time reader) when the call throws. GetLicenseFileName builds the file
' path from folder names supplied by Mdl_ProgramRegKeyCheck, and every date routine hands that
' path to the library. MakeFirstRunningTimeFile creates the folder and file; SetRegInputTime,
' GetRegInputTime, GetFRTDate and GetFRTDateOrTime then write or read values in it, while
' IsInputRegKeyOk checks a four-part key.
Option Strict On

Module Mdl_ACP64

    ''' <summary>
    ''' Time kinds accepted by GetFRTDate and GetFRTDateOrTime and passed unchanged as the first
    ''' argument of NSDRKCGetTime2; any other value falls to Case Else, so those functions return
    ''' False and leave the output untouched.
    ''' </summary>
    Public Const CstIntPub_FRT_MakeFile As Integer = 0
    Public Const CstIntPub_FRT_LastWriteFile As Integer = 1
    Public Const CstIntPub_FRT_StartProgram As Integer = 2
    ''' <summary>
    ''' SetRegInputTime and GetRegInputTime use this kind to test for and read the value stored when
    ''' the registration key was written.
    ''' </summary>
    Public Const CstIntPub_FRT_RegKeyWrite As Integer = 3

    Private Const CstStrMdl_FatalMsg As String = "致命的なアプリケーションエラーが発生しました。"

    '' ''''''''''' 64 bit 
    Private Const CstIntMdl_Key2Size As Integer = 64
    Private Const CstIntMdl_CheckSumSize As Integer = 1064
    Private Const CstIntMdl_RegKeyInfoSize As Integer = 64
    Private Const CstIntMdl_CheckKeyPointerSize As Integer = 4

    ''' <summary>
    ''' Each Declare binds one export by its alias, and the Private Function beside it calls it
    ''' inside Try, so a missing library or entry point gives 0 instead of an exception.
    ''' </summary>
    Private Declare Function IsRegKeyCheck_64 Lib "NSDACP6_64.dll" Alias "IsRegKeyCheck" (ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
    Private Function IsRegKeyCheck(ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = IsRegKeyCheck_64(Sho_Found0, Sho_Found1, Sho_Found2, Sho_Found3)
        Catch ex As Exception
        End Try
        Return intRet
    End Function

    Private Declare Function IsRegKeyCheck0_64 Lib "NSDACP6_64.dll" Alias "IsRegKeyCheck0" (ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
    Private Function IsRegKeyCheck0(ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = IsRegKeyCheck0_64(Sho_Found0, Sho_Found1, Sho_Found2, Sho_Found3)
        Catch ex As Exception
        End Try
        Return intRet
    End Function

    Private Declare Function IsRegKeyCheck1_64 Lib "NSDACP6_64.dll" Alias "IsRegKeyCheck1" (ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
    Private Function IsRegKeyCheck1(ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = IsRegKeyCheck1_64(Sho_Found0, Sho_Found1, Sho_Found2, Sho_Found3)

        Catch ex As Exception
        End Try
        Return intRet
    End Function


    Private Declare Function IsRegKeyCheck2_64 Lib "NSDACP6_64.dll" Alias "IsRegKeyCheck2" (ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
    Private Function IsRegKeyCheck2(ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = IsRegKeyCheck2_64(Sho_Found0, Sho_Found1, Sho_Found2, Sho_Found3)
        Catch ex As Exception
        End Try
        Return intRet
    End Function

    Private Declare Function IsRegKeyCheck3_64 Lib "NSDACP6_64.dll" Alias "IsRegKeyCheck3" (ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
    Private Function IsRegKeyCheck3(ByVal Sho_Found0 As Short, ByVal Sho_Found1 As Short, ByVal Sho_Found2 As Short, ByVal Sho_Found3 As Short) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = IsRegKeyCheck3_64(Sho_Found0, Sho_Found1, Sho_Found2, Sho_Found3)
        Catch ex As Exception
        End Try
        Return intRet
    End Function


    ''' <summary>ライセンスファイルの日付を取得</summary>
    ''' <param name="Lng_DateKind">日付の種類</param>
    ''' <returns>日付をLngで</returns>
    Private Declare Function NSDRKCGetTime2_64 Lib "NSDACP6_64.dll" Alias "NSDRKCGetTime2" (ByVal Lng_DateKind As Integer, ByVal Lng_DateOrTime As Integer,
                                ByVal pFileName As String) As Integer

    Private Function NSDRKCWriteRegDATE2(ByVal pFileName As String) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = NSDRKCWriteRegDATE2_64(pFileName)
        Catch ex As Exception
        End Try
        Return intRet
    End Function

    Private Declare Function NSDRKCWriteRegDATE2_64 Lib "NSDACP6_64.dll" Alias "NSDRKCWriteRegDATE2" (ByVal pFileName As String) As Integer

    ''' <summary>
    ''' Starts at -1 rather than 0, so a failed call looks the same as "no value" to callers, which
    ''' all test for -1.
    ''' </summary>
    Private Function NSDRKCGetTime2(ByVal Lng_DateKind As Integer, ByVal Lng_DateOrTime As Integer,
                              ByVal pFileName As String) As Integer

        Dim intRet As Integer

        intRet = -1
        Try
            intRet = NSDRKCGetTime2_64(Lng_DateKind, Lng_DateOrTime, pFileName)

        Catch ex As Exception
        End Try
        Return intRet

    End Function


    Private Declare Function NSDRKCMakeDATE2_64 Lib "NSDACP6_64.dll" Alias "NSDRKCMakeDATE2" (ByVal pFileName As String) As Integer

    Private Function NSDRKCMakeDATE2(ByVal pFileName As String) As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = NSDRKCMakeDATE2_64(pFileName)
        Catch ex As Exception
        End Try
        Return intRet
    End Function


    Private Declare Function IsDMode_64 Lib "NSDACP6_64.dll" Alias "IsDMode" () As Integer
    ''' <summary>
    ''' A failed native call leaves 0 here, which Fnc_IsRunDebug reads as not running under debug.
    ''' </summary>
    Private Function IsDMode() As Integer
        Dim intRet As Integer
        intRet = 0
        Try
            intRet = IsDMode_64()
        Catch ex As Exception
        End Try
        Return intRet
    End Function
    ''' <summary>デバックによる起動であればtrue</summary>
    Public Function Fnc_IsRunDebug() As Boolean
        Dim blRet As Boolean
        blRet = True
        Try
            ' Any nonzero value from IsDMode counts as a debug start; CBool maps only 0 to False.
            If Not CBool(IsDMode()) Then
                blRet = False
            Else
                blRet = True
            End If

        Catch ex As Exception

        End Try
        Return blRet
    End Function

    ''' <summary>
    ''' Writes only when GetRegInputTime reports -1, so an existing value is never overwritten;
    ''' returns True only if that write returns nonzero, and False both when a value already exists
    ''' and when the write fails.
    ''' </summary>
    Public Function SetRegInputTime() As Boolean
        Dim RetBln As Boolean
        RetBln = False
        Try
            If GetRegInputTime() = -1 Then
                If 0 <> NSDRKCWriteRegDATE2(GetLicenseFileName()) Then
                    RetBln = True
                End If
            End If
        Catch ex As Exception
        End Try
        Return RetBln
    End Function

    ''' <summary>
    ''' Passes 1 as the second argument, the selector GetFRTDateOrTime uses for the time part (0
    ''' gives the date part), so this returns the hhmmss-style integer or -1 when none is available.
    ''' </summary>
    Public Function GetRegInputTime() As Integer
        Dim IntRet As Integer
        IntRet = -1
        Try
            IntRet = NSDRKCGetTime2(CstIntPub_FRT_RegKeyWrite, 1, GetLicenseFileName())
        Catch ex As Exception
        End Try
        Return IntRet
    End Function

    ' ''' <summary>指定されたレジストリーキーが正当であれば、レジストリーキーの
    ' ''' 書き込まれた日付を返す</summary>  
    Public Function IsInputRegKeyOk(ByRef IntRef_Found() As Short, _
                ByRef DateRef_Date As Date) As Date
        ' Copies the four key parts to a work array and zeroes the caller's array, so a rejected
        ' key leaves zeros and a result one day before DateRef_Date, while an accepted key gets
        ' the four check results written back and DateRef_Date returned as is.
        Dim IntWkFound() As Short
        Dim dtRet As Date
        ' Stays the default Date if DateAdd throws, for example when DateRef_Date is Date.MinValue
        ' and one day earlier is out of range.
        dtRet = New Date
        Try
            Dim IntIC As Integer
            ReDim IntWkFound(3)
            dtRet = DateAdd(DateInterval.Day, -1, DateRef_Date)
            For IntIC = 0 To 3
                ' IntRef_Found needs at least four elements; with fewer, the exception is
                ' swallowed and the earlier-visited parts stay zeroed with the day-before result.
                IntWkFound(IntIC) = IntRef_Found(IntIC)
                IntRef_Found(IntIC) = 0
            Next
            If IsRegKeyCheck(IntWkFound(0), IntWkFound(1), IntWkFound(2), IntWkFound(3)) <> 0 Then
                ' CShort throws if a check result is outside the Short range; the Catch then keeps
                ' the parts already set and returns the day-before result.
                IntRef_Found(0) = CShort(IsRegKeyCheck0(IntWkFound(0), IntWkFound(1), IntWkFound(2), IntWkFound(3)))
                IntRef_Found(1) = CShort(IsRegKeyCheck1(IntWkFound(0), IntWkFound(1), IntWkFound(2), IntWkFound(3)))
                IntRef_Found(2) = CShort(IsRegKeyCheck2(IntWkFound(0), IntWkFound(1), IntWkFound(2), IntWkFound(3)))
                IntRef_Found(3) = CShort(IsRegKeyCheck3(IntWkFound(0), IntWkFound(1), IntWkFound(2), IntWkFound(3)))
                dtRet = DateRef_Date
            End If
        Catch ex As Exception
        End Try
        Return dtRet
    End Function

    ''' <summary>初期起動基準日ファイルの作成</summary>
    Public Function MakeFirstRunningTimeFile() As Boolean
        ' Returns True once the make call has run, whatever it returns, and False only if an
        ' exception occurs.
        Dim BlnRet As Boolean
        BlnRet = False
        Try
            Dim IntRet As Integer
            Dim StrWkFolder As String
            Dim StrWkFileFullName As String
            IntRet = 0
            StrWkFileFullName = GetLicenseFileName()
            StrWkFolder = GetFullPathFolder(StrWkFileFullName)
            ' The folder is created first because the native call is given only the file path.
            CreateFolder(StrWkFolder)
            IntRet = NSDRKCMakeDATE2(GetLicenseFileName())
            BlnRet = True
        Catch ex As Exception
        End Try
        Return BlnRet
    End Function

    ''' <summary>日付（時刻）を返す</summary>
    ''' <param name="IntRef_TimeKind">日付の種類</param>
    ''' <param name="DateRef_Ret">取得した日時</param>
    ''' <returns>取得できればTrue</returns>
    Public Function GetFRTDateOrTime(ByRef IntRef_TimeKind As Integer, ByRef DateRef_Ret As DateTime) As Boolean
        GetFRTDateOrTime = False
        Dim Cinfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        Dim IntWkTime As Integer
        Try
            Dim StrWkHH As String
            Dim StrWkMM As String
            Dim StrWkSS As String
            Dim StrWkYYYY As String
            Dim StrWkMonth As String
            Dim StrWkDay As String
            Dim StrWkDate As String
            Dim StrWkYMD As String
            ' The invariant culture makes IsDate and CDate read the yyyy/MM/dd HH:mm:ss strings
            ' built below the same way on any machine; the Finally block puts the saved culture
            ' back even after an exception.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

            Select Case IntRef_TimeKind
                Case CstIntPub_FRT_MakeFile, CstIntPub_FRT_LastWriteFile, CstIntPub_FRT_StartProgram, CstIntPub_FRT_RegKeyWrite
                    ' Selector 0 fetches the date as one integer of the form yyyymmdd; a shorter
                    ' value is left-padded with zeros to eight digits before it is split into
                    ' year, month and day.
                    IntWkTime = NSDRKCGetTime2(IntRef_TimeKind, 0, GetLicenseFileName())
                    If IntWkTime <> -1 Then
                        StrWkDate = Right("00000000" & IntWkTime, 8)
                        StrWkYYYY = Left(StrWkDate, 4)
                        StrWkMonth = Mid(StrWkDate, 5, 2)
                        StrWkDay = Right(StrWkDate, 2)
                        StrWkDate = StrWkYYYY & "/" & StrWkMonth & "/" & StrWkDay
                        ' The time is fetched only after the date part parses. True is returned
                        ' only when both parts combine into a valid DateTime; otherwise
                        ' DateRef_Ret keeps its previous value.
                        If IsDate(StrWkDate) Then
                            StrWkYMD = StrWkDate
                            IntWkTime = NSDRKCGetTime2(IntRef_TimeKind, 1, GetLicenseFileName())
                            If IntWkTime <> -1 Then
                                ' Pads the time to six digits, so a morning value such as 93005
                                ' becomes 093005 and splits into 09:30:05.
                                StrWkDate = Right("000000" & IntWkTime, 6)
                                StrWkHH = Left(StrWkDate, 2)
                                StrWkMM = Mid(StrWkDate, 3, 2)
                                StrWkSS = Right(StrWkDate, 2)
                                StrWkDate = StrWkHH & ":" & StrWkMM & ":" & StrWkSS
                                If IsDate(StrWkYMD & " " & StrWkDate) Then
                                    DateRef_Ret = CDate(StrWkYMD & " " & StrWkDate)
                                    GetFRTDateOrTime = True
                                End If
                            End If
                        End If
                    End If
                Case Else
                    '指定エラー
            End Select

        Catch ex As Exception

        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = Cinfo
        End Try
    End Function

    ''' <summary>日付を返す</summary>
    ''' <param name="IntRef_DayKind">日付の種類</param>
    ''' <param name="DateRef_Ret">取得した日付</param>
    ''' <returns>取得できればTrue</returns>
    Public Function GetFRTDate(ByRef IntRef_DayKind As Integer, ByRef DateRef_Ret As DateTime) As Boolean
        ' Decodes the date part the same way as GetFRTDateOrTime, but without switching culture,
        ' so the yyyy/MM/dd string is parsed under the current thread culture.
        Dim IntWkDay As Integer
        GetFRTDate = False
        Try
            Dim StrWkMonth As String
            Dim StrWkDay As String
            Dim StrWkDate As String
            Dim StrWkYYYY As String
            Select Case IntRef_DayKind
                Case CstIntPub_FRT_MakeFile, CstIntPub_FRT_LastWriteFile, CstIntPub_FRT_StartProgram, CstIntPub_FRT_RegKeyWrite
                    IntWkDay = NSDRKCGetTime2(IntRef_DayKind, 0, GetLicenseFileName())
                    If IntWkDay <> -1 Then
                        StrWkDate = Right("00000000" & IntWkDay, 8)
                        StrWkYYYY = Left(StrWkDate, 4)
                        StrWkMonth = Mid(StrWkDate, 5, 2)
                        StrWkDay = Right(StrWkDate, 2)
                        StrWkDate = StrWkYYYY & "/" & StrWkMonth & "/" & StrWkDay
                        If IsDate(StrWkDate) Then
                            DateRef_Ret = CDate(StrWkDate)
                            GetFRTDate = True
                        End If
                    End If
                Case Else
                    '指定エラー

            End Select

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing if any step throws, and the date routines pass whatever this returns
    ''' straight to the library.
    ''' </summary>
    Private Function GetLicenseFileName() As String
        Dim strRet As String
        strRet = Nothing
        Try
            Dim strPubFirstRunningTimeFileFolder As String = Nothing
            Dim strAppName As String = Nothing
            Dim strProgramID As String = Nothing
            Dim strProgramName As String = Nothing

            'フォルダを探す
            Call Mdl_ProgramRegKeyCheck.Fnc_GetAppAndProgramFloderName(strAppName, strProgramName, strProgramID)
            ' The file lives under the machine-wide common application data folder, in one
            ' subfolder per application name and program name.
            strPubFirstRunningTimeFileFolder = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) _
                                             & "\" & strAppName & "\" & strProgramName

            '単体起動モードであるかどうか？ここのモードであるかどうかは起動後変わることはない
            If Not Mdl_ProgramRegKeyCheck.IsSingleProgramKey() Then
                strRet = strPubFirstRunningTimeFileFolder & "\" & StrPub_LicenseCheckFileName & ".FRT"
            Else
                'レジストリキーはプログラムれべるの物をみる
                strRet = strPubFirstRunningTimeFileFolder & "\" & strProgramID & ".FRT"
            End If
        Catch ex As System.Exception

        End Try

        Return strRet
    End Function

End Module
