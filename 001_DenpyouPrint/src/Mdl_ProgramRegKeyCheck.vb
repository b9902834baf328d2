''' <summary>
''' プログラムのレジストリキー（ライセンス）の確認と起動情報
''' </summary>
''' <remarks>
''' キーの判定は NSDACP6_64.dll（Mdl_ACP64）が行う。DLL が無いときはどのキーも正しくないと判定され、
''' プログラムは試用状態（BlnPub_SampleProgram = False）で動く。
''' </remarks>
Module Mdl_ProgramRegKeyCheck

    ''' <summary>
    ''' レジストリキーが登録されたか（True = 登録済み、False = 試用状態）
    ''' </summary>
    Public BlnPub_SampleProgram As Boolean = False

    ''' <summary>
    ''' 起動したプログラムのライセンス情報（試用では SFrm_RegKeyInput で選んだ種類が入る）
    ''' </summary>
    Public ClsPub_PG_RUN_INFO As New NSDPGName.NSD_PG_INFO

    ''' <summary>
    ''' 登録コード（２番目のコード）の文字コード
    ''' </summary>
    Public IntPub_RegKey() As Integer = Nothing

    ''' <summary>
    ''' 登録コード（２番目のコード）の文字数
    ''' </summary>
    Public IntPub_RegKey2Len As Integer = 0

    ''' <summary>
    ''' レジストリキーの入力を間違えた回数
    ''' </summary>
    Public IntPub_RegKeyRetryCount As Integer = 0

    ''' <summary>
    ''' レジストリキーの入力を間違えてよい回数（3～5）
    ''' </summary>
    Public IntPub_RegKeyRetryMaxCount As Integer = 3

    ''' <summary>
    ''' プログラムが登録された日付
    ''' </summary>
    Public DatePub_OkProgramDate As Date

    ''' <summary>
    ''' レジストリキーを書き込んだ日付
    ''' </summary>
    Public DatePub_RegkeyDate As Date

    ''' <summary>
    ''' このコンピュータの名前
    ''' </summary>
    Public StrPub_MyConputerName As String = Nothing

    ''' <summary>
    ''' コマンドラインの値（0 番目はプログラムのパス）
    ''' </summary>
    Public StrPub_PgCommandLineValue() As String = Nothing

    ''' <summary>
    ''' コマンドラインの値の数
    ''' </summary>
    Public IntPub_PgCommandLineValueCount As Integer = 0

    ''' <summary>
    ''' コマンドラインの設定なしの確認値
    ''' </summary>
    Public IntPub_PgLoaderCheckValue_Minus1 As Integer = -1

    ''' <summary>
    ''' コマンドラインで起動されたときの設定値
    ''' </summary>
    Public IntPub_PgLoaderSetNoValue_01 As Integer = 1
    ''' <summary>
    ''' The fourth value is 5, not 4, so comparisons should use the field rather than a number taken
    ''' from its name.
    ''' </summary>
    Public IntPub_PgLoaderSetNoValue_02 As Integer = 2
    Public IntPub_PgLoaderSetNoValue_03 As Integer = 3
    Public IntPub_PgLoaderSetNoValue_04 As Integer = 5

    ''' <summary>
    ''' 単体起動のレジストリキーか（起動後は変わらない）
    ''' </summary>
    Private BlnMdl_SingleProgramKey As Boolean = False

    ''' <summary>
    ''' 一つのライセンスファイル（.DAT と .NAME）
    ''' </summary>
    Public Class NSD_R_LIST_INFO
        ''' <summary>
        ''' Both paths are set together and differ only in extension, because the .DAT path is made
        ''' from the .NAME path.
        ''' </summary>
        Public StrCls_DAT_File As String = Nothing
        Public StrCls_NAME_File As String = Nothing
    End Class

    ''' <summary>
    ''' レジストリキーの登録画面を表示する
    ''' </summary>
    ''' <param name="DateVal_Now">起動した日時</param>
    ''' <param name="IntVal_SerialNo">プログラムのシリアル番号</param>
    ''' <param name="IntVal_SerialNoDummy">プログラムのシリアル番号（ダミー）</param>
    ''' <param name="BlnVal_AddLicense">True = アップグレードレジストリキーの登録</param>
    ''' <param name="BlnVal_SingleProgramKey">True = 単体起動のレジストリキー</param>
    ''' <returns>True = レジストリキーが登録された</returns>
    Public Function Fnc_RegInputShow(ByVal DateVal_Now As Date, ByVal IntVal_SerialNo As Integer, ByVal IntVal_SerialNoDummy As Integer,
                                     ByVal BlnVal_AddLicense As Boolean, ByVal BlnVal_SingleProgramKey As Boolean) As Boolean
        ' The result is BlnPub_SampleProgram read after the dialog closes, so it is True only if
        ' the flag was set while the dialog ran, and the dialog's DialogResult is not looked at.
        ' Any exception, such as an unreadable program folder, skips the dialog and returns False.
        Fnc_RegInputShow = False
        Try
            ' Stored first, so IsSingleProgramKey gives this value while the dialog runs and
            ' afterwards. It is set even when the rest fails.
            BlnMdl_SingleProgramKey = BlnVal_SingleProgramKey

            'プログラムの横にあるライセンスファイル（.NAME と同名の .DAT）
            Dim ClsLoc_RList As New ArrayList
            Using ClsLoc_File As New NSDFile
                Dim StrLoc_Path As String = ClsLoc_File.GetMyPath
                ' Only the program's own folder is searched, not its subfolders. A .NAME file
                ' without a .DAT beside it is left out, so RList may be empty.
                For Each StrLoc_Name As String In System.IO.Directory.GetFiles(StrLoc_Path, "*.NAME")
                    ' For example, "a.NAME" in that folder is paired with "a.DAT".
                    Dim StrLoc_Dat As String = System.IO.Path.ChangeExtension(StrLoc_Name, ".DAT")
                    If ClsLoc_File.IsFile(StrLoc_Dat) Then
                        Dim ClsLoc_RInfo As New NSD_R_LIST_INFO
                        ClsLoc_RInfo.StrCls_DAT_File = StrLoc_Dat
                        ClsLoc_RInfo.StrCls_NAME_File = StrLoc_Name
                        ClsLoc_RList.Add(ClsLoc_RInfo)
                    End If
                Next
            End Using

            Using ClsLoc_RegKeyInput As New SFrm_RegKeyInput
                With ClsLoc_RegKeyInput
                    ' The dialog is given the system name as its title, the upgrade flag and the
                    ' pair list, and it is disposed when the Using block ends.
                    .MyTitle = StrPub_SystemName
                    .AddLicense = BlnVal_AddLicense
                    .RList = ClsLoc_RList
                    Call .ShowDialog()
                End With
            End Using

            Fnc_RegInputShow = BlnPub_SampleProgram
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' レジストリキーを確認する
    ''' </summary>
    ''' <param name="IntVal_SerialNo">プログラムのシリアル番号</param>
    ''' <param name="StrVal_RegKey">入力されたレジストリキー（半角小文字の16進数４つを"-"でつないだもの）</param>
    ''' <param name="StrVal_Key2">登録コード（BlnVal_Write = True のとき）</param>
    ''' <param name="StrVal_Name">お客様の氏名もしくは会社名（BlnVal_Write = True のとき）</param>
    ''' <param name="DateVal_Date">確認する日時</param>
    ''' <param name="BlnVal_Write">True = 正しければ登録日時を書き込む</param>
    ''' <param name="ClsVal_RList">ライセンスファイルの一覧</param>
    ''' <returns>正しいキーなら DateVal_Date、それ以外は DateVal_Date の前日</returns>
    Public Function Fnc_InputRegKeyCheck(ByVal IntVal_SerialNo As Integer, ByVal StrVal_RegKey As String, ByVal StrVal_Key2 As String, ByVal StrVal_Name As String,
                                         ByVal DateVal_Date As Date, ByVal BlnVal_Write As Boolean, ByVal ClsVal_RList As ArrayList) As Date
        ' Every failure returns the day before DateVal_Date, so callers tell success by comparing
        ' the result with the date they passed. Trim turns Nothing into "", which splits into one
        ' part and fails.
        Dim DtRet As Date = DateAdd(DateInterval.Day, -1, DateVal_Date)
        Try
            Dim StrLoc_Part() As String = Trim(StrVal_RegKey).Split("-"c)
            ' For example, "1a2b-3c4d-0000-ffff" gives four parts, while three or five parts fail.
            If StrLoc_Part.Length <> 4 Then Exit Try

            Dim ShoLoc_Found(3) As Short
            For IntLoc As Integer = 0 To 3
                ' Each part is read as hexadecimal into a Short, taking up to four digits in
                ' either case. Values 8000 to ffff come out negative, so "ffff" gives -1. Five
                ' digits, a sign, a "0x" prefix, spaces or an empty part fail.
                If Short.TryParse(StrLoc_Part(IntLoc), Globalization.NumberStyles.AllowHexSpecifier, Nothing, ShoLoc_Found(IntLoc)) = False Then Exit Try
            Next

            'キーの判定は DLL が行う
            DtRet = IsInputRegKeyOk(ShoLoc_Found, DateVal_Date)

            ' The registration time is written only when the check returned exactly DateVal_Date
            ' and writing was asked for. DatePub_RegkeyDate is then the checked date.
            If DtRet = DateVal_Date AndAlso BlnVal_Write = True Then
                Call SetRegInputTime()
                DatePub_RegkeyDate = DateVal_Date
            End If
        Catch ex As Exception

        End Try
        Return DtRet
    End Function

    ''' <summary>
    ''' 設定ファイルを置くフォルダ名を取得する
    ''' </summary>
    ''' <param name="StrRef_AppFolderName">アプリケーション（会社）のフォルダ名</param>
    ''' <param name="StrRef_ProgramFolderName">プログラム（システム）のフォルダ名</param>
    ''' <param name="StrRef_ProgramID">プログラムのファイル名（拡張子なし）</param>
    ''' <returns>True = 取得できた</returns>
    Public Function Fnc_GetAppAndProgramFloderName(ByRef StrRef_AppFolderName As String, ByRef StrRef_ProgramFolderName As String, ByRef StrRef_ProgramID As String) As Boolean
        Fnc_GetAppAndProgramFloderName = False
        Try
            ' The order is the company name, else the assembly name, then the system name, else
            ' the executable name, the same order GetPgCommonDataFolder uses for its folders.
            ' False is returned only if a lookup throws, and any ByRef values already set stay.
            StrRef_AppFolderName = My.Application.Info.CompanyName
            If String.IsNullOrEmpty(StrRef_AppFolderName) Then
                StrRef_AppFolderName = My.Application.Info.AssemblyName
            End If
            StrRef_ProgramID = Mdl_FileFolder.GetAppName()
            StrRef_ProgramFolderName = StrPub_SystemName
            If String.IsNullOrEmpty(StrRef_ProgramFolderName) Then
                StrRef_ProgramFolderName = StrRef_ProgramID
            End If
            Fnc_GetAppAndProgramFloderName = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' 単体起動のレジストリキーか
    ''' </summary>
    ''' <returns>True = 単体起動（プログラムごとのライセンス）</returns>
    Public Function IsSingleProgramKey() As Boolean
        ' This is False until Fnc_RegInputShow has stored the caller's flag.
        Return BlnMdl_SingleProgramKey
    End Function

    ''' <summary>
    ''' 登録コードの表示を初期化する
    ''' </summary>
    ''' <param name="Pic">登録コードを表示するピクチャーボックス</param>
    Public Sub Init(ByVal Pic As PictureBox)
        Try
            ' Code, length and picture are cleared together, and Fnc_SetRegNo2 sets all three
            ' again.
            IntPub_RegKey = Nothing
            IntPub_RegKey2Len = 0
            Pic.Image = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 登録コード（２番目のコード）を作り、ピクチャーボックスに描く
    ''' </summary>
    ''' <param name="Pic">登録コードを表示するピクチャーボックス</param>
    ''' <returns>True = 描けた</returns>
    Public Function Fnc_SetRegNo2(ByVal Pic As PictureBox) As Boolean
        Fnc_SetRegNo2 = False
        Try
            ' Eight characters are drawn from the 31-character constant. Rnd() is below 1, so
            ' Int(Rnd() * 31) lies in 0 to 30 and always indexes it. Randomize seeds from the
            ' system timer, so each call normally gives a new code.
            Const CstStrLoc_Chars As String = "23456789abcdefghjkmnpqrstuvwxyz"
            Dim StrLoc_Code As String = ""
            Randomize()
            IntPub_RegKey2Len = 8
            ReDim IntPub_RegKey(IntPub_RegKey2Len - 1)
            For IntLoc As Integer = 0 To IntPub_RegKey2Len - 1
                Dim ChrLoc As Char = CstStrLoc_Chars(CInt(Int(Rnd() * CstStrLoc_Chars.Length)))
                ' IntPub_RegKey keeps character codes, not characters, so "a" is stored as 97. Its
                ' length always equals IntPub_RegKey2Len.
                IntPub_RegKey(IntLoc) = AscW(ChrLoc)
                StrLoc_Code &= ChrLoc
            Next

            ' The bitmap matches the box's client area and is at least 1 by 1, since Bitmap throws
            ' on a zero size. It stays outside the Using because the PictureBox keeps showing it.
            Dim BmpLoc As New Bitmap(Math.Max(1, Pic.ClientSize.Width), Math.Max(1, Pic.ClientSize.Height))
            Using g As Graphics = Graphics.FromImage(BmpLoc), FntLoc As New Font(FontFamily.GenericMonospace, 36, FontStyle.Bold)
                g.Clear(Color.White)
                ' The 36-point bold text at 20,40 may run past a small box and be cut off.
                g.DrawString(StrLoc_Code, FntLoc, Brushes.Black, 20, 40)
            End Using
            Pic.Image = BmpLoc
            Fnc_SetRegNo2 = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' 文字列の複製を返す
    ''' </summary>
    ''' <param name="StrVal">複製する文字列</param>
    ''' <returns>複製（Nothing のときは Nothing）</returns>
    Public Function CloneStringValue(ByVal StrVal As String) As String
        ' Nothing is returned early because String.Copy throws on Nothing.
        If StrVal Is Nothing Then Return Nothing
        Return String.Copy(StrVal)
    End Function

End Module
