' A modal dialog for editing one setting-file record. On load it fills the read-style and
' print-pattern combo boxes, tags the three browse buttons and four text boxes with their array
' index, wires shared click and drag handlers to them, and copies the current SettingFile values
' into the controls. Browsing, dropping and CheckAndSetName write paths into the text boxes, and
' the style combo decides whether the data-path box takes a file or a folder. OK checks the two
' required names, writes every control back into the object held by SettingFile and closes; Cancel
' closes without writing. Set AddOrEdit and SettingFile before showing the dialog, because Load
' reads them only once.
Option Explicit On

Public Class Dialog_SettingFileDetail

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Whitespace-only input counts as missing because the trimmed text is also tested. The
        ' message is shown and the dialog stays open.
        Try
            If (String.IsNullOrEmpty(Txt_Set_01.Text) OrElse String.IsNullOrEmpty(Txt_Set_01.Text.Trim)) Then
                Mdl_Msg.NSDMsgBox("設定名が入力されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If
            If (String.IsNullOrEmpty(Txt_Set_02.Text) OrElse String.IsNullOrEmpty(Txt_Set_02.Text.Trim)) Then
                Mdl_Msg.NSDMsgBox("設定名ファイル名が入力されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If

            ' Values go into the object held in Cls_SettingFile. That is the caller's own instance
            ' unless Btn_DataStyle_Click has replaced it with a clone, so the caller should read
            ' the result back through SettingFile. Text is stored untrimmed.
            Cls_SettingFile.Str_Name = Txt_Set_01.Text
            Cls_SettingFile.Str_SettingInfoFileName = Txt_Set_02.Text
            ' The combo index is cast straight to the enum, mirroring the CInt cast in Load. Items
            ' 0, 1 and 2 are therefore assumed to follow the enum's order.
            Cls_SettingFile.Int_DataFileStyle = CType(Cmb_DataSelectStyle.SelectedIndex, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE)
            Cls_SettingFile.Str_DataFileName = Txt_Set_03.Text
            Cls_SettingFile.Str_MoveFolderName = Txt_Set_04.Text
            ' Stored as -1 when no pattern is selected.
            Cls_SettingFile.Int_PrinterPatternNo = Cmb_Pattern.SelectedIndex

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nothing is written back here. If the detail sub-dialog was accepted earlier, SettingFile
    ''' still returns the clone it produced.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ' '' 20130301 NSD ダイアログの種類（追加か編集か）
    Private BlnCls_AddOrEdit As Boolean = False
    ''' <summary>
    ''' True gives the add title and False the edit title. It is read only during Load.
    ''' </summary>
    Public Property AddOrEdit() As Boolean
        Get
            Return BlnCls_AddOrEdit
        End Get
        Set(ByVal value As Boolean)
            BlnCls_AddOrEdit = value
        End Set
    End Property

    ' '' 20130305 NSD 現在の編集している設定ファイル情報
    Private Cls_SettingFile As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo = Nothing
    ''' <summary>
    ''' This object is edited in place. When it is left as Nothing, Load creates a default one so
    ''' the other handlers can dereference it.
    ''' </summary>
    Public Property SettingFile() As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
        Get
            Return Cls_SettingFile
        End Get
        Set(ByVal value As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
            Cls_SettingFile = value
        End Set
    End Property

    ''' <summary>
    ''' The Tag of each button equals its array index. Button 0 fills Cls_Txt(1), button 1 fills
    ''' Cls_Txt(2) and button 2 fills Cls_Txt(3).
    ''' </summary>
    Private Cls_R_Button() As Button = Nothing
    ''' <summary>
    ''' The Tag of each text box equals its index: 0 is the setting name, 1 the layout file, 2 the
    ''' data file or folder, and 3 the move folder.
    ''' </summary>
    Private Cls_Txt() As TextBox = Nothing
    ' '' 20130225 Cmb_DataSelectStyle AddHandlerで使われる処理（クラスレベル変数特殊変数追加）
    Private IntCls_Cmb_AutoSelectNo As Integer
    ' '' 20130225 NSD 初期化処理
    Private Sub Dialog_SettingFileDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With Cmb_DataSelectStyle
                .Items.Clear()
                .Items.Add("1ファイルを読み込みます。")
                .Items.Add("複数ファイルを選択し読み込みます。")
                .Items.Add("複数ファイルを自動選択し読み込みます。")

                ' '' 20130225 専用処理用番号を設定する
                IntCls_Cmb_AutoSelectNo = 2

                ' This assignment raises SelectedIndexChanged, which compares the index with
                ' IntCls_Cmb_AutoSelectNo. The number must already be 2 at this point; if it were
                ' still at its default of 0, index 0 would match and enable Btn_DataStyle.
                .SelectedIndex = 0
            End With
            ' '' 参照用ボタンの処理を追加する
            Cls_R_Button = New Button(2) {}
            Cls_R_Button(0) = Btn_Set_02
            Cls_R_Button(1) = Btn_Set_03
            Cls_R_Button(2) = Btn_Set_04
            For L_intCntI As Integer = 0 To Cls_R_Button.Length - 1
                Cls_R_Button(L_intCntI).Tag = L_intCntI
                AddHandler Cls_R_Button(L_intCntI).Click, AddressOf ReferenceButton_Click
            Next L_intCntI
            ' '' TextBoxの設定を追加する
            Cls_Txt = New TextBox(3) {}
            Cls_Txt(0) = Txt_Set_01
            Cls_Txt(1) = Txt_Set_02
            Cls_Txt(2) = Txt_Set_03
            Cls_Txt(3) = Txt_Set_04
            For L_intCntI As Integer = 0 To Cls_Txt.Length - 1
                Cls_Txt(L_intCntI).Tag = L_intCntI
                AddHandler Cls_Txt(L_intCntI).DragDrop, AddressOf TextBox_DragDrop
                AddHandler Cls_Txt(L_intCntI).DragEnter, AddressOf TextBox_DragEnter
            Next L_intCntI

            ' The layout object is used only to obtain 11 standard pattern names, which fill
            ' indices 0 to 10, and it is disposed afterwards. Int_PrinterPatternNo is later used
            ' as an index into this list.
            Using L_Cls_Layout As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                With Cmb_Pattern
                    .Items.Clear()
                    For L_intCntI As Integer = 0 To 10
                        .Items.Add(L_Cls_Layout.GetStdPattenName(L_intCntI))
                    Next L_intCntI
                End With
            End Using

            Select Case BlnCls_AddOrEdit

                Case True
                    Me.Text = "設定ファイルの追加"
                Case False
                    Me.Text = "設定ファイルの編集"
            End Select

            ' '' 20130305 パラメータを設定していないときは対処する
            If (Cls_SettingFile Is Nothing) Then
                ' This runs after the combo boxes are filled, so the default object's values still
                ' pass through the same copy-in steps below.
                Cls_SettingFile = New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
            End If

            ' '' 20130305 NSD 現在の設定値を反映
            Txt_Set_01.Text = Cls_SettingFile.Str_Name
            Txt_Set_02.Text = Cls_SettingFile.Str_SettingInfoFileName
            ' Only the three known styles are copied across. Any other value leaves the combo at
            ' index 0, which was set earlier.
            Select Case Cls_SettingFile.Int_DataFileStyle
                Case NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_OneFile, _
                     NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Select_AnyFile, _
                     NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE.Style_Read_Auto_AnyFile
                    Cmb_DataSelectStyle.SelectedIndex = CInt(Cls_SettingFile.Int_DataFileStyle)
                Case Else
                    ' '' 不正な値
            End Select
            Txt_Set_03.Text = Cls_SettingFile.Str_DataFileName
            Txt_Set_04.Text = Cls_SettingFile.Str_MoveFolderName
            Cmb_Pattern.SelectedIndex = Cls_SettingFile.Int_PrinterPatternNo

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unhooks the handlers added in Load and drops the arrays. The Nothing checks cover a Load
    ''' that failed before the arrays were built. Cls_SettingFile is cleared as well, so SettingFile
    ''' returns Nothing once the form is disposed and must be read before disposal.
    ''' </summary>
    Private Sub Dialog_SettingFileDetail_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try

            If (Cls_R_Button IsNot Nothing) Then
                For L_intCntI As Integer = 0 To Cls_R_Button.Length - 1
                    RemoveHandler Cls_R_Button(L_intCntI).Click, AddressOf ReferenceButton_Click
                    Cls_R_Button(L_intCntI) = Nothing
                Next L_intCntI
                Cls_R_Button = Nothing
            End If

            If (Cls_Txt IsNot Nothing) Then
                For L_intCntI As Integer = 0 To Cls_Txt.Length - 1
                    RemoveHandler Cls_Txt(L_intCntI).DragDrop, AddressOf TextBox_DragDrop
                    RemoveHandler Cls_Txt(L_intCntI).DragEnter, AddressOf TextBox_DragEnter
                    Cls_Txt(L_intCntI) = Nothing
                Next L_intCntI
                Cls_Txt = Nothing
            End If

            If (Cls_SettingFile IsNot Nothing) Then
                Cls_SettingFile = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

    ' '' 20130301 NSD 参照ボタンの押下ハンドラー
    Private Sub ReferenceButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim L_Btn As Button = CType(sender, Button)
            ' Tag holds the boxed Integer set in Load, so the cases compare against 0, 1 and 2.
            Select Case L_Btn.Tag

                Case 0
                    ' '' 20130301 NSD データレイアウトファイル（NDLF）用の処理

                    Using L_Dlg As New OpenFileDialog()

                        Dim L_str_EXT As String = "NDLF"
                        With L_Dlg
                            .Filter = "データレイアウトファイル (*." & L_str_EXT & ")|*." & L_str_EXT & "|すべてのファイル (*.*)|*.*"
                            .Multiselect = False
                            .ReadOnlyChecked = True
                            .Title = "データレイアウトファイルを選択してください。"
                            ' Starting from the current text lets the dialog open at the path
                            ' already entered.
                            .FileName = Cls_Txt(1).Text
                            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                Cls_Txt(1).Text = .FileName
                                ' A blank setting name is filled from the chosen layout file's
                                ' name.
                                CheckAndSetName()
                            End If
                        End With
                    End Using


                Case 1
                    ' '' 20130301 NSD 既定データファイル用の処理
                    Select Case Cmb_DataSelectStyle.SelectedIndex

                        Case 0
                            ' '' 既定のデータファイル
                            Using L_Dlg As New OpenFileDialog()

                                With L_Dlg
                                    .Filter = "すべてのファイル (*.*)|*.*"
                                    .Multiselect = False
                                    .ReadOnlyChecked = True
                                    .Title = "既定のデータファイルを選択してください。"
                                    .FileName = Cls_Txt(2).Text
                                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                        Cls_Txt(2).Text = .FileName
                                    End If
                                End With
                            End Using

                        Case 1, 2
                            ' '' 既定のデータファイル
                            Using L_Dlg As New FolderBrowserDialog()
                                With L_Dlg
                                    .Description = "既定のデータファイル用のフォルダを選択してください。"
                                    .SelectedPath = Cls_Txt(2).Text
                                    .ShowNewFolderButton = True
                                    ' A client setting can root the folder browser at My Computer;
                                    ' otherwise the default root is kept.
                                    If (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = True) Then
                                        .RootFolder = Environment.SpecialFolder.MyComputer
                                    End If
                                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        Cls_Txt(2).Text = .SelectedPath
                                    End If
                                End With
                            End Using

                        Case Else
                    End Select


                Case 2
                    ' '' 20130301 NSD データファイル移動時のフォルダ用の処理
                    Using L_Dlg As New FolderBrowserDialog()
                        With L_Dlg
                            .Description = "読込データの移動フォルダを選択してください。"
                            .SelectedPath = Cls_Txt(3).Text
                            .ShowNewFolderButton = True
                            If (Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = True) Then
                                .RootFolder = Environment.SpecialFolder.MyComputer
                            End If
                            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Cls_Txt(3).Text = .SelectedPath
                            End If
                        End With
                    End Using

            End Select
            L_Btn = Nothing
        Catch ex As Exception

        End Try
    End Sub


#Region "DragDrop"
    ' '' 20130301 NSD 文字列のドラッグ＆ドロップ
    Private Sub TextBox_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        Try
            Dim L_str_FileName As String = Nothing
            Dim L_Txt As TextBox = CType(sender, TextBox)
            ' The setting-name box ignores drops. The other boxes take the path only when
            ' DragDropFileName reports success.
            Select Case L_Txt.Tag

                Case 0
                    ' '' 設定名の場合は処理なし
                Case 1, 2, 3
                    ' '' フォルダまたはファイルのドロップ処理
                    If (DragDropFileName(e, L_str_FileName) = True) Then
                        CType(sender, TextBox).Text = L_str_FileName
                        ' '' データファイルはファイル名から名称を設定する
                        Select Case L_Txt.Tag
                            ' Only the layout-file box derives the setting name, matching the
                            ' behaviour of browse button 0.
                            Case 1
                                ' '' 設定名が未入力の場合に入力する
                                CheckAndSetName()
                        End Select
                    End If
            End Select
            L_Txt = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ' '' 20130301 NSD 文字列のドラッグ＆ドロップ
    Private Sub TextBox_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        Try

            Dim L_Txt As TextBox = CType(sender, TextBox)
            ' The accepted drop content for each box mirrors its browse button: a layout file, a
            ' file or folder depending on the read style, or a folder.
            Select Case L_Txt.Tag

                Case 0
                    ' '' 設定名の場合は処理なし
                Case 1
                    ' '' ファイルのみ
                    DragEnterFileName(FileOrFolder.File, e, "NDLF")
                Case 2
                    ' '' ファイルまたはフォルダのみ
                    Select Case Cmb_DataSelectStyle.SelectedIndex

                        Case 0
                            ' '' 20130225 ファイルのみのドロップを許可する
                            DragEnterFileName(FileOrFolder.File, e, "")

                        Case 1, 2
                            ' '' 20130225 フォルダのみのドロップを許可する
                            DragEnterFileName(FileOrFolder.Folder, e, "")

                        Case Else
                    End Select

                Case 3
                    ' '' フォルダのみ
                    DragEnterFileName(FileOrFolder.Folder, e, "")

            End Select
            L_Txt = Nothing

        Catch ex As Exception

        End Try
    End Sub
#End Region

    ' '' 20130305 NSD データレイアウトファイルがドロップやファイル選択により設定された時に、名称を設定する。
    Private Sub CheckAndSetName()
        Try
            ' Runs only when the name is truly empty; a name made of spaces is kept. For example,
            ' "C:\work\Order.NDLF" gives Name "Order.NDLF" and Extension ".NDLF" (5 characters),
            ' so Substring(0, 10 - 5) yields "Order". A file with no extension keeps its full
            ' name, and an invalid path throws inside FileInfo, so the name stays blank.
            If (System.String.IsNullOrEmpty(Cls_Txt(0).Text) = True) Then
                ' '' 設定名が未入力の場合に処理する
                Dim L_Fi As New System.IO.FileInfo(Cls_Txt(1).Text)
                Dim L_str_Temp As String = L_Fi.Name
                If (System.String.IsNullOrEmpty(L_Fi.Extension) = False) Then
                    L_str_Temp = L_str_Temp.Substring(0, L_str_Temp.Length - L_Fi.Extension.Length)
                End If
                Cls_Txt(0).Text = L_str_Temp
                L_Fi = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    ' '' 20130305 NSD データの取得方法（フォルダを検索しファイルを選択する）に関しての処理
    Private Sub Cmb_DataSelectStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_DataSelectStyle.SelectedIndexChanged
        Try
            Dim L_Cmb As ComboBox = CType(sender, ComboBox)
            ' The detail button is enabled only for the auto-select style, index 2.
            Btn_DataStyle.Enabled = (L_Cmb.SelectedIndex = IntCls_Cmb_AutoSelectNo)
            L_Cmb = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ' '' 20130305 NSD 詳細設定ボタンをクリックしたときの処理
    Private Sub Btn_DataStyle_Click _
    ( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
    ) Handles Btn_DataStyle.Click
        ' The sub-dialog receives a clone, so cancelling it discards its edits. On OK, a clone of
        ' its result replaces SettingFile, and this form's OK then writes into that new object
        ' rather than the caller's original. The sub-dialog sees the object's stored values plus
        ' the current, possibly unsaved, data folder text.
        Try
            ' '' 内容面
            Using L_Dlg As New Dialog_SettingFileDetailSub1()
                With L_Dlg
                    .SettingFile = CType(Me.SettingFile.Clone, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                    .DataFolder = Me.Txt_Set_03.Text
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.SettingFile = CType(.SettingFile.Clone, NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo)
                    End If
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub
End Class
