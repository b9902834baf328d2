''' <summary>
''' A modal dialog that edits the print settings of one item. Before it is shown, the caller sets
''' ItemInfo, InitItemInfo and ItemName and gives the dialog an owner form. On load, SetControlValue
''' fills the controls from ItemInfo. The load handler then hides and disables the group boxes that
''' do not apply to the item's style, resizes the form and centres it over the owner. OK writes the
''' control values back into the same ItemInfo object, which the caller reads through the property.
''' Cancel writes nothing. "Return to standard" refills the controls from InitItemInfo and sets a
''' flag so that a later OK also restores the initial X/Y coordinates.
''' </summary>
Public Class Dialog_PrnCoord_Detail

    ''' <summary> 設定あるいは設定したい項目の内容</summary>
    Private Cls_ItemInfo As NSDPrinterPrintInfo.NSDPPI_ItemInfo = Nothing
    ''' <summary> 初期状態の項目内容</summary>
    Private Cls_InitItemInfo As NSDPrinterPrintInfo.NSDPPI_ItemInfo = Nothing
    ''' <summary>項目名</summary>
    Private StrCls_ItemName As String = Nothing
    ''' <summary>初期表示している内容であるか</summary>
    Private Bln_InitItem As Boolean = False

    ''' <summary>
    ''' Each style writes back only the fields its own controls edit, so fields used by other styles
    ''' keep their values.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' Any exception here is reported and the dialog stays open without returning OK. Fields written
        ' before the failure stay changed on the item.
        Try
            'OKで画面を閉じる場合に値を専用のシンボルへ退避する処理を記述

            Select Case Cls_ItemInfo.Int_ItemStyle
                ' Every data-style field is written whichever horizontal mode is chosen, so the
                ' values of the inactive panel are kept too.
                Case NSDClass.NSD_PrintOutItem_Style.Style_Data

                    ' If RB_Horizontal01 is not checked, fixed-input-count mode is used.
                    If RB_Horizontal01.Checked Then
                        'スタイルを変更
                        Cls_ItemInfo.Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                    Else
                        'スタイルを変更
                        Cls_ItemInfo.Int_HorizontalSettingStyle = NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                    End If

                    '印刷範囲
                    Cls_ItemInfo.Sng_Print_Width_Count = CSng(NUD_Width.Value)

                    ' A state in which neither of the first two buttons is checked is stored as
                    ' Right.
                    If RB_Width01.Checked Then
                        Cls_ItemInfo.Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Left
                    ElseIf RB_Width02.Checked Then
                        Cls_ItemInfo.Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Center
                    Else
                        Cls_ItemInfo.Int_Print_Width_Align = NSDClass.NSD_HorizontalAlignment.Right
                    End If

                    '作成データに変更する

                    Cls_ItemInfo.Int_Print_FixCount = CInt(NUD_InputCount.Value)

                    ' There are only two fixed-count buttons, so any state other than Left is
                    ' stored as Right.
                    If RB_Input01.Checked Then
                        Cls_ItemInfo.Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Left
                    Else
                        Cls_ItemInfo.Int_Print_FixCount_Align = NSDClass.NSD_HorizontalAlignment.Right
                    End If

                    '字間
                    Cls_ItemInfo.Sng_Print_Width_Space = CSng(NUD_StringSpace.Value)
                    '複数行に印刷
                    Cls_ItemInfo.Sng_Print_Row_Count = CSng(NUD_Row.Value)
                    '上下揃い

                    If RB_Row01.Checked Then
                        Cls_ItemInfo.Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Top
                    ElseIf RB_Row02.Checked Then
                        Cls_ItemInfo.Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Center
                    Else
                        Cls_ItemInfo.Int_Print_Row_Align = NSDClass.NSD_VerticalAlignment.Bottom
                    End If

                    ' Bln_InitItem is set only by Btn_ReturnStd_Click. This dialog has no
                    ' coordinate controls, so without this step restoring the standard would leave
                    ' the position unchanged. The step sits only in the data-style branch, so
                    ' circle and X-mark items keep their coordinates.
                    If Bln_InitItem Then
                        '初期化している場合は座標を初期化時のものにする
                        Cls_ItemInfo.Sng_Print_X = Cls_InitItemInfo.Sng_Print_X
                        Cls_ItemInfo.Sng_Print_Y = Cls_InitItemInfo.Sng_Print_Y
                    End If
                ' Circle and check-mark items share one group box and reuse the width-count,
                ' row-count and width-space fields to hold width, height and line width.
                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle, NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                    Cls_ItemInfo.Sng_Print_Width_Count = CSng(NUD_C_Width.Value)
                    Cls_ItemInfo.Sng_Print_Row_Count = CSng(NUD_C_Height.Value)
                    Cls_ItemInfo.Sng_Print_Width_Space = CSng(NUD_LineWidth.Value)
                ' The combo index is stored directly as the sub-style, so its meaning depends on
                ' the order of the items added in SetControlValue. With nothing selected, the
                ' stored value is -1.
                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                    Cls_ItemInfo.Int_ItemSubStyle = Cmb_X_Style.SelectedIndex
                    Cls_ItemInfo.Sng_Print_Width_Count = CSng(NUD_X_Width.Value)
                    Cls_ItemInfo.Sng_Print_Row_Count = CSng(NUD_X_Height.Value)
                    Cls_ItemInfo.Sng_Print_Width_Space = CSng(NUD_X_LineWidth.Value)
            End Select
        Catch ex As Exception
            ' Exit Sub leaves DialogResult unset, so the dialog stays open for the user to correct
            ' the input.
            Mdl_Msg.NSDMsgBox("設定内容を反映できませんでした。" & vbCrLf & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            Exit Sub
        End Try
        ' Setting DialogResult on a modal form already ends ShowDialog. Close follows as well.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Btn_ReturnStd only changes controls and the flag, so cancelling after a restore leaves
    ''' ItemInfo untouched.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 印刷項目情報
    ''' </summary>
    Public Property ItemInfo As NSDPrinterPrintInfo.NSDPPI_ItemInfo
        Get
            ' This is the same object the caller passed in. OK edits it in place.
            Return Cls_ItemInfo
        End Get
        Set(ByVal value As NSDPrinterPrintInfo.NSDPPI_ItemInfo)
            Cls_ItemInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 初期表示項目内容
    ''' </summary>
    Public Property InitItemInfo As NSDPrinterPrintInfo.NSDPPI_ItemInfo
        Get
            ' Read by Btn_ReturnStd_Click and, after a restore, by OK for the coordinates, so it
            ' must be set before either of these runs.
            Return Cls_InitItemInfo
        End Get
        Set(ByVal value As NSDPrinterPrintInfo.NSDPPI_ItemInfo)
            Cls_InitItemInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 印刷項目名
    ''' </summary>
    Public Property ItemName As String
        Get
            ' Appended to the window title on load. A null or empty name leaves the title as
            ' designed.
            Return StrCls_ItemName
        End Get
        Set(ByVal value As String)
            StrCls_ItemName = value
        End Set
    End Property

    ''' <summary>
    ''' ロード処理（初期表示）
    ''' </summary>
    Private Sub Dialog_PrnCoord_Detail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any exception here is swallowed, and steps already done stay applied. For example, with
        ' no Owner the centring step throws after the groups are hidden, and the form keeps its
        ' default position.
        Try

            '項目名を表示
            If String.IsNullOrEmpty(StrCls_ItemName) = False Then
                ' Appends to the existing title, so loading twice would add the name twice.
                Me.Text &= " [" & StrCls_ItemName & "]"
            End If
            '第一：コントロール群への値の設定
            SetControlValue(Cls_ItemInfo)
            '第二：項目内容（スタイル）によりコントロールの表示・非表示を設定
            ' Heights are scaled by the font like the rest of the form (designed at
            ' AutoScaleDimensions height 12).
            Dim SngLoc_Scale As Single = Me.CurrentAutoScaleDimensions.Height / 12
            ' Each hidden group box is also disabled, so its controls cannot take focus.
            Select Case Cls_ItemInfo.Int_ItemStyle
                Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                    With GB_Cricle
                        .Visible = False
                        .Enabled = False
                    End With
                    With GB_X
                        .Visible = False
                        .Enabled = False
                    End With
                    ' Worked example: at a scaled height of 24, SngLoc_Scale is 2, so the form
                    ' becomes CInt(504 * 2) = 1008 pixels tall. At the designed height of 12 it
                    ' stays 504.
                    Me.Height = CInt(504 * SngLoc_Scale)
                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle, NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                    With GB_Cricle
                        Select Case Cls_ItemInfo.Int_ItemStyle
                            Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle
                                .Text = "円の設定"
                            Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                                .Text = "チェックマークの設定"
                        End Select
                        ' The circle group is moved into GB_W's place so that it fits inside the
                        ' shorter 213-pixel form.
                        .Top = GB_W.Top
                        .Left = GB_W.Left
                    End With
                    With GB_W
                        .Visible = False
                        .Enabled = False
                    End With
                    With GB_X
                        .Visible = False
                        .Enabled = False
                    End With
                    With GB_R
                        .Visible = False
                        .Enabled = False
                    End With
                    ' All three style-specific groups are hidden, so the form shrinks to fit the
                    ' circle group and the buttons.
                    Me.Height = CInt(213 * SngLoc_Scale)
                Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                    With GB_X
                        .Top = GB_W.Top
                        .Left = GB_W.Left
                    End With
                    With GB_W
                        .Visible = False
                        .Enabled = False
                    End With
                    With GB_Cricle
                        .Visible = False
                        .Enabled = False
                    End With
                    With GB_R
                        .Visible = False
                        .Enabled = False
                    End With
                    Me.Height = CInt(213 * SngLoc_Scale)
            End Select
            '第三：オーナーフォームにおけるセンターに来るよう設定する
            Me.Location = New System.Drawing.Point(Owner.Location.X + (Owner.Width - Me.Width) \ 2, Owner.Location.Y + (Owner.Height - Me.Height) \ 2)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Called with Cls_ItemInfo at load and with Cls_InitItemInfo on restore. The *_Sub helpers are
    ''' called explicitly because assigning a control the value it already has raises no change
    ''' event, so group enablement would not refresh.
    ''' </summary>
    Private Sub SetControlValue(ClsVal_InitItemInfo As NSDPrinterPrintInfo.NSDPPI_ItemInfo)
        Try
            ' Re-enabled first so that a successful call undoes a disable left by an earlier
            ' failed call.
            OK_Button.Enabled = True
            'コントロール値の設定を行う
            With ClsVal_InitItemInfo
                Select Case .Int_ItemStyle
                    Case NSDClass.NSD_PrintOutItem_Style.Style_Data
                        ' An unknown style value leaves both radio buttons as they were.
                        Select Case .Int_HorizontalSettingStyle
                            Case NSDClass.NSD_Print_Horizontal_Setting_Style.Style_Width
                                'スタイル
                                RB_Horizontal01.Checked = True
                            Case NSDClass.NSD_Print_Horizontal_Setting_Style.Style_FixInputCount
                                'スタイル値
                                RB_Horizontal02.Checked = True
                        End Select
                        '印刷幅文字数
                        NUD_Width.Value = .Sng_Print_Width_Count
                        '文字列幅設定

                        Select Case .Int_Print_Width_Align
                            Case NSDClass.NSD_HorizontalAlignment.Left
                                RB_Width01.Checked = True
                            Case NSDClass.NSD_HorizontalAlignment.Right
                                RB_Width03.Checked = True
                            Case NSDClass.NSD_HorizontalAlignment.Center
                                RB_Width02.Checked = True
                        End Select
                        ' For example, a width count of 1 leaves GB_Width disabled, and 3 enables
                        ' it.
                        NUD_Width_ValueChanged_Sub()

                        '固定文字数
                        NUD_InputCount.Value = .Int_Print_FixCount
                        '固定数幅設定

                        Select Case .Int_Print_FixCount_Align
                            Case NSDClass.NSD_HorizontalAlignment.Left
                                RB_Input01.Checked = True
                            Case NSDClass.NSD_HorizontalAlignment.Right
                                RB_Input02.Checked = True
                            Case Else
                                ' Unknown fixed-count alignments fall back to Left, which matches
                                ' the two-way mapping in OK.
                                RB_Input01.Checked = True
                        End Select
                        NUD_InputCount_ValueChanged_Sub()

                        ' Refreshes which panel is enabled even when Checked did not change.
                        RB_Horizontal01_CheckedChanged_Sub()
                        '字間
                        NUD_StringSpace.Value = .Sng_Print_Width_Space
                        '行数
                        NUD_Row.Value = .Sng_Print_Row_Count
                        '上下揃い設定

                        Select Case .Int_Print_Row_Align
                            Case NSDClass.NSD_VerticalAlignment.Top
                                RB_Row01.Checked = True
                            Case NSDClass.NSD_VerticalAlignment.Bottom
                                RB_Row03.Checked = True
                            Case NSDClass.NSD_VerticalAlignment.Center
                                RB_Row02.Checked = True
                        End Select
                        ' Refreshes GB_Row for the row count just loaded.
                        NUD_Row_ValueChanged_Sub()
                    Case NSDClass.NSD_PrintOutItem_Style.Style_PrintCircle, NSDClass.NSD_PrintOutItem_Style.Style_PrintCheckMark
                        '横幅
                        NUD_C_Width.Value = .Sng_Print_Width_Count
                        '高さ
                        NUD_C_Height.Value = .Sng_Print_Row_Count
                        '線の幅
                        NUD_LineWidth.Value = .Sng_Print_Width_Space
                    Case NSDClass.NSD_PrintOutItem_Style.Style_PrintX_Mark
                        ' The list is rebuilt on each call so that a restore does not add the
                        ' entries twice.
                        With Cmb_X_Style
                            'スタイル設定
                            .Items.Clear()
                            .Items.Add("X印")
                            .Items.Add("右上がり")
                            .Items.Add("右下がり")
                            .Items.Add("右上がり+半分の右下がり")
                            .Items.Add("右下がり+半分の右上がり")
                            .Items.Add("右上がり+1/4の右下がり")
                            .Items.Add("右下がり+1/4の右上がり")
                            ' An index outside 0 to 6, other than -1, throws. The Catch below then
                            ' disables OK and leaves the remaining X-mark values unset.
                            .SelectedIndex = ClsVal_InitItemInfo.Int_ItemSubStyle
                        End With
                        '横幅
                        NUD_X_Width.Value = .Sng_Print_Width_Count
                        '高さ
                        NUD_X_Height.Value = .Sng_Print_Row_Count
                        '線の幅
                        NUD_X_LineWidth.Value = .Sng_Print_Width_Space
                End Select
            End With

        Catch ex As Exception
            ' Any failure, such as a NumericUpDown value outside its Minimum/Maximum, leaves the
            ' form partly filled. Disabling OK keeps that state from being written back.
            OK_Button.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Drops the references to both item objects when the form is disposed.
    ''' </summary>
    Private Sub Dialog_PrnCoord_Detail_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            If Cls_ItemInfo IsNot Nothing Then
                Cls_ItemInfo = Nothing
            End If
            If Cls_InitItemInfo IsNot Nothing Then
                Cls_InitItemInfo = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires when the button is checked and when it is unchecked, so this one
    ''' handler covers both directions.
    ''' </summary>
    Private Sub RB_Horizontal01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Horizontal01.CheckedChanged
        Try
            RB_Horizontal01_CheckedChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ラジオボタンのチェンジ処理内容（共用）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RB_Horizontal01_CheckedChanged_Sub()

        Try

            ' Exactly one of the two panels is enabled at any time, following the mode button.
            P_Horizontal01.Enabled = RB_Horizontal01.Checked
            P_Horizontal02.Enabled = Not P_Horizontal01.Enabled

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Re-evaluates on each key release so that enablement also refreshes while the user types, not
    ''' only through ValueChanged.
    ''' </summary>
    Private Sub NUD_InputCount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NUD_InputCount.KeyUp
        Try
            NUD_InputCount_ValueChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NUD_InputCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_InputCount.ValueChanged
        Try
            NUD_InputCount_ValueChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 固定数変更時（共用）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NUD_InputCount_ValueChanged_Sub()

        Try

            Dim BlnChangeEnabled As Boolean = False

            ' A count of 0 or 1 disables the alignment group, and any other count enables it. For
            ' example, 4 enables GB_Width2.
            Select Case NUD_InputCount.Value
                Case 0, 1
                Case Else
                    BlnChangeEnabled = True
            End Select
            GB_Width2.Enabled = BlnChangeEnabled

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same key-release refresh as for the fixed count, applied to the width count.
    ''' </summary>
    Private Sub NUD_Width_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NUD_Width.KeyUp
        Try
            NUD_Width_ValueChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NUD_Width_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Width.ValueChanged
        Try
            NUD_Width_ValueChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 幅と列幅値変更時（共用）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NUD_Width_ValueChanged_Sub()

        Try

            Dim BlnChangeEnabled As Boolean


            BlnChangeEnabled = False

            ' Same rule as the fixed count: a width count of 0 or 1 disables GB_Width.
            Select Case NUD_Width.Value
                Case 0, 1
                Case Else
                    BlnChangeEnabled = True
            End Select
            GB_Width.Enabled = BlnChangeEnabled

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the width and count boxes, the row count has no KeyUp handler.
    ''' </summary>
    Private Sub NUD_Row_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUD_Row.ValueChanged
        Try
            NUD_Row_ValueChanged_Sub()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 行数変更時（共用）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NUD_Row_ValueChanged_Sub()

        Try

            ' Only a value of exactly 1 disables the group. Unlike the width and count rules, 0 or
            ' 2.5 keep vertical alignment enabled.
            GB_Row.Enabled = (NUD_Row.Value <> 1)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Only the controls and the flag change here. The item is not written until OK.
    ''' </summary>
    Private Sub Btn_ReturnStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ReturnStd.Click

        Try

            ' Reads as (result = Yes) = False, so any answer other than Yes exits without changes.
            If Mdl_Msg.NSDMsgBox("設定内容を標準に戻します。" & vbCrLf & "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.Yes = False Then
                Exit Sub
            End If
            '標準に戻しフラグをセット
            SetControlValue(Cls_InitItemInfo)
            ' Stays True for the life of the dialog, even if the user edits values afterwards, so
            ' OK still copies the initial coordinates.
            Bln_InitItem = True

        Catch ex As Exception
        End Try

    End Sub
End Class
