''' <summary>
''' Holds the program-wide shared state and the helpers that the rest of the program calls. The
''' shared state is the program info object, the data and table objects, field-name strings, debug
''' flags and file retry settings. SetInitDataFolder acts only when
''' ClsPub_PgInfo.Str_SystemDataFolder has already been set by other code. It first fills in any
''' empty client-data and printer-info folders, then passes those folders to Cls_Main_Init so the
''' data files can be set up. GetTextFontSize works out a point size from the display-size and
''' input-size settings in ClsPub_PgInfo. Init_PGControl walks a form's whole control tree and gives
''' each NSD grid, list, group box and wait-animation control its serial-number placeholder. Almost
''' every routine catches and ignores its exceptions and returns a default value instead.
''' </summary>
Module Mdl_Common

    'NSD 項目が必要な画面全てのフォームのページロード後に記載 start
    Public Const CstPub_DataGridView_SerialNumber As String = "<DATAGRIDVIEW_SERIAL_NUMBER>"
    ''' <summary>
    ''' These placeholder strings, together with the data-grid one above, are what InitPgControl_Sub
    ''' passes to SetInitNo, one for each control type it recognises.
    ''' </summary>
    Public Const CstPub_GroupBox_SerialNumber As String = "<GROUPBOX_SERIAL_NUMBER>"
    Public Const CstPub_ListView_SerialNumber As String = "<LISTVIEW_SERIAL_NUMBER>"
    Public Const CstPub_WaitAnime_SerialNumber As String = "<WAITANIME_SERIAL_NUMBER>"


    ''' <summary>
    ''' このアプリケーションが使うファイルが格納されるフォルダ名の最大長
    ''' </summary>
    Public Const DATA_FOLDER_MAX_PATH As Integer = 200

    ''' <summary>
    ''' ClsPub_DataFile NSDファイルのクラス
    ''' </summary>
    Public ClsPub_DataFile As NSDDataFile = Nothing
    ''' <summary>
    ''' ClsPub_Table 共通で使われるマスタ情報を取得するクラス
    ''' </summary>
    Public ClsPub_Table As NSDSystemTable = Nothing
    ''' <summary>
    ''' Created when the module loads, so it is not Nothing unless some code reassigns it.
    ''' SetInitDataFolder reads and fills its folder fields, and GetTextFontSize takes its default
    ''' sizes from it.
    ''' </summary>
    Public ClsPub_PgInfo As New ClsSystemMain.NSDPgInfo

    ''' <summary>
    ''' StrPub_ProgramIniFileName 仮
    ''' </summary>
    Public StrPub_ProgramIniFileName As String = Nothing
    ''' <summary>
    ''' StrPub_SystemIniFileName 仮
    ''' </summary>
    Public StrPub_SystemIniFileName As String = Nothing
    Public ClsPub_PgImage As New NSDClass.NSD_ImageList
    Public ClsPub_DenpyouStyleInfo As New ClsSystemMain.NSDDenpyouStyleInfo
    Public ClsPub_SystemTableWrite As NSDSystemTableWrite = Nothing

    ''' <summary>
    ''' These field names are public variables, not constants, so any code in the program can
    ''' reassign them while it runs.
    ''' </summary>
    Public StrPub_Field_Name_No As String = "Str_No"
    Public StrPub_Field_Name_Memo As String = "Str_Memo"
    Public StrPub_Field_Name_UseKind As String = "Int_UseKind"
    Public StrPub_Field_Name_DenpyouKind As String = "Int_DenpyouKind"
    Public StrPub_Field_Name_JisyaDenpyouNo As String = "Str_JisyaDenpyouNo"
    Public StrPub_Field_Name_InputDataKind As String = "Int_InputDataKind"
    Public StrPub_Field_Name_DenpyouPrint As String = "Bln_DenpyouPrint"
    Public StrPub_Field_Name_DataInputLastDay As String = "Date_DataInputLastDay"


    Public SngPub_DispSizeRate As Single = 1

    ''' <summary>
    ''' すべてのフォームCntl_ClassはBlnPub_DebugOnでデバックメッセージを行かない
    ''' </summary>
    Public BlnPub_DebugOn As Boolean = False
    ''' <summary>
    ''' 中級デバックメッセージ
    ''' </summary>
    Public BlnPub_DebugOn2 As Boolean = False

    ''' <summary>
    ''' IntPub_FileReadWriteRetryCount ファイル読込み再挑戦回数
    ''' </summary>
    Public IntPub_FileReadWriteRetryCount As Integer = 5
    ''' <summary>
    ''' IntPub_FileReadWriteRetryTime ファイル読込みでリトライする時間の間隔
    ''' </summary>
    Public IntPub_FileReadWriteRetryTime As Integer = 10


    ''' <summary> 
    ''' 機能      : 関係するフォルダーの設定
    ''' </summary>
    ''' <returns>TRUE:設定完了　FALSE:設定異常失敗</returns>
    ''' <remarks></remarks>
    Public Function SetInitDataFolder() As Boolean
        ' Stays False when the system data folder is empty or when any step below throws.
        Dim BlnRet As Boolean = False

        ' Any exception is swallowed here, so a caller sees only a False result and no error
        ' detail.
        Try
            '実行フォルダー設定作成されていたら
            If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemDataFolder) = False Then
                'フォルダー定義＆この操作は制限後の地域で違う場合
                If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemClientDataFolder) = True Then
                    ' Filled only when empty, so a path set earlier is kept.
                    ' GetSystemClientDataFolder returns Nothing on failure, in which case this
                    ' field stays empty.
                    ClsPub_PgInfo.Str_SystemClientDataFolder = GetSystemClientDataFolder()
                End If
                'プリンター情報
                If String.IsNullOrEmpty(ClsPub_PgInfo.Str_SystemPrinterInfoFolder) = True Then
                    ' Uses the same GetPgCommonDataFolder arguments as GetSystemClientDataFolder.
                    ' The only difference is the subfolder name "PrinterInfo".
                    ClsPub_PgInfo.Str_SystemPrinterInfoFolder = Mdl_FileFolder.GetPgCommonDataFolder(False _
                                                                                                     , "PrinterInfo" _
                                                                                                     , Mdl_NSDSystemCommonInformation.StrPub_LicenseFileName _
                                                                                                     , False _
                                                                                                     , Nothing _
                                                                                                     , True _
                                                                                                     )
                End If
                'プラグラムを作るためのデータの設定
                Using ClsNew_Cls_Main_Init As New Cls_Main_Init
                    ' Must run after the client folder is resolved above, because that folder is
                    ' passed in here. The Using block disposes the init object once
                    ' InitDataFileInfo returns.
                    ClsNew_Cls_Main_Init.InitDataFileInfo(ClsPub_PgInfo.Str_SystemDataFolder _
                                                          , ClsPub_PgInfo.Str_SystemClientDataFolder _
                                                          , Cls_Main_Init.NSD_Program_Style.PG_DataWrite _
                                                          )
                End Using
                ' Reached only when folder resolution and data-file initialisation both finish
                ' without throwing.
                BlnRet = True
            End If

        Catch ex As Exception

        End Try

        Return BlnRet
    End Function

    ''' <summary> 
    ''' 機能      : クライアントやユーザーデータのフォルダー設定をする
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetSystemClientDataFolder() As String
        ' Stays Nothing when GetPgCommonDataFolder throws. SetInitDataFolder then leaves
        ' Str_SystemClientDataFolder unset.
        Dim StrRet_FullName As String = Nothing
        Try

            ' Resolves the "ClientData" subfolder under the program's common data location, keyed
            ' by the license file name.
            StrRet_FullName = Mdl_FileFolder.GetPgCommonDataFolder(False _
                                                                , "ClientData" _
                                                                , Mdl_NSDSystemCommonInformation.StrPub_LicenseFileName _
                                                                , False _
                                                                , Nothing _
                                                                , True _
                                                                )

        Catch ex As Exception
            'Ign nop
        End Try
        Return StrRet_FullName
    End Function

    ''' <summary>
    ''' 機能      : プログラム内で可視・不可視を行うコントロールを設定する
    ''' </summary>
    ''' <param name="CtrlRef_Ctrl">実行コントロール</param>
    ''' <param name="BlnVal_TrueOrFlase">処理内容 True false</param>
    Public Sub SetCtrlEnabledVisible(ByRef CtrlRef_Ctrl As System.Windows.Forms.Control _
                                   , ByVal BlnVal_TrueOrFlase As Boolean)
        ' Enabled and Visible always receive the same flag, so a control is either shown and
        ' usable or hidden and disabled. It is never visible but disabled. A failure, such as a
        ' Nothing control, is ignored.
        Try
            'コントロールを利用可能にする
            CtrlRef_Ctrl.Enabled = BlnVal_TrueOrFlase
            'コントロールを表示するかどうかを指定する
            CtrlRef_Ctrl.Visible = BlnVal_TrueOrFlase
        Catch ex As Exception
            'Ign nop
        End Try
    End Sub

    ''' <summary>
    ''' メニューストリップに線を表示するイベント。
    ''' </summary>
    ''' <param name="ClsRef_MenuStrip">メニューストリップのクラス</param>
    ''' <remarks></remarks>
    Public Sub PaintMenuUnderLine(ByRef ClsRef_MenuStrip As MenuStrip, ByRef e As System.Windows.Forms.PaintEventArgs)
        ' Draws a one-pixel line along the bottom edge of the clip rectangle, in a colour darker
        ' than the menu strip's background. The clip rectangle can be just the region being
        ' repainted, so the line lands at the bottom of that region.
        Try
            'Declare variables.
            Dim MyRectangle As Rectangle = e.ClipRectangle
            Dim LineColorWithTransparency As Color
            Dim Width As Integer = 1
            ' Despite its name, this value is not an alpha level. It is subtracted from each RGB
            ' channel to darken the colour. For example, a background of (240,240,240) gives a
            ' line colour of (112,112,112).
            Dim Transparency As Integer = 128
            ' Solid is passed only as the bottom-edge style. Left, top and right all get
            ' ButtonBorderStyle.None in the DrawBorder call, so only the bottom line appears.
            Dim ButtonBorderStyles As ButtonBorderStyle = ButtonBorderStyle.Solid

            ' Obtain the transparent color.
            Dim MenuStripBackColorArray(2) As Integer

            ' 元の色の取得
            MenuStripBackColorArray(0) = ClsRef_MenuStrip.BackColor.R
            MenuStripBackColorArray(1) = ClsRef_MenuStrip.BackColor.G
            MenuStripBackColorArray(2) = ClsRef_MenuStrip.BackColor.B

            ' Runs once for each of the R, G and B channels.
            For IntRowCounter As Integer = 0 To (MenuStripBackColorArray.Length - 1) Step 1

                ' Clamps at zero. A channel of 100 would give -28, so it becomes 0 instead of an
                ' invalid colour component.
                If MenuStripBackColorArray(IntRowCounter) - Transparency < 0 Then 'マイナス値にならないように
                    MenuStripBackColorArray(IntRowCounter) = 0
                Else
                    MenuStripBackColorArray(IntRowCounter) -= Transparency
                End If
            Next

            ' RGB packs the channels into an OLE colour value and FromOle turns that back into a
            ' Color. The resulting line colour is fully opaque.
            LineColorWithTransparency = System.Drawing.ColorTranslator.FromOle(RGB(MenuStripBackColorArray(0), MenuStripBackColorArray(1), MenuStripBackColorArray(2)))

            ' Draw the top border line with transparency.
            ControlPaint.DrawBorder(e.Graphics, MyRectangle, LineColorWithTransparency, Width, ButtonBorderStyle.None, LineColorWithTransparency, Width, _
                ButtonBorderStyles, LineColorWithTransparency, Width, ButtonBorderStyle.None, LineColorWithTransparency, Width, ButtonBorderStyle.None)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' オブジェクトをBooleanに変換する
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function IsBool(ByVal ObjVal As Object, Optional ByVal BlnVal_ErrRet As Boolean = False) As Boolean
        ' A Nothing argument is not a String, so it falls through to CBool(Nothing), which yields
        ' False.
        Dim BlnRet As Boolean = False
        Try
            If TypeOf ObjVal Is String Then
                ' Empty or Nothing strings return False directly rather than BlnVal_ErrRet,
                ' because CBool would throw on them.
                If String.IsNullOrEmpty(CStr(ObjVal)) = True Then
                    '処理は何もしない。

                Else
                    ' CBool accepts "True"/"False" in any case, and numeric strings too: "1" gives
                    ' True and "0" gives False. Any other text, such as "abc", throws and ends in
                    ' the Catch.
                    BlnRet = CBool(ObjVal)
                End If
            Else
                BlnRet = CBool(ObjVal)
            End If
        Catch ex As Exception
            ' Only conversion failures return the caller-chosen fallback.
            BlnRet = BlnVal_ErrRet
        End Try
        Return BlnRet
    End Function

    ''' <summary>
    ''' IntVal_DispSize、IntVal_InputTextSizeの パラメータを取得する
    ''' </summary>
    ''' <param name="IntVal_DispSize">標示サイズ</param>
    ''' <param name="IntVal_InputTextSize">入力フォントサイズ</param>
    ''' <returns>フォントサイズ</returns>
    ''' <remarks></remarks>
    Public Function GetTextFontSize(Optional ByVal IntVal_DispSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA _
                                                     , Optional ByVal IntVal_InputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.UNINIT_DATA) As Single
        ' Returned as 0 when no table entry matches, for example when either size is still
        ' UNINIT_DATA after the defaults are applied, or when reading the defaults throws.
        Dim SngRet_FontSize As Single = 0
        Try
            '標示サイズのデーターの取得
            If (IntVal_DispSize = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.UNINIT_DATA) AndAlso Not (ClsPub_PgInfo Is Nothing) Then
                IntVal_DispSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize
            End If
            '入力フォントサイズ
            If IntVal_InputTextSize = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.UNINIT_DATA AndAlso Not (ClsPub_PgInfo Is Nothing) Then
                IntVal_InputTextSize = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_InputTextSize
            End If
            ' Each display size sets a base point size, and each input-size step above SIZE_NORMAL
            ' adds 1 point. The bases are 9 for NORMAL, 11 for MIDDLE, 13 for LARGE and 14 for
            ' SP_LARGE. For example, STATE_LARGE with SIZE_03 gives 13 + 3 = 16.
            Select Case IntVal_DispSize
                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                    Select Case IntVal_InputTextSize
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
                            SngRet_FontSize = 9.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
                            SngRet_FontSize = 10.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
                            SngRet_FontSize = 11.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
                            SngRet_FontSize = 12.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
                            SngRet_FontSize = 13.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05
                            SngRet_FontSize = 14.0
                    End Select

                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
                    Select Case IntVal_InputTextSize
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
                            SngRet_FontSize = 11.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
                            SngRet_FontSize = 12.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
                            SngRet_FontSize = 13.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
                            SngRet_FontSize = 14.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
                            SngRet_FontSize = 15.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05
                            SngRet_FontSize = 16.0
                    End Select

                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_LARGE
                    Select Case IntVal_InputTextSize
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
                            SngRet_FontSize = 13.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
                            SngRet_FontSize = 14.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
                            SngRet_FontSize = 15.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
                            SngRet_FontSize = 16.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
                            SngRet_FontSize = 17.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05
                            SngRet_FontSize = 18.0
                    End Select

                ' This level is only 1 point above STATE_LARGE, whereas the earlier levels are 2
                ' points apart.
                Case NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_SP_LARGE
                    Select Case IntVal_InputTextSize
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
                            SngRet_FontSize = 14.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_01
                            SngRet_FontSize = 15.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_02
                            SngRet_FontSize = 16.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_03
                            SngRet_FontSize = 17.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_04
                            SngRet_FontSize = 18.0
                        Case NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_05
                            SngRet_FontSize = 19.0
                    End Select

            End Select
        Catch ex As Exception

        End Try
        Return SngRet_FontSize
    End Function

    ''' <summary>
    ''' 機能      : 文字列が null 又は空であるかを判断する
    ''' </summary>
    ''' <param name="StrVal_Data">文字列</param>
    ''' <returns>True 又は False</returns>
    ''' <remarks></remarks>
    Public Function NSDIsNullOrEmpty(ByVal StrVal_Data As String) As Boolean

        ' Returns True for Nothing, "" and strings made only of white space, such as "   ".
        Dim BlnRet As Boolean = False

        Try
            'データーの中身があるか
            If String.IsNullOrEmpty(StrVal_Data) = True Then
                BlnRet = True
                ' Exit Try skips the Trim call below, which would throw on a Nothing string.
                Exit Try
            End If
            'データーのがスペースが入っているだけの場合
            If String.IsNullOrEmpty(StrVal_Data.Trim) = True Then
                BlnRet = True
            End If
        Catch ex As Exception
            'Ign nop
        End Try

        Return BlnRet

    End Function

    ''' <summary>
    ''' インプットデータの変更があるとこを判断
    ''' </summary>
    ''' <param name="ObjVal_Box">コントロールのボックス</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function Is_ChangeInputData(ByVal ObjVal_Box As Object) As Boolean

        ' Returns True when the control's current value differs from the baseline stored in
        ' SetInputCheckObject. It returns False for Nothing, for unknown control types and for any
        ' exception.
        Dim BlnRet As Boolean = False

        Try
            '委譲する変数が設定されているか
            If ObjVal_Box IsNot Nothing Then
                If TypeOf ObjVal_Box Is NSDTextBox Then
                    '内容を比べる
                    Dim ClsNew3_Ctrl As NSDTextBox = DirectCast(ObjVal_Box, NSDTextBox)
                    If ClsNew3_Ctrl.SetTextBox IsNot Nothing Then
                        ' With no baseline, any non-Nothing text counts as a change, even an empty
                        ' string.
                        If ClsNew3_Ctrl.SetInputCheckObject Is Nothing Then
                            '内容を比べる対象がない場合
                            If ClsNew3_Ctrl.SetTextBox.Text IsNot Nothing Then
                                BlnRet = True
                            End If
                        Else
                            '内容を比べる
                            If ClsNew3_Ctrl.SetInputCheckObject.ToString <> ClsNew3_Ctrl.SetTextBox.Text Then
                                BlnRet = True
                            End If
                        End If
                    End If
                    ClsNew3_Ctrl = Nothing

                ElseIf TypeOf ObjVal_Box Is NSDCheckBox Then
                    Dim ClsNew3_Ctrl As NSDCheckBox = DirectCast(ObjVal_Box, NSDCheckBox)
                    If ClsNew3_Ctrl.SetCheckBox IsNot Nothing Then
                        '内容を比べる対象がない
                        If ClsNew3_Ctrl.SetInputCheckObject Is Nothing Then
                            BlnRet = True
                        Else
                            If ClsNew3_Ctrl.SetInputCheckObject <> ClsNew3_Ctrl.SetCheckBox.Checked Then
                                BlnRet = True
                            End If
                        End If

                    End If
                    ClsNew3_Ctrl = Nothing
                End If
            End If
        Catch ex As Exception
            'Ign nop
        End Try

        Return BlnRet

    End Function


    ''' <summary> 
    ''' 機能      : コントロールを継承したものを初期化する
    ''' </summary>
    ''' <param name="OneFrom">フォーム</param>
    '''   <remarks></remarks>
    Public Function Init_PGControl(ByRef OneFrom As Form)
        ' The function has no declared return type, so callers receive this Boolean boxed as an
        ' Object.
        Dim BlnRet_Function As Boolean = False

        Try
            ' Visits only the form's top-level controls here. InitPgControl_Sub recurses into the
            ' nested ones.
            For Each OneControl As Control In OneFrom.Controls
                Call InitPgControl_Sub(OneControl)
            Next
            BlnRet_Function = True
        Catch ex As Exception

        End Try
        Return BlnRet_Function

    End Function

    ''' <summary> 
    ''' 機能      : コントロールを継承したものを初期化するサブ
    ''' </summary>
    ''' <param name="Ref_OneCtrl">コントロール</param>
    '''   <remarks></remarks>
    Private Sub InitPgControl_Sub(ByRef Ref_OneCtrl As Control)

        ' Each recursive call has its own Try. A failure inside one control's subtree is swallowed
        ' at that level, and the remaining sibling controls are still visited.
        Try
            ' GroupBox
            If TypeOf Ref_OneCtrl Is NSDGroupBox.NSDGroupBox Then
                Dim One_NSDGroupBox As NSDGroupBox.NSDGroupBox
                One_NSDGroupBox = CType(Ref_OneCtrl, NSDGroupBox.NSDGroupBox)
                ' Each recognised control type gets its own placeholder serial string. Controls of
                ' any other type are only searched for children.
                Call One_NSDGroupBox.SetInitNo(CstPub_GroupBox_SerialNumber)
                ' ListView
            ElseIf TypeOf Ref_OneCtrl Is NSDListView.NSDListView Then
                Dim One_NSDListView As NSDListView.NSDListView
                One_NSDListView = CType(Ref_OneCtrl, NSDListView.NSDListView)
                Call One_NSDListView.SetInitNo(CstPub_ListView_SerialNumber)
                ' DataGridViewであるか
            ElseIf TypeOf Ref_OneCtrl Is NSDDataGridView.NSDDataGridView Then
                Dim One_NSDDataGridView As NSDDataGridView.NSDDataGridView
                One_NSDDataGridView = CType(Ref_OneCtrl, NSDDataGridView.NSDDataGridView)
                Call One_NSDDataGridView.SetInitNo(CstPub_DataGridView_SerialNumber)
            ElseIf TypeOf Ref_OneCtrl Is WaitAnime.WaitAnime Then
                Dim One_WaitAnime As WaitAnime.WaitAnime
                One_WaitAnime = CType(Ref_OneCtrl, WaitAnime.WaitAnime)
                Call One_WaitAnime.SetInitNo(CstPub_WaitAnime_SerialNumber)
            End If

            ' Recursion runs for every control, matched or not, so a grid inside a group box
            ' inside a panel is still reached.
            For Each OneControl As Control In Ref_OneCtrl.Controls
                InitPgControl_Sub(OneControl)
            Next
        Catch ex As Exception
            'Ign nop
        End Try

    End Sub

    ''' <summary>
    ''' ComboBoxの説明文言文字列取り分け
    ''' </summary>
    ''' <param name="StrVal_ComboBoxContents">ComboBoxの内容文字列</param>
    ''' <returns>説明文字列</returns>
    ''' <remarks></remarks>
    Public Function GetExplanation_ComboBoxContents(ByVal StrVal_ComboBoxContents As String) As String
        ' A Nothing input makes IndexOf throw. The Catch then returns Nothing without parentheses.
        Dim StrRet_ExplanationComboBoxContents As String = StrVal_ComboBoxContents

        Dim IntRow As Integer
        Dim IntColumn As Integer
        Dim StrArray_Temp() As String
        Dim StrArray_Temp2() As String

        Try
            ' Without a "|" separator the whole string is kept as is and only wrapped in
            ' parentheses. For example, "abc" becomes "(abc)".
            If StrRet_ExplanationComboBoxContents.IndexOf("|"c) <> -1 Then
                Using ClsNSD_StringInfo As New NSDClass.NSD_StringInfo
                    Dim StrTemp_Sub As String = Nothing
                    '行数の確認
                    StrArray_Temp = ClsNSD_StringInfo.NSDSplit(StrRet_ExplanationComboBoxContents, "|")
                    For IntRow = 0 To (StrArray_Temp.Length - 1) Step 1
                        ' Each row is split on ":". Only the first two pieces are kept, and a
                        ' third piece or any later one is dropped.
                        StrArray_Temp2 = ClsNSD_StringInfo.NSDSplit(StrArray_Temp(IntRow), ":")
                        For IntColumn = 0 To (StrArray_Temp2.Length - 1) Step 1
                            Select Case IntColumn
                                Case 0
                                    ' The space goes only between rows, not before the first one.
                                    ' It depends on the text gathered so far, not on whether the
                                    ' current piece is empty. If NSDSplit returns the pieces
                                    ' between separators, "1:A|2:B" becomes "1:A 2:B".
                                    If String.IsNullOrEmpty(StrTemp_Sub) = False Then
                                        StrTemp_Sub &= " "
                                    End If
                                    StrTemp_Sub &= StrArray_Temp2(IntColumn)
                                Case 1
                                    '":"で仕切りがある場合
                                    StrTemp_Sub &= ":" & StrArray_Temp2(IntColumn)
                            End Select
                        Next
                    Next
                    StrRet_ExplanationComboBoxContents = StrTemp_Sub
                End Using
            End If

            ' Both paths end here, so every successful result is wrapped in parentheses.
            StrRet_ExplanationComboBoxContents = "(" & StrRet_ExplanationComboBoxContents & ")"
        Catch ex As Exception
            'Ign nop
        End Try

        Return StrRet_ExplanationComboBoxContents
    End Function


    ''' <summary>
    ''' 実行用のデーターフォルダーの取得
    ''' </summary>
    ''' <returns>データーフォルダー名</returns>
    ''' <remarks></remarks>
    Public Function GetAppDataFolder() As String
        ' Stays Nothing if any step throws, including the folder-name lookup or folder creation.
        Dim StrRet_Folder As String = Nothing
        Try
            Dim StrTempFolder As String = Nothing
            Dim StrAppFolder As String = Nothing
            Dim StrProgramFolder As String = Nothing
            Dim StrStatusFolder As String = Nothing
            ' 設定ファイルの置き場所を取得する
            Call Mdl_ProgramRegKeyCheck.Fnc_GetAppAndProgramFloderName(StrAppFolder _
                                                                       , StrProgramFolder _
                                                                       , StrStatusFolder)
            '	共用　全員共有データがあるフォルダを取得する
            '	例）Chr_DesktopPath = "C:\Documents and Settings\All Users\Documents"
            StrTempFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
            ' Falls back from the shared application-data folder to the per-user one, and then to
            ' NSDFile.GetMyPath. Each choice has the app and program folder names appended.
            If String.IsNullOrEmpty(StrTempFolder) = True Then
                '個人　個人データがあるフォルダを取得する（★重要	例	C:\Documents and Settings\(ユーザー名) \Application Data）
                StrTempFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
                If String.IsNullOrEmpty(StrTempFolder) = True Then
                    'デスクトップ　⇒　環境変数
                    Using ClsNew3_NSDFile As New NSDFile
                        StrRet_Folder = ClsNew3_NSDFile.GetMyPath() & System.IO.Path.DirectorySeparatorChar _
                                                                   & StrAppFolder & System.IO.Path.DirectorySeparatorChar _
                                                                    & StrProgramFolder
                    End Using
                Else
                    ' The special-folder paths are trimmed before joining, but the GetMyPath
                    ' result above is used as is.
                    StrRet_Folder = StrTempFolder.Trim() & System.IO.Path.DirectorySeparatorChar _
                                                         & StrAppFolder & System.IO.Path.DirectorySeparatorChar _
                                                         & StrProgramFolder
                End If
            Else
                StrRet_Folder = StrTempFolder.Trim() & System.IO.Path.DirectorySeparatorChar _
                                                     & StrAppFolder & System.IO.Path.DirectorySeparatorChar _
                                                     & StrProgramFolder
            End If
            ' The folder is created on every call, so callers can write into the returned path
            ' straight away.
            Mdl_FileFolder.CreateFolder(StrRet_Folder)
        Catch ex As Exception

        End Try

        Return StrRet_Folder
    End Function

End Module
