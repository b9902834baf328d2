''' <summary>
''' ファイル詳細
''' 取り込むCSVファイルのエンコード、区切り文字、タイトル行数を指定する。
''' OK のとき ReadDataInfo に変更後の設定（元の設定の複製）を返す。キャンセルのときは元の設定を変更しない。
''' </summary>
Public Class Dialog_FileInfo

    ''' <summary>
    ''' 伝票読込用 CSV情報
    ''' </summary>
    Private Cls_Denpyo_ReadData_Info As NSD_Denpyo_ReadData_Info = Nothing

    ''' <summary>
    ''' 伝票読込用 CSV情報
    ''' </summary>
    Public Property ReadDataInfo() As NSD_Denpyo_ReadData_Info
        Get
            Return Cls_Denpyo_ReadData_Info
        End Get
        Set(ByVal value As NSD_Denpyo_ReadData_Info)
            ' OK replaces this reference with a new copy, so the caller must read ReadDataInfo
            ' after the dialog closes rather than rely on the object it passed in.
            Cls_Denpyo_ReadData_Info = value
        End Set
    End Property

    ''' <summary>
    ''' OKボタン押下時
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' Edits go into a clone, so Cancel, or an exception before the final assignment,
            ' leaves the original settings as they were.
            Dim ClsLoc_Info As NSD_Denpyo_ReadData_Info = DirectCast(Cls_Denpyo_ReadData_Info.Clone, NSD_Denpyo_ReadData_Info)
            ' The nested CSV info is cloned separately so the delimiter and title-row changes
            ' below stay off the original's object, even if the outer Clone shares it.
            ClsLoc_Info.Cls_Csv_Info = DirectCast(Cls_Denpyo_ReadData_Info.Cls_Csv_Info.Clone, NSD_Denpyou_CSV_Info.NSD_CSV_FileInfo)

            ' If no encoding is selected, for example because none matched the current code page
            ' at load, the cloned encoding is kept.
            If Cmb_CsvEncode.SelectedItem IsNot Nothing Then
                Dim C_Select As NSDClass.NSD_EncodeInfo = DirectCast(Cmb_CsvEncode.SelectedItem, NSDClass.NSD_EncodeInfo)
                ClsLoc_Info.Cls_Encode = DirectCast(C_Select.Encode.Clone, System.Text.Encoding)
                ClsLoc_Info.Int_CsvTextEncodePageNo = C_Select.Encode.CodePage
            End If

            With ClsLoc_Info.Cls_Csv_Info
                ' Anything other than Tab being checked is treated as comma. The style value and
                ' the literal delimiter string are set together.
                If RB_Tab.Checked = True Then
                    .Int_Delimiters = NSD_Denpyou_CSV_Info.NSD_D_CSV_DELIMITERS_STYLE.STYLE_TAB
                    .Str_Delimiters = vbTab
                Else
                    .Int_Delimiters = NSD_Denpyou_CSV_Info.NSD_D_CSV_DELIMITERS_STYLE.STYLE_COMMA
                    .Str_Delimiters = ","
                End If
                .Int_TitleRowCount = Convert.ToInt32(NUD_TitleRowCount.Value)
            End With

            Cls_Denpyo_ReadData_Info = ClsLoc_Info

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
    ''' ダイアログのロード時（ReadDataInfo は表示前に設定しておくこと）
    ''' </summary>
    Private Sub Dialog_FileInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Cmb_CsvEncode
                .Items.Clear()
                ' Each installed encoding is listed. The inner Try skips any encoding whose
                ' GetEncoding fails, so the rest of the list still loads.
                For Each Enc_Info As System.Text.EncodingInfo In System.Text.Encoding.GetEncodings()
                    Try
                        Dim Enc As System.Text.Encoding = Enc_Info.GetEncoding
                        .Items.Add(New NSDClass.NSD_EncodeInfo(Enc.EncodingName, Enc))
                        ' 現在の設定と同じコードページを選択する
                        If Enc.CodePage = Cls_Denpyo_ReadData_Info.Cls_Encode.CodePage Then
                            ' Count - 1 is the item just added. If several encodings share the
                            ' code page, the last one listed stays selected.
                            .SelectedIndex = .Items.Count - 1
                        End If
                    Catch ex As Exception
                        ' このコードページは使用できない
                    End Try
                Next
            End With

            With Cls_Denpyo_ReadData_Info.Cls_Csv_Info
                ' Any delimiter style other than Tab shows as Comma, and both radio buttons are
                ' set explicitly so that exactly one is checked.
                RB_Tab.Checked = (.Int_Delimiters = NSD_Denpyou_CSV_Info.NSD_D_CSV_DELIMITERS_STYLE.STYLE_TAB)
                RB_Comma.Checked = Not RB_Tab.Checked
                ' The title row count is clamped into the control's range because an out-of-range
                ' NumericUpDown Value throws.
                NUD_TitleRowCount.Value = Math.Max(NUD_TitleRowCount.Minimum, Math.Min(NUD_TitleRowCount.Maximum, .Int_TitleRowCount))
            End With

            Using ClsLoc_Pos As New NSDClass.NSD_WindowsStartPosition
                Call ClsLoc_Pos.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using
        Catch ex As Exception

        End Try
    End Sub

End Class
