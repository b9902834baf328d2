''' <summary>
''' 自社伝票№の設定
''' 伝票№の形式と開始番号を指定する。OK のとき DenpyouNoInfo に設定内容を格納する。
''' </summary>
Public Class Dialog_DenpyouNo

    ''' <summary>
    ''' 伝票№の形式一覧（Cmb_Style の並び順）
    ''' </summary>
    Private ReadOnly IntCls_Style() As NSDDataFile.NSD_DENPYOU_NO_STYLE = { _
                            NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_NO, _
                            NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_YM4, _
                            NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_YM5, _
                            NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year6, _
                            NSDDataFile.NSD_DENPYOU_NO_STYLE.STYLE_Year7}

    ''' <summary>
    ''' 伝票№情報
    ''' </summary>
    Private ClsCls_DenpyouNoInfo As New NSDSystemTable.NSDDenpyouNo_Info

    ''' <summary>
    ''' 伝票№情報
    ''' </summary>
    Public Property DenpyouNoInfo() As NSDSystemTable.NSDDenpyouNo_Info
        Get
            Return ClsCls_DenpyouNoInfo
        End Get
        Set(ByVal value As NSDSystemTable.NSDDenpyouNo_Info)
            ' The dialog keeps whatever object is assigned here. Load reads its style and start
            ' number, and OK writes the chosen values back into it.
            ClsCls_DenpyouNoInfo = value
        End Set
    End Property

    ''' <summary>
    ''' OKボタン押下時
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            With ClsCls_DenpyouNoInfo
                ' SelectedIndex maps into IntCls_Style because Load adds the combo items in the
                ' same order as that array, so index 2 gives STYLE_YM5.
                .Int_DenpyoNoStyle = IntCls_Style(Cmb_Style.SelectedIndex)
                .Int64_StartNo = Convert.ToInt64(NUD_StartNo.Value)
            End With

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' ダイアログのロード時
    ''' </summary>
    Private Sub Dialog_DenpyouNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Cmb_Style
                .Items.Clear()
                .Items.Add("連番（8桁）")
                .Items.Add("年月＋連番（4桁）")
                .Items.Add("年月＋連番（5桁）")
                .Items.Add("年＋連番（6桁）")
                .Items.Add("年＋連番（7桁）")
                ' Array.IndexOf gives -1 when the stored style is not in IntCls_Style, and
                ' Math.Max turns that into 0, so an unknown style shows as the plain 8-digit
                ' serial. The change from the -1 left by Items.Clear raises SelectedIndexChanged,
                ' which sets whether the start number can be edited.
                .SelectedIndex = Math.Max(0, Array.IndexOf(IntCls_Style, ClsCls_DenpyouNoInfo.Int_DenpyoNoStyle))
            End With
            ' A stored start number outside the control's Minimum..Maximum is clamped to the
            ' nearest bound. Assigning an out-of-range Value to a NumericUpDown throws, which
            ' would skip the centering below.
            NUD_StartNo.Value = Math.Max(NUD_StartNo.Minimum, Math.Min(NUD_StartNo.Maximum, ClsCls_DenpyouNoInfo.Int64_StartNo))

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 形式変更時（開始番号は連番のときだけ使う）
    ''' </summary>
    Private Sub Cmb_Style_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Style.SelectedIndexChanged
        Try
            ' Only index 0, the serial style, uses the start number, so the field is disabled for
            ' every year-based style.
            NUD_StartNo.Enabled = (Cmb_Style.SelectedIndex = 0)
        Catch ex As Exception

        End Try
    End Sub

End Class
