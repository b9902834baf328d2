' Sets up and tears down the slip-entry form, which handles six waste-manifest slip kinds. Load
' initialises the system and checks the data folder, restarting or closing early when those checks
' fail. It then fills Cmb_DenpyouKind with one kind-control object per slip kind, runs each kind's
' setup in that same index order, and loads the setting slips and personal settings. Finally it
' either stays open for entry or, in command-line mode, prints from a layout file and closes.
' Closing asks for confirmation unless a restart or command run is in progress, then saves
' settings, detaches the per-kind event handlers and disposes the kind objects. Key, move and
' paint handlers map configured keys to close, new and print, and draw a one-pixel top border.
Imports ClsSystemMain.NSDPgInfo
Imports NSD_DenpyoDataInfo
Imports NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
Imports NSDClass.NSD_PrinterInfo
Imports NSDPGName.NSD_ANY_CLIENT
Imports NSDClass
Imports NSDSystemTableWrite
Imports NSDTextBox

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "初期設定"
    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every exception in the load path lands in the Catch at the end, which closes the form
        ' only in command-line mode; otherwise the form stays open, partly initialised.
        Try
            BlnCls_Restart = False
            SetStartResetFlag()
            SetSystemLProgramName(CstClsStr_SystemName)
            System_Initialize(CstClsStr_SystemName, True)
            SetMsgAppTitleName(CstClsStr_SystemName)

            ' The flag is False here and becomes True only on the restart and data-folder-failure
            ' paths below, where it makes FormClosing skip its Yes/No prompt.
            BlnCls_Restart = False
            Init_PGControl(Me)

            ' GetCommandLineArgs puts the executable path at element 0, so the count includes it:
            ' "app.exe a b c" gives an upper bound of 3 and a count of 4.
            StrPub_PgCommandLineValue = Environment.GetCommandLineArgs()
            IntPub_PgCommandLineValueCount = StrPub_PgCommandLineValue.GetUpperBound(0) + 1
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            IntPub_PgLoaderCheckValue_Minus1 = -1       'チェック用
            ' The four loader values are 1, 2, 3 and then 5, not 4.
            IntPub_PgLoaderSetNoValue_01 = 1            'コマンドライン起動時に設定する値
            IntPub_PgLoaderSetNoValue_02 = 2
            IntPub_PgLoaderSetNoValue_03 = 3
            IntPub_PgLoaderSetNoValue_04 = 5
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            If Fnc_IsRunDebug() = True Then
                End
            End If
            SplashScreen1.SetInitMessage("IMAGE OFF")
            SplashScreen1.SetInitMessage("プログラムの初期データを読み込み中。")

            Fnc_RegInputShow(Now(), IntPub_ProgramSerialNo, IntPub_ProgramSerialNoDummy, False, False)
            SplashScreen1.SetInitMessage("IMAGE ON")

            ' The program style is passed as the raw enum value 5 rather than by a named member.
            Pg_Initialize(Me, CType(5, Cls_Main_Init.NSD_Program_Style))

            ' A result of -2 restarts the application: the restart flag is set before Close so
            ' FormClosing does not prompt, and Exit Sub stops the rest of the load from running.
            If SetDefaultPgInfo(SplashScreen1, ClsPub_PgInfo) = -2 Then
                BlnCls_Restart = True
                NSDMsgBox("プログラムを再起動します。")
                Me.Close()
                Application.Restart()
                Exit Sub
            End If
            ' When the main data folder is not set up, RunKanriPg is launched and this form closes
            ' without prompting, again through the restart flag.
            If IsSetOkMainDataFolder(ClsPub_PgInfo, False, NSD_OK_CLIENT_STYLE.STYLE_NoCheck) = False Then
                RunKanriPg()
                BlnCls_Restart = True
                Me.Close()
                Exit Sub
            End If

            Select Case ClsPub_PG_RUN_INFO.Int32_Priority01
                Case 0
                    '======================
                Case 1
                    '======================
                Case Is >= 2
                    '======================
            End Select

            SplashScreen1.SetInitMessage("IMAGE ON")

            'データファイルのタイプ等を取得
            Using PgIn As New Cls_Main_Init()
                ' Reads the data file types from the system and client data folders in the
                ' PG_DataWrite style; the Using block disposes the initialiser straight after.
                PgIn.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder, ClsPub_PgInfo.Str_SystemClientDataFolder, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)
            End Using

            ' The shared table writer is created only when none exists yet, so an existing
            ' instance is reused rather than replaced.
            If ClsPub_SystemTableWrite Is Nothing Then
                ClsPub_SystemTableWrite = New NSDSystemTableWrite
                ClsPub_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
            End If

            ' Font ratios are measured before the combo and the per-kind controls are built.
            SetTextBoxInitInfo()
            ' The block below reads Items(0) through Items(5) directly, so the combo must already
            ' hold all six entries. If the fill failed, whose errors are swallowed, the indexing
            ' throws and the outer Catch ends the load.
            Init_DenpyouComboBox()

            'イメージファイルの取得
            Dim PgInfo As New NSD_DenpyoDataInfo
            ' The image file list is read once and handed to every slip-kind setup below.
            Dim StrFiles() As String = PgInfo.ReadDenpyouImageFileName

            Dim ClsInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
            With Cmb_DenpyouKind
                'マニフェスト 一般廃棄物
                ClsInfo = Nothing
                ClsInfo = .Items(0)
                Init_ManifestWastes(ClsInfo, StrFiles, True, False)

                'マニフェスト 産業廃棄物 A票 
                ClsInfo = Nothing
                ClsInfo = .Items(1)
                Init_ManifestIndustrialWaste_A_Nonstop(ClsInfo, StrFiles, True, False)

                'マニフェスト 産業廃棄物 A票(積替え) 
                ClsInfo = Nothing
                ClsInfo = .Items(2)
                Init_ManifestIndustrialWaste_A_Transshipment(ClsInfo, StrFiles, True, False)


                'マニフェスト 建設関連廃棄物  
                ClsInfo = Nothing
                ClsInfo = .Items(3)
                Init_ManifestIndustrialWaste_Construction_Relation_Waste(ClsInfo, StrFiles, True, False)

                'マニフェスト 産業廃棄物 A票 2 
                ClsInfo = Nothing
                ClsInfo = .Items(4)
                ' This kind is the only one given False as the third argument; the other five get
                ' True.
                Init_ManifestIndustrialWaste_A_Nonstop2(ClsInfo, StrFiles, False, False)

                'マニフェスト 事務系一般廃棄物
                ClsInfo = Nothing
                ClsInfo = .Items(5)
                Init_ManifestClericalWastes(ClsInfo, StrFiles, True, False)
            End With
            ' Per-kind control setup runs only after every kind object above has been initialised.
            Init_Control()

            Cmb_DenpyouKind.SelectedIndex = 0

            With New NSD_DenpyoDataInfo
                ' Failures while reading the setting slips are caught here, so the load still goes
                ' on to personal settings and the blank slip.
                Try
                    StrPub_DenpyouReadDataSettingPath = .Create_DenpyoSettingFileFolder(True)
                    '設定伝票の情報を取得
                    .ReadInfo_DenpyouSettingFileList(StrPub_DenpyouReadDataSettingPath, ClsPub_DenpyouSettingFileList, BlnPub_ResetStarting)

                    '設定伝票の値をコントロールにセット
                    Set_SettingFileList()
                Catch ex As Exception
                End Try
            End With

            '個人設定の情報を取得
            ReadMyInfoData()


            ' Load passes False here, while the new-data key handler passes True.
            Btn_New_Click_Sub(False)

            Dim StrValue() As String = Nothing
            ' Me.Close has no Exit Sub after it, so centering and the font-size change below still
            ' run on each path through this If.
            If CheckCommadLine(StrValue) = False Then
                Me.Close()
            ElseIf BlnPub_Command_Run = True Then
                ' Command-line printing is refused, with a message, when BlnPub_SampleProgram is
                ' False.
                If BlnPub_SampleProgram = False Then
                    NSDMsgBox("試用状態では、コマンドライン実行はできません。")
                Else
                    ' StrValue is expected to hold the layout file at index 0, one data value at
                    ' index 1 and the serial-print number at index 2. A shorter array throws into
                    ' the outer Catch.
                    If Read_DataLayoutFile(StrValue(0), True) = True Then
                        Dim StrDataSingle(0) As String
                        StrDataSingle(0) = StrValue(1)

                        ' A non-numeric value, or one beyond Integer range, throws here into the
                        ' outer Catch, which skips the rest of the load and closes the form.
                        Dim IntTmpRegNo As Integer = CLng(StrValue(2))
                        ' For example, "7" is kept as 7, while "12" or "-1" becomes 0. The kept
                        ' range 0–10 matches the eleven print patterns listed in Init_StdControl.
                        Select Case IntTmpRegNo     '連続印字の選択番号が適切な範囲から外れていたら0にする。
                            Case 0 To 10
                                '====================
                            Case Else
                                IntTmpRegNo = 0
                        End Select

                        DataRead(True, IntTmpRegNo, StrDataSingle)
                    End If
                End If
                ' Command mode always closes after the attempt, whether or not it printed.
                ' FormClosing then returns early without a prompt, and FormClosed skips saving
                ' settings.
                Me.Close()
            End If

            '位置を中央に
            Using PgPosition As New NSDClass.NSD_WindowsStartPosition
                PgPosition.SetPosition(Me, NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

            ChangeDispFontSize()
        Catch ex As Exception
            ' A load failure in command mode must not leave a window waiting for the user, so the
            ' form is closed.
            If BlnPub_Command_Run = True Then
                Me.Close()
            End If
        End Try
    End Sub


#Region "TextBoxのフォントサイズ 設定と取得"
    ''' <summary>
    ''' Fills SngCls_FontRate with the width of the sample text "Aあ" at each text-size level, scaled
    ''' so that level 0 is 1.
    ''' </summary>
    Private Sub SetTextBoxInitInfo()
        Try
            ' ReDim(5) gives six elements, indices 0 to 5, one per measured size level.
            ReDim SngCls_FontRate(5)
            ' The bitmap exists only to supply a Graphics object for MeasureString; nothing is
            ' drawn on it.
            Using BM As New Bitmap(50, 50)
                Dim G As Graphics = Nothing
                Try
                    G = Graphics.FromImage(BM)

                    Dim SiZeF As SizeF
                    For i As Integer = 0 To SngCls_FontRate.Length - 1
                        ' Each level's font size comes from GetTextFontSize for the current
                        ' display size and level i, using the form's own font family.
                        Using FntTmp As New Font(Me.Font.FontFamily, GetTextFontSize(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize, i))
                            SiZeF = G.MeasureString("Aあ", FntTmp)
                        End Using
                        SngCls_FontRate(i) = SiZeF.Width
                    Next
                Catch ex As Exception
                Finally
                    If G IsNot Nothing Then
                        G.Dispose()
                        G = Nothing
                    End If
                End Try
            End Using

            ' The loop runs downward so that element 0 keeps the raw base width until every other
            ' entry has been divided by it. For example, widths 20, 24 and 30 become 1, 1.2 and
            ' 1.5.
            For i As Integer = SngCls_FontRate.Length - 1 To 1 Step -1
                SngCls_FontRate(i) = SngCls_FontRate(i) / SngCls_FontRate(0)
            Next
            ' Element 0 is set last, once it is no longer needed as the divisor.
            SngCls_FontRate(0) = 1
        Catch ex As Exception

        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Command runs close without a prompt, and so does a set restart flag; otherwise the user must
    ''' confirm, and answering No cancels the close.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If BlnPub_Command_Run = True Then
                Exit Sub
            End If

            If BlnCls_Restart = False Then
                ' Button2 makes No the default button, so pressing Enter keeps the form open.
                If NSDMsgBox("終了します。" & vbNewLine & _
                             "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, Windows.Forms.MessageBoxDefaultButton.Button2, Nothing) = Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "終了イベント"

    ''' <summary>
    ''' Settings are saved only outside command mode. Cleanup then runs for every slip kind in the
    ''' combo, with each kind's handlers detached before that kind object is disposed.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If BlnPub_Command_Run = True Then
                '===================
            Else
                'WriteProgramIniのなかで、すべての情報の書き込みを行っている。
                WriteMyInfoData()
                ' The form's own existing comment notes that WriteProgramIni performs all of the
                ' writing; WriteMyInfoData runs just before it.
                WriteProgramIni(ClsPub_PgInfo, Nothing, Nothing, False)
            End If

            With Cmb_DenpyouKind
                Dim ClsInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                ' The handlers removed here are the same three TextBox and three CheckBox handlers
                ' per control, matched by AddressOf to this form's methods.
                For i As Integer = 0 To .Items.Count - 1
                    ClsInfo = .Items(i)
                    If ClsInfo IsNot Nothing Then
                        If ClsInfo.Cls_TextBox IsNot Nothing Then
                            For j As Integer = 0 To ClsInfo.Cls_TextBox.Length - 1
                                If ClsInfo.Cls_TextBox(j) IsNot Nothing Then
                                    RemoveHandler ClsInfo.Cls_TextBox(j).Event_TextGotFocus, AddressOf TextBox_GotFocus
                                    RemoveHandler ClsInfo.Cls_TextBox(j).Event_TextChanged, AddressOf TextBox_TextChanged
                                    RemoveHandler ClsInfo.Cls_TextBox(j).Event_TextLostFocus, AddressOf TextBox_LostFocus
                                End If
                            Next
                        End If

                        If ClsInfo.Cls_CheckBox IsNot Nothing Then
                            For j As Integer = 0 To ClsInfo.Cls_CheckBox.Length - 1
                                If ClsInfo.Cls_CheckBox(j) IsNot Nothing Then
                                    RemoveHandler ClsInfo.Cls_CheckBox(j).Event_CheckBoxGotFocus, AddressOf CheckBox_GotFocus
                                    RemoveHandler ClsInfo.Cls_CheckBox(j).Event_CheckBoxCheckedChanged, AddressOf CheckBox_CheckedChanged
                                    RemoveHandler ClsInfo.Cls_CheckBox(j).Event_CheckBoxValidated, AddressOf CheckBox_Validated
                                End If
                            Next
                        End If
                        ' Dispose runs only after both handler arrays have been unhooked from this
                        ' form.
                        ClsInfo.Dispose()
                        ClsInfo = Nothing
                    End If
                Next
            End With

            If Cls_GB_Denpyou IsNot Nothing Then
                For i As Integer = 0 To Cls_GB_Denpyou.Length - 1
                    ' Only the array references are cleared here; the group boxes themselves
                    ' remain form controls.
                    Cls_GB_Denpyou(i) = Nothing
                Next
                Cls_GB_Denpyou = Nothing
            End If

            'メニューの破棄
            If Cls_NowDenpyouKind IsNot Nothing Then
                Cls_NowDenpyouKind.Dispose()
                Cls_NowDenpyouKind = Nothing
            End If

            If Cls_NowSettingInfo IsNot Nothing Then
                Cls_NowSettingInfo = Nothing
            End If

            ' Program-wide disposal runs last, after the form-specific objects are released.
            Pg_End_Dispose()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "キーイベント処理"

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Form1_KeyDown_Sub(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Keys are compared against codes configured in ClsPub_PgInfo rather than fixed keys. Select
    ''' Case takes the first matching case, so if two settings hold the same key, the earlier case
    ''' wins.
    ''' </summary>
    Private Sub Form1_KeyDown_Sub(ByVal IntVal_Keys As Keys)
        Try
            Select Case IntVal_Keys
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_END
                    Dim BlnTmp As Boolean = False
                    ' The end key closes the form only when none of the four combo drop-downs is
                    ' open, so pressing it while a list is open leaves the form as it is.
                    With Cmb_CarStyle
                        If .DroppedDown = True Then BlnTmp = True
                    End With
                    With Cmb_DenpyouKind
                        If .DroppedDown = True Then BlnTmp = True
                    End With
                    With Cmb_PrintPattern
                        If .DroppedDown = True Then BlnTmp = True
                    End With
                    With Cmb_TransshipmentNo
                        If .DroppedDown = True Then BlnTmp = True
                    End With
                    If BlnTmp = False Then
                        Me.Close()
                    End If
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_NEWData
                    ' Passes True, unlike the False used during load.
                    Btn_New_Click_Sub(True)
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Print
                    Btn_Print_Click_Sub()
                Case ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemKeyInfo.Int_Key_Write
                    '==================       
            End Select
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "画面描画"
    ''' <summary>
    ''' 再描画
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        Try
            ' Refresh repaints the whole form, so the border drawn in Paint is redrawn after each
            ' move.
            Me.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try


            ' The border follows the full client area, whatever part of the form is being
            ' repainted.
            Dim PgRectInfo As Rectangle = Me.ClientRectangle

            '線の太さを指定
            Dim _Width As Integer = 1
            '------------------------------
            '枠の色を指定

            Const intminus As Integer = 128
            Dim Borderstyle As ButtonBorderStyle = ButtonBorderStyle.Solid

            ' Each RGB channel of the menu back colour is lowered by 128 and clamped at 0. For
            ' example, (240,240,240) becomes (112,112,112), and (100,200,50) becomes (0,72,0).
            Dim sintColor() As Integer = {MenuStrip.BackColor.R, MenuStrip.BackColor.G, MenuStrip.BackColor.B}

            For i As Integer = 0 To sintColor.Length - 1
                If (sintColor(i) - intminus) < 0 Then
                    sintColor(i) = 0
                Else
                    sintColor(i) -= intminus
                End If
            Next 'RGB(0, 0, 0) = 黒  RGB(255, 255, 255) = 白 


            ' RGB packs the three channels into an OLE colour value, and FromOle turns that value
            ' into a .NET Color.
            Dim Color_Red As Color = ColorTranslator.FromOle(RGB(sintColor(0), sintColor(1), sintColor(2)))


            ' The sides are given as left, top, right and bottom, and only the top is Solid, so a
            ' single one-pixel line is drawn along the top of the client area.
            ControlPaint.DrawBorder(e.Graphics, PgRectInfo, _
                                    Color_Red, _Width, ButtonBorderStyle.None, _
                                    Color_Red, _Width, Borderstyle, _
                                    Color_Red, _Width, ButtonBorderStyle.None, _
                                    Color_Red, _Width, ButtonBorderStyle.None)

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "プルダウンの設定"

    ''' <summary>
    ''' Builds the six slip-kind entries in a fixed order. Load and Init_Control rely on index 0
    ''' being general waste and index 5 being clerical waste, so reordering the cases here would
    ''' mismatch their setup calls.
    ''' </summary>
    Private Sub Init_DenpyouComboBox()
        Try
            With Cmb_DenpyouKind
                .Items.Clear()
                .DisplayMember = "Name"

                Dim PgInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                For i As Integer = 0 To 5
                    PgInfo = New NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
                    With PgInfo
                        Select Case i
                            Case 0
                                .Str_Name = "一般廃棄物管理票(マニフェスト)"
                                .Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_Wastes
                                .Cls_GB = GB_Manifest_Wastes
                                If .Int_Instance_Event_PrintPage Is Nothing Then
                                    .Int_Instance_Event_PrintPage = AddressOf ManifestWastes_PrintPage
                                End If
                            Case 1
                                .Str_Name = "産業廃棄物管理票(マニフェスト) 直行用"
                                .Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop
                                .Cls_GB = GB_Manifest_IndustrialWaste_A_Nonstop

                                If .Int_Instance_Event_PrintPage Is Nothing Then
                                    .Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_A_Nonstop_PrintPage
                                End If
                            Case 2
                                .Str_Name = "産業廃棄物管理票(マニフェスト) 積替用"
                                .Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Transshipment
                                .Cls_GB = GB_Manifest_IndustrialWaste_A_Transshipment
                                If .Int_Instance_Event_PrintPage Is Nothing Then
                                    .Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_A_Transshipment_PrintPage
                                End If
                            Case 3
                                .Str_Name = "産業廃棄物管理票(建設関連廃棄物マニフェスト)"
                                .Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_Construction_Relation_Waste
                                .Cls_GB = GB_Manifest_IndustrialWaste_Construction_Relation_Waste
                                If .Int_Instance_Event_PrintPage Is Nothing Then
                                    .Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_Construction_Relation_Waste_PrintPage
                                End If
                            Case 4
                                .Str_Name = "産業廃棄物管理票(マニフェスト) 直行用2"
                                .Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_IndustrialWaste_A_Nonstop2
                                .Cls_GB = GB_Manifest_IndustrialWaste_A_Nonstop2
                                If .Int_Instance_Event_PrintPage Is Nothing Then
                                    .Int_Instance_Event_PrintPage = AddressOf ManifestIndustrialWaste_A_Nonstop2_PrintPage
                                End If
                            Case 5
                                .Str_Name = "事務系一般廃棄物管理票"
                                .Int_Kind = NSD_DenpyoDataInfo.NSD_DENPYOU_KIND.D_Manifest_ClericalWastes
                                .Cls_GB = GB_Manifest_ClericalWastes
                                If .Int_Instance_Event_PrintPage Is Nothing Then
                                    .Int_Instance_Event_PrintPage = AddressOf ManifestClericalWastes_PrintPage
                                End If
                            Case Else
                                Exit For
                        End Select

                        ' Every kind shares the same preview handler, Denpyou_PrintPreview, while
                        ' each kind has its own print-page handler.
                        If .Int_Instance_Event_PrintPreviewShow Is Nothing Then
                            .Int_Instance_Event_PrintPreviewShow = New NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow(AddressOf Denpyou_PrintPreview)
                        End If
                    End With
                    .Items.Add(PgInfo)
                Next


                With Cmb_DenpyouKind
                    ' The array is sized to the item count and filled in the same order, so
                    ' Cls_GB_Denpyou(i) is the group box of combo item i.
                    ReDim Cls_GB_Denpyou(.Items.Count - 1)
                    Dim CtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing
                    For i As Integer = 0 To .Items.Count - 1
                        CtrlInfo = .Items(i)
                        Cls_GB_Denpyou(i) = CtrlInfo.Cls_GB
                        With Cls_GB_Denpyou(i)
                            ' Every group box gets the same location and a cleared caption and
                            ' border, so all six occupy the same area of the form.
                            .Top = 109
                            .Left = 8
                            '未使用状態にしておく
                            .Text = Nothing
                            .BorderStyle = Windows.Forms.ButtonBorderStyle.None
                        End With
                    Next
                End With
            End With
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "コントロールの初期設定"

    ''' <summary>
    ''' Standard controls are set up first, then each kind in index order. The tab-based kinds 1 to
    ''' 4 each have their TabControl initialised just before their own setup; kinds 0 and 5 have no
    ''' tab setup.
    ''' </summary>
    Private Sub Init_Control()
        Try
            Init_StdControl()

            With Cmb_DenpyouKind
                Dim ClsInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

                ClsInfo = Nothing
                ClsInfo = .Items(0)
                InitControl_ManifestWastes(ClsInfo)

                ClsInfo = Nothing
                ClsInfo = .Items(1)
                SetTabInitInfo(TabControl1)
                InitControl_Manifest_IndustrialWaste_A_Nonstop(ClsInfo)

                ClsInfo = Nothing
                ClsInfo = .Items(2)
                SetTabInitInfo(TabControl2)
                InitControl_Manifest_IndustrialWaste_A_Transshipment(ClsInfo)


                ClsInfo = Nothing
                ClsInfo = .Items(3)
                SetTabInitInfo(TabControl3)
                InitControl_Manifest_IndustrialWaste_Construction_Relation_Waste(ClsInfo)

                ClsInfo = Nothing
                ClsInfo = .Items(4)
                SetTabInitInfo(TabControl2_1)
                InitControl_Manifest_IndustrialWaste_A_Nonstop2(ClsInfo)

                ClsInfo = Nothing
                ClsInfo = .Items(5)
                InitControl_ManifestClericalWastes(ClsInfo)

            End With


            ' This runs after all per-kind setup, so the initial state it captures from the form
            ' includes the controls configured above before the display-size style is applied.
            Using PgInfo As New NSD_ControlStateInfo
                PgInfo.GetInitState(Me)
                PgInfo.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Init_StdControl()
        Try

            ToolStripStatusLabel1.Text = Nothing
            ToolStripStatusLabel2.Text = Nothing

            'レイアウトパターンの初期内容をセット
            Using Pattern_Info As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo

                With Cmb_PrintPattern
                    .Items.Clear()
                    ' Lists the eleven standard layout pattern names for indices 0 to 10, then
                    ' selects the first one.
                    For i As Integer = 0 To 10
                        .Items.Add(Pattern_Info.GetStdPattenName(i))
                    Next
                    .SelectedIndex = 0
                End With
            End Using

            '文字入力の大きさ
            TSMI_InputTxtSize_01.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
            ' Each text-size menu item carries its size enum in Tag, from SIZE_NORMAL through
            ' SIZE_05; the display-size items below do the same with the state styles.
            TSMI_InputTxtSize_02.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
            TSMI_InputTxtSize_03.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
            TSMI_InputTxtSize_04.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
            TSMI_InputTxtSize_05.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
            TSMI_InputTxtSize_06.Tag = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05

            '表示の大きさ
            TSMI_Size_Normal.Tag = NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
            TSMI_Size_Middle.Tag = NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
            TSMI_Size_Large.Tag = NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE

        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
