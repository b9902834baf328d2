''' <summary>
''' Dialog that edits the file-name matching settings held in a settings object: a fixed text with
''' its start position, whether a date is in the name, the date format, whether to check from the
''' start or the end of the name, the date start position, and an extension text. The caller sets
''' SettingFile and DataFolder, then shows the dialog. Load copies the object's values into the
''' controls, and OK copies them back into that same object. Load also measures the date item names
''' so that the owner-drawn date list can draw each row in two columns: the name, a separator line,
''' then the format. The file-check button builds a separate settings object from the current
''' control values and shows the files it matches. Every handler swallows its exceptions.
''' </summary>
Public Class Dialog_SettingFileDetailSub1
    ''' <summary>
    ''' Supplies the date items for Cmb_Date01; each item has a Name and a Format drawn by
    ''' Cmb_Date01_DrawItem; released in the Disposed handler.
    ''' </summary>
    Private Cls_DS_RFNI As New NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo
    ''' <summary>
    ''' Edited in place: Load reads it and OK writes to it, so the caller's object holds the new
    ''' values after OK.
    ''' </summary>
    Private Cls_SettingFile As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo = Nothing
    ''' <summary>
    ''' Widest measured width of a Name plus a trailing space; used as the x position of the gray
    ''' separator line.
    ''' </summary>
    Private SngCls_MaxNameWidth As Single = 0
    ''' <summary>
    ''' Widest measured width of a Name with a space on both sides; used as the x position where the
    ''' Format text starts, just right of the separator.
    ''' </summary>
    Private SngCls_MaxNameWidth2 As Single = 0
    ''' <summary>
    ''' When this is empty the file check does not search and reports that no files exist.
    ''' </summary>
    Private StrCls_DataFolder As String = Nothing


    ''' <summary>
    ''' The result is set after the Try, so the dialog returns OK even if a copy step throws; fields
    ''' written before the failure keep their new values.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            '戻り値を決定
            With Cls_SettingFile
                .Str_ReadFileInfo_Fix_Value = Txt_FixValue.Text
                .Int_ReadFileInfo_Fix_StartNo = Convert.ToInt32(NUD_FixStartNo.Value)

                .Bln_ReadFileInfo_Date_Contained = Chk_Date.Checked
                ' SelectedIndex is -1 when nothing is selected, so -1 can be stored.
                .Int_ReadFileInfo_Date_Format = Cmb_Date01.SelectedIndex
                ' Index 0 means checking from the start of the file name and 1 from the end,
                ' following the order in which Load adds the items.
                .Int_ReadFileInfo_Date_CheckStyle = Cmb_Date02.SelectedIndex
                .Int_ReadFileInfo_Date_Check_StartNo = Convert.ToInt32(NUD_Date01.Value)

                .Str_ReadFileInfo_Date_ExeName = Txt_ExName.Text

            End With


        Catch ex As Exception

        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' ファイル名指定に用いるクラス
    ''' </summary>
    Public Property SettingFile() As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
        Get
            Return Cls_SettingFile
        End Get
        Set(ByVal value As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
            Cls_SettingFile = value
        End Set
    End Property

    Public Property DataFolder() As String
        Get
            Return StrCls_DataFolder
        End Get
        Set(ByVal value As String)
            StrCls_DataFolder = value
        End Set
    End Property


    ''' <summary>
    ''' Items must be added before SelectedIndex is set below; an out-of-range value throws, and the
    ''' catch then skips the remaining fields.
    ''' </summary>
    Private Sub Dialog_SettingFileDetailSub1_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The caller does not have to set SettingFile; a new default object is edited instead.
            If Cls_SettingFile Is Nothing Then
                Cls_SettingFile = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
            End If

            With Cmb_Date01
                .DisplayMember = "Display"
                .Items.Clear()

                Dim i As Integer
                'アイテムの名称＋書式の文字数を求める
                For i = 0 To Cls_DS_RFNI.ItemList.Count - 1
                    With CType(Cls_DS_RFNI.ItemList.Item(i), NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo.NSD_DenpyouSetting_ReadFileNameInfo_Item)
                        ' Measures with the combo box's own font. For example, names measuring 40
                        ' and 55 pixels (with the trailing space) leave the separator at 55.
                        Using g As System.Drawing.Graphics = Cmb_Date01.CreateGraphics()
                            Dim ItemSize As System.Drawing.SizeF = g.MeasureString(.Name & " ", Cmb_Date01.Font)
                            If SngCls_MaxNameWidth < ItemSize.Width Then
                                SngCls_MaxNameWidth = ItemSize.Width
                            End If
                            ' The leading space pushes the Format column slightly past the
                            ' separator line.
                            ItemSize = g.MeasureString(" " & .Name & " ", Cmb_Date01.Font)
                            If SngCls_MaxNameWidth2 < ItemSize.Width Then
                                SngCls_MaxNameWidth2 = ItemSize.Width
                            End If
                        End Using
                    End With
                Next

                'アイテムを設定
                For i = 0 To Cls_DS_RFNI.ItemList.Count - 1
                    Cmb_Date01.Items.Add(Cls_DS_RFNI.ItemList.Item(i))
                Next
            End With

            With Cmb_Date02
                .Items.Clear()

                .Items.Add("ファイル名の先頭から確認します。")
                .Items.Add("ファイル名の最後から確認します。")
            End With

            With Cls_SettingFile
                Txt_FixValue.Text = .Str_ReadFileInfo_Fix_Value
                ' A NumericUpDown throws if the stored number is outside its Minimum to Maximum
                ' range.
                NUD_FixStartNo.Value = .Int_ReadFileInfo_Fix_StartNo

                ' When the value changes, this raises CheckedChanged, which enables or disables
                ' P_Date to match.
                Chk_Date.Checked = .Bln_ReadFileInfo_Date_Contained
                Cmb_Date01.SelectedIndex = .Int_ReadFileInfo_Date_Format
                Cmb_Date02.SelectedIndex = .Int_ReadFileInfo_Date_CheckStyle
                NUD_Date01.Value = .Int_ReadFileInfo_Date_Check_StartNo

                Txt_ExName.Text = .Str_ReadFileInfo_Date_ExeName
            End With
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Disposes the item list that this form created; the settings object is only released, not
    ''' disposed, because the caller may still use it.
    ''' </summary>
    Private Sub Dialog_SettingFileDetailSub1_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        Try
            If Cls_DS_RFNI IsNot Nothing Then
                Cls_DS_RFNI.Dispose()
                Cls_DS_RFNI = Nothing
            End If

            If Cls_SettingFile IsNot Nothing Then
                Cls_SettingFile = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chk_Date_CheckedChanged(sender As Object, e As System.EventArgs) Handles Chk_Date.CheckedChanged
        Try
            Chk_Date_CheckedChanged_Sub()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chk_Date_CheckedChanged_Sub()
        Try
            ' Controls inside P_Date report Enabled as False while the panel is disabled, so the
            ' date list draws grayed out.
            P_Date.Enabled = Chk_Date.Checked
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each row is drawn at the top of its bounds. The Format x position is not offset by
    ''' e.Bounds.X. When e.Index is -1, the item lookup throws and the catch leaves the row undrawn.
    ''' </summary>
    Private Sub Cmb_Date01_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles Cmb_Date01.DrawItem
        Try
            With CType(sender, System.Windows.Forms.ComboBox)

                Dim m_item As NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo.NSD_DenpyouSetting_ReadFileNameInfo_Item

                'アイテムを取り出す
                m_item = CType(.Items.Item(e.Index), NSD_DenpyoDataInfo.NSD_DenpyouSetting_ReadFileNameInfo.NSD_DenpyouSetting_ReadFileNameInfo_Item)

                'Penオブジェクトを作成
                Using m_pen As New System.Drawing.Pen(Color.Gray)
                    'ComboBoxが使用可能かどうかで、描画色を変える
                    Dim m_brush As System.Drawing.Brush
                    If .Enabled Then
                        m_brush = New SolidBrush(e.ForeColor)
                    Else
                        m_brush = New SolidBrush(Color.Gray)
                    End If
                    '背景を描画
                    e.DrawBackground()
                    '項目を描画
                    Using .CreateGraphics
                        '項目の名称を描画
                        e.Graphics.DrawString(m_item.Name, _
                            e.Font, _
                            m_brush, _
                            e.Bounds.X, _
                            e.Bounds.Y)
                        '名称と書式の区切り線を作成
                        e.Graphics.DrawLine(m_pen, SngCls_MaxNameWidth, e.Bounds.Top, SngCls_MaxNameWidth, e.Bounds.Bottom)
                        '項目の関連情報を描画
                        e.Graphics.DrawString(m_item.Format, _
                            e.Font, _
                            m_brush, _
                            SngCls_MaxNameWidth2, _
                            e.Bounds.Y)
                        'フォーカス枠を描画
                        e.DrawFocusRectangle()
                        ' A selected row gets a second focus rectangle on top of the one drawn
                        ' above.
                        If (e.State And _
                            DrawItemState.Selected) <> _
                            DrawItemState.None Then
                            ControlPaint.DrawFocusRectangle( _
                                e.Graphics, e.Bounds)
                        End If
                    End Using
                    'Brushオブジェクトの後始末
                    m_brush.Dispose()
                    ' The brush is created outside a Using block, so it is disposed by hand here.
                    m_brush = Nothing
                End Using
            End With
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Btn_FileCheck_Click(sender As Object, e As System.EventArgs) Handles Btn_FileCheck.Click
        Try
            ' This local object hides the field, so a check never changes the settings that OK
            ' returns.
            Dim Cls_SettingFile As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
            With Cls_SettingFile
                ' The data folder is passed as the data file name, and the style is set to
                ' Style_Read_Auto_AnyFile before the search.
                .Str_DataFileName = DataFolder
                .Int_DataFileStyle = NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Auto_AnyFile

                .Str_ReadFileInfo_Fix_Value = Txt_FixValue.Text
                .Int_ReadFileInfo_Fix_StartNo = Convert.ToInt32(NUD_FixStartNo.Value)

                .Bln_ReadFileInfo_Date_Contained = Chk_Date.Checked
                .Int_ReadFileInfo_Date_Format = Cmb_Date01.SelectedIndex
                .Int_ReadFileInfo_Date_CheckStyle = Cmb_Date02.SelectedIndex
                .Int_ReadFileInfo_Date_Check_StartNo = Convert.ToInt32(NUD_Date01.Value)

                .Str_ReadFileInfo_Date_ExeName = Txt_ExName.Text

                '指定されたファイルを元に対象となるファイルリストを取得
                Dim files() As String = Nothing
                ' An empty folder skips the search, so files stays Nothing and the message below
                ' is shown.
                If Not String.IsNullOrEmpty(Me.StrCls_DataFolder) Then
                    .GetAutoFileName(files)
                End If

                If files Is Nothing Then
                    NSDMsgBox("対象となるファイルは存在しません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Else
                    'ファイル一覧を表示
                    Using form1 As New Dialog_ReadFileList
                        With form1
                            ' The list dialog gets a copy of the array and is shown modally over
                            ' this dialog.
                            .FileList = CType(files.Clone, String())
                            .ViewOnly = True
                            .ShowDialog(Me)
                        End With
                    End Using
                End If


            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
