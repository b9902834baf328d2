' Sets up the registration form when it loads, either as a standalone program or when opened by a
' caller, which BlnCls_CallDenpyouInput tells apart. In standalone mode the load runs system
' initialisation, the start-up and licence checks, and may close or restart the application before
' any screen setup is done. In called mode it only hides the menu items for ending, visibility and
' help. Both paths then resolve the table and data-file info, build the search key combo and the
' search text boxes, measure font ratios, apply display sizing and centre the form. The Activated
' handler relies on Load clearing BlnCls_Start so that the first text box gets focus once.
Imports VB = Microsoft.VisualBasic

Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wraps BlnCls_CallDenpyouInput, which Load reads at its start to choose its path, so a value
    ''' set after the form has loaded does not change how it was initialised.
    ''' </summary>
    Public Property CallDenpyouIn() As Boolean
        Get
            CallDenpyouIn = BlnCls_CallDenpyouInput
        End Get
        Set(value As Boolean)
            BlnCls_CallDenpyouInput = value
        End Set
    End Property

    ''' <summary>起動時にフォーカスが設定される（画面が最小化から再表示される場合と、キー送信された場合も行われる）</summary>
    Private Sub SFrm_Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Load sets BlnCls_Start to False, so only the first activation after loading moves
            ' focus; later activations, such as restoring from minimised, leave focus where it is.
            If BlnCls_Start = False Then
                BlnCls_Start = True

                ' If the text box array is empty or unset, the exception is caught and no control
                ' is focused.
                Cls_CtrlInfo.Cls_TextBox(0).SetTextBox.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>プログラムが開始された時に最初に行われる処理です。</summary>
    Private Sub SFrm_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim BeginTime As Date
        Dim Int_No As Integer
        Dim Int_DummyNo As Integer
        Dim TmpPgInfo As ClsSystemMain.NSDPgInfo
        Dim Str_ErrMsg As String

        Dim Int_I As Integer

        Try
            ' The standalone path runs the shared system setup; in called mode it is skipped.
            If BlnCls_CallDenpyouInput = False Then
                SetStartResetFlag()

                SetSystemLProgramName(CstClsStr_SystemName)

                'ファイル名(拡張子を除く)をシステムプログラム名として設定します。
                System_Initialize(CstClsStr_SystemName, True)

                'システムのタイトル名を設定します。
                SetMsgAppTitleName(CstClsStr_SystemName)
            End If

            ' Both flags are cleared first, so they are True only when one of the exit branches
            ' below sets them.
            BlnCls_Restart = False
            BlnCls_Form1_FormClosing = False

            Call Init_PGControl(Me)

            ' Re-arms the one-time focus step in the Activated handler.
            BlnCls_Start = False

            If BlnCls_CallDenpyouInput = False Then

                '起動できるか判定して
                '||=======================================================================
                '||  プログラムレジストリキーのチェックと日付チェック
                '||=======================================================================
                StrPub_PgCommandLineValue = System.Environment.GetCommandLineArgs
                ' GetCommandLineArgs includes the executable path as element 0, so with no
                ' arguments the array has upper bound 0 and the count is 1.
                IntPub_PgCommandLineValueCount = StrPub_PgCommandLineValue.GetUpperBound(0) + 1 '引数の数を取得
                IntPub_PgLoaderCheckValue_Minus1 = -1 '一般　引数なし
                IntPub_PgLoaderSetNoValue_01 = 1 '――――――――日付無制限
                IntPub_PgLoaderSetNoValue_02 = 2 '――――――――処理単位毎に日付有効
                IntPub_PgLoaderSetNoValue_03 = 3 '――――――――簡易版有効日付有効（単独起動可能）
                IntPub_PgLoaderSetNoValue_04 = 5 '――――――――単体起動プログラムの日付有効

                'デバッグ実行時はタスク終了する（関数終了時に処理）
                If Fnc_IsRunDebug() Then
                    End
                End If

                SplashScreen1.SetInitMessage("IMAGE OFF")
                SplashScreen1.SetInitMessage("プログラムの初期データを読み込み中。")
                BeginTime = Now()

                Int_No = IntPub_ProgramSerialNo
                Int_DummyNo = IntPub_ProgramSerialNoDummy

                '****************************************************************************************************************
                '業種分類キー  RunMode
                '****************************************************************************************************************
                'ここではすべてFalseにしておくこと
                Fnc_RegInputShow(BeginTime, Int_No, Int_DummyNo, False, False)

                SplashScreen1.SetInitMessage("IMAGE ON")

                Call Pg_Initialize(Me, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)  '１）アプリケーション、データファイル名の設定及び、Table.xmlの読み込みを行います。
                '               None              '指定しない（アプリケーション、データファイル名の設定及び、Table.xmlの読み込みは行わない）
                '               PG_DataWrite      '元データ入力プログラム 
                '               PG_DataProduction '帳票作成プログラム 

                '要注意
                '起動用プログラムに設定される初期データを設定します。
                If SetDefaultPgInfo(SplashScreen1, ClsPub_PgInfo) = -2 Then

                    ' The flags are set before Close because Close raises the form's closing
                    ' events straight away, and those events then see a restart that does not save
                    ' the program ini.
                    BlnCls_Restart = True
                    BlnCls_WriteProgramIni_NotSave = True
                    NSDMsgBox("プログラムを再起動します。")
                    Me.Close()

                    Application.Restart()

                    Exit Sub
                End If

                'NSDPgInfoをクローンを渡すとKeyValueがクローンされてしまうため
                TmpPgInfo = ClsPub_PgInfo

                'マスターメイン情報データにアクセスできない場合プログラムを終了する
                If IsSetOkMainDataFolder(TmpPgInfo, False, NSDPGName.NSD_ANY_CLIENT.NSD_OK_CLIENT_STYLE.STYLE_NoCheck) = False Then
                    ' When the main data folder can't be reached, RunKanriPg is called first; the
                    ' form then closes with the same flags as the restart path, but without
                    ' Application.Restart.
                    RunKanriPg()

                    BlnCls_Restart = True
                    BlnCls_WriteProgramIni_NotSave = True

                    'プログラムを終了する
                    Me.Close()

                    Exit Sub
                End If

                With ClsPub_PG_RUN_INFO
                    ' Only the two low-client types stop the load; the Standard group and any
                    ' other value fall through and setup continues.
                    Select Case .Int32_Priority01

                        Case ClsSystem_Info.ENM_PowerCenterType.ProCenter_under10Client, ClsSystem_Info.ENM_PowerCenterType.ProCenter_under3Client
                            '簡易版有効日付有効（単独起動可能）
                            '***********************************
                            '単独起動可能な簡易版で終了

                            Str_ErrMsg = "現在お使いのライセンスキー（レジストリキー）は簡易版のため、この機能はご利用いただけません。"
                            Str_ErrMsg = Str_ErrMsg & vbNewLine
                            Str_ErrMsg = Str_ErrMsg & "アップグレード用のライセンスキーをご購入いただくことで、すべて利用可能になります。"

                            BlnCls_Restart = True
                            BlnCls_WriteProgramIni_NotSave = True
                            ' The splash is switched to VISIBLE OFF while the message box is open
                            ' and back to VISIBLE ON before the form closes.
                            SplashScreen1.SetInitMessage("VISIBLE OFF")

                            NSDMsgBox(Str_ErrMsg)

                            SplashScreen1.SetInitMessage("VISIBLE ON")
                            Me.Close()

                            Exit Sub

                        Case ClsSystem_Info.ENM_PowerCenterType.Standard,
                             ClsSystem_Info.ENM_PowerCenterType.Standard_Visible_Info,
                             ClsSystem_Info.ENM_PowerCenterType.StandardClient5,
                             ClsSystem_Info.ENM_PowerCenterType.StandardCleint5_Visible_Info,
                             ClsSystem_Info.ENM_PowerCenterType.StandardClientN,
                             ClsSystem_Info.ENM_PowerCenterType.StandardClientN_Visible_Info

                        Case Else

                    End Select
                End With

                SplashScreen1.SetInitMessage("IMAGE ON")
            Else
                '業種分類キー  RunMode
                ToolStripSeparator1.Visible = False
                ' In called mode the ending, visibility and help menu items are hidden and
                ' disabled, so the form can't end the program or change those settings on its own.
                TSMI_End.Visible = False
                TSMI_End.Enabled = False
                TSMI_Visible.Visible = False
                TSMI_Visible.Enabled = False
                TSMI_HELP.Visible = False
                TSMI_HELP.Enabled = False
            End If

            ' Resets the read data ID so no earlier record counts as loaded.
            IntCls64_ReadDataID = 0

            StrCls_IME_KanaFilePath = GetAppDataFolder()

            ' A new table object is created only when none exists yet; an existing one is reused
            ' as it is.
            If ClsPub_Table Is Nothing Then
                ClsPub_Table = New NSDSystemTable
            End If
            StrCls_MyTableName = ClsPub_Table.TableName.Tbl_PBInfo

            ' For a table name such as "X台帳", the list name becomes "X" and the window title
            ' becomes "X台帳登録".
            StrCls_MyTableListName = StrCls_MyTableName.Replace("台帳", "")

            Me.Text = StrCls_MyTableName & "登録"

            If BlnCls_CallDenpyouInput = False Then
                Using InitFile As New Cls_Main_Init()

                    InitFile.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, ClsPub_PgInfo.Str_SystemClientDataFolder, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
                    '                Cls_Main_Init.NSD_Program_Style.None              'すでに初期化処理が完了した状態として処理を行う
                    '                Cls_Main_Init.NSD_Program_Style.PG_DataWrite      '元データ入力プログラム 
                    '                Cls_Main_Init.NSD_Program_Style.PG_DataProduction '帳票作成プログラム 

                End Using
            End If

            Cls_FileInfo = ClsPub_DataFile.GetFileInfo(ClsPub_Table.TableName.Tbl_PBInfo)

            ' Finds the position in UseTableName whose FileNo matches this table's file; with no
            ' match, IntCls_MainTableNo keeps whatever value it already had.
            For Int_I = 0 To ClsPub_DataFile.UseTableName.Count - 1

                If Cls_FileInfo.FileNo = CType(ClsPub_DataFile.UseTableName.Item(Int_I), NSDDataFile.NSD_DataFileInfoName).FileNo Then

                    IntCls_MainTableNo = Int_I
                    Exit For
                End If
            Next Int_I

            '入力後処理クラス作成
            If ClsPub_SystemTableWrite Is Nothing Then
                ' The write object is created only when missing, so an existing instance keeps its
                ' state.
                ClsPub_SystemTableWrite = New NSDSystemTableWrite
                ClsPub_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
            End If

            Call SetHelpList(True)                                                                      ' ヘルプ情報を設定します
            Call SetOtherFormInfo(True)                                                                 ' 他のフォーム情報を設定します（ヘルプ、検索の起動スイッチが作成されます）
            ' Fills SngCls_FontRate, which must exist before the display font size is applied at
            ' the end of Load.
            SetTextBoxInitInfo()                                                                        ' テキストボックスの初期情報を設定します

            SetSearchKeyName()

            ' コントロールの初期化
            Call Init_Control()

            ' 表示サイズ（フォント、項目サイズ等）に関する情報の初期化
            Using InitState As New NSDClass.NSD_ControlStateInfo

                ' Captures each control's starting state; the scaling below works from these
                ' values.
                Call InitState.GetInitState(Me)                                                         ' 各コントロールの初期状態を取得
                'テキストボックス設定
                Call InitState.AddNotSizeChangeCtrl(NUD_DispData)                                       ' サイズの変更を行わないコントロールを追加   

                InitState.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)

                ' Stores the scale rate for the client's display size in SngPub_DispSizeRate.
                SngPub_DispSizeRate = InitState.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            RestTextStdFont()

            Using WindowsPos As New NSDClass.NSD_WindowsStartPosition
                WindowsPos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

            ' The saved search key index must be within the combo's item count; otherwise the
            ' exception goes to the handler at the end of Load.
            Cmb_SearchKeyName.SelectedIndex = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Int_Help_SearchKeyNo(IntCls_MainTableNo)

            ClearData(True)
            SetLbl_WriteMaxDataCount()

            SetBeforeSearchText()

            SetChecked_TSMI_Visible_Info()

            ChangeDispFontSize()

        Catch ex As Exception
            ' Any failure during setup is reported with its message and the form stays open.
            Call NSDMsgBox("画面の初期化中にエラーが発生しました。" & Environment.NewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the standard font on every main text box and then on every search text box, so both
    ''' arrays must already be built.
    ''' </summary>
    Private Sub RestTextStdFont()
        Dim Int_TextBox As Integer
        Dim Int_SearchTextBox As Integer

        Try
            With Cls_CtrlInfo
                For Int_TextBox = 0 To .Cls_TextBox.Length - 1

                    .Cls_TextBox(Int_TextBox).ResetStdFont()
                Next Int_TextBox

            End With

            For Int_SearchTextBox = 0 To Cls_SearchTextBox.Length - 1

                Cls_SearchTextBox(Int_SearchTextBox).ResetStdFont()
            Next Int_SearchTextBox

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>テキストボックスの初期情報を設定します</summary>
    Private Sub SetTextBoxInitInfo()
        Dim Int_I As Integer
        Dim Mb As System.Drawing.SizeF
        Dim Gh As Graphics

        Try

            ' Six entries, indices 0 to 5, one for each text size value cast to
            ' NSD_TEXT_INPUT_TEXT_SIZE.
            ReDim SngCls_FontRate(5)        ' フォント比率

            ' The small bitmap supplies a Graphics object for measuring text without drawing on
            ' screen.
            Using MemG As New Bitmap(50, 50)
                Gh = Nothing
                Try
                    Gh = Graphics.FromImage(MemG)

                    For Int_I = 0 To SngCls_FontRate.Length - 1
                        Using Fnt As New Font(Me.Font.FontFamily, GetTextFontSize(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize, CType(Int_I, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE)))
                            ' Each size is measured on the same sample of a Latin letter and a
                            ' full-width character, so the widths can be compared.
                            Mb = Gh.MeasureString("Aあ", Fnt)
                        End Using
                        SngCls_FontRate(Int_I) = Mb.Width
                    Next

                Catch ex As Exception

                Finally
                    ' The Graphics object is disposed in Finally, so it is released even when
                    ' measuring fails partway through.
                    If Gh Is Nothing = False Then
                        Gh.Dispose()
                        Gh = Nothing
                    End If
                End Try
            End Using

            ' Turns widths into ratios against entry 0, which keeps its raw width until every
            ' other entry has been divided; for widths 20, 25 and 30 the ratios become 1.25 and
            ' 1.5.
            For Int_I = SngCls_FontRate.Length - 1 To 1 Step -1
                SngCls_FontRate(Int_I) = SngCls_FontRate(Int_I) / SngCls_FontRate(0)
            Next

            ' Entry 0 is the base size, so its ratio is 1.
            SngCls_FontRate(0) = 1

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the search key combo with the search definitions marked for the help list, builds an
    ''' empty field record for every search definition, and creates enough search text boxes for the
    ''' search key with the most fields.
    ''' </summary>
    Private Sub SetSearchKeyName()
        Dim Int_I As Integer
        Dim Int_J As Integer
        Dim Int_FieldNameMax As Integer

        Try
            Cmb_SearchKeyName.Items.Clear()

            With Cls_FileInfo
                ' With no search definitions it exits here, so the field records and search text
                ' boxes keep their earlier contents.
                If .SearchInfo Is Nothing = True Then

                    Exit Sub
                End If

                For Int_I = 0 To .SearchInfo.Length - 1

                    If .SearchInfo(Int_I).SearchHelpDispInfo.DispHelpList(0) = True Then

                        ' The list grows to the search index, not to the item count, so an entry
                        ' that isn't shown leaves an unused slot.
                        ReDim Preserve Cls_HelpComboBoxList(Int_I)
                        Cls_HelpComboBoxList(Int_I) = New NSDSearchDataInfo.NSD_HelpSelsectDispInfo
                        Cls_HelpComboBoxList(Int_I).Cls_SearchDataNameInfo = .SearchInfo(Int_I)
                        Cls_HelpComboBoxList(Int_I).Name = CType(Cls_HelpComboBoxList(Int_I).Cls_SearchDataNameInfo.Name.Clone(), String)
                        ' Int_Index maps a combo item back to its search definition; if
                        ' definitions 0 and 2 are shown, combo items 0 and 1 carry Int_Index 0 and
                        ' 2.
                        Cls_HelpComboBoxList(Int_I).Int_Index = Int_I

                        Cmb_SearchKeyName.Items.Add(Cls_HelpComboBoxList(Int_I))
                    End If
                Next

                ' Selects the first key only when at least one definition was added.
                If Cmb_SearchKeyName.Items.Count <> 0 Then

                    Cmb_SearchKeyName.SelectedIndex = 0
                End If
            End With

            Int_FieldNameMax = 0

            Cls_SearchFieldInfo = Nothing
            With Cls_FileInfo
                ReDim Cls_SearchFieldInfo(.SearchInfo.Length - 1)
                For Int_I = 0 To .SearchInfo.Length - 1

                    Cls_SearchFieldInfo(Int_I) = New NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO

                    If Int_FieldNameMax < .SearchInfo(Int_I).FieldNames.Length - 1 Then

                        Int_FieldNameMax = .SearchInfo(Int_I).FieldNames.Length - 1
                    End If

                    ReDim Preserve Cls_SearchFieldInfo(Int_I).Item(.SearchInfo(Int_I).FieldNames.Length - 1)

                    For Int_J = 0 To .SearchInfo(Int_I).FieldNames.Length - 1

                        Cls_SearchFieldInfo(Int_I).Item(Int_J) = New NSDDataFile.NSD_SEARCH_KEY_FIELD_INFO

                        With Cls_SearchFieldInfo(Int_I).Item(Int_J)

                            .FieldName = CType(Cls_FileInfo.SearchInfo(Int_I).FieldNames(Int_J).Clone, String)
                            ' Each field starts with no search data; only the field name is
                            ' copied.
                            .SearchData = Nothing
                        End With
                    Next Int_J
                Next Int_I
            End With

            ' Sized to the upper bound, so the array holds Int_FieldNameMax + 1 boxes.
            ReDim Cls_SearchTextBox(Int_FieldNameMax)

            For Int_I = 0 To Cls_SearchTextBox.Length - 1

                Cls_SearchTextBox(Int_I) = New NSDTextBox

                ' Indices 0 to 4 are bound to Txt_Search01 to Txt_Search05 in order.
                Select Case Int_I

                    Case 0
                        Cls_SearchTextBox(Int_I).SetTextBox = Txt_Search01
                    Case 1
                        Cls_SearchTextBox(Int_I).SetTextBox = Txt_Search02
                    Case 2
                        Cls_SearchTextBox(Int_I).SetTextBox = Txt_Search03

                    Case 3
                        Cls_SearchTextBox(Int_I).SetTextBox = Txt_Search04
                    Case 4
                        Cls_SearchTextBox(Int_I).SetTextBox = Txt_Search05
                End Select

                ' Only the first search box is shown at first.
                Select Case Int_I
                    Case 0
                        'はじめのテキストボックス以外は表示を行わない
                    Case Else
                        Cls_SearchTextBox(Int_I).SetTextBox.Visible = False
                End Select

                Cls_SearchTextBox(Int_I).AddLabelCtrl(GB_Search, False)

                With Cls_SearchTextBox(Int_I)

                    .InputString = NSDTextBox.INPUT_STRING.ALL

                    .GotFocusSelectedText = True

                    .BackColorChange = True
                    .LabelColorChange = True

                    .SetToolStripStatusLabel = ToolStripStatusLabel1

                    .InputTextChangeWidth = False

                    .InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
                End With

                ' Handlers are attached each time this method runs, and every search box shares
                ' the same key handlers.
                AddHandler Cls_SearchTextBox(Int_I).SetTextBox.KeyDown, AddressOf Txt_SearchTextBox_KeyDown
                AddHandler Cls_SearchTextBox(Int_I).SetTextBox.PreviewKeyDown, AddressOf Txt_SearchTextBox_PreviewKeyDown

                Call InitControl_TextBox_SetStdInfo(Cls_SearchTextBox(Int_I))
            Next Int_I

        Catch ex As Exception

        End Try
    End Sub


    Private Sub SetImageList()
        Try

            ImageList1.Images.Clear()
            ImageList1.Images.Add(System.Drawing.Image.FromFile(""))

        Catch ex As Exception

        End Try
    End Sub
End Class
