''' <summary>
''' No変更画面
''' </summary>
''' <remarks></remarks>
Public Class Dialog_ChangeNo

    ''' <summary>
    ''' Must be set through FileInfo before the dialog is shown; if it is still Nothing, reading
    ''' FileNo at load throws, the Catch there shows the load error and the dialog closes.
    ''' </summary>
    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing          '移動するデータファイルクラス
    Private StrCls_Title As String = Nothing                                'ウィンドウのタイトル名
    ''' <summary>
    ''' Stays -1 unless TableNo is set; OK uses it as the index into ClsPub_Table.IntPub_TableFileNo
    ''' to pick the file that is written.
    ''' </summary>
    Private IntCls_TableNo As Integer = -1                                  '操作対象のテーブルNO
    ''' <summary>
    ''' Stays -1 unless RecodeNo is set; the same record number is used for the read at load, the
    ''' re-read on OK, and the write.
    ''' </summary>
    Private IntCls_RecodeNo As Long = -1                                    '操作対象のレコードNO
    ''' <summary>
    ''' Filled by the read at load and kept unchanged, so OK can compare it with a fresh read and
    ''' pass it to the write.
    ''' </summary>
    Private Int32Cls_ChangeCount As Int32 = 0                               '変更数
    ''' <summary>
    ''' OKボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim StrResult As String
        Dim Int32Count As Int32
        Dim ErrNo As NSDDataFile.NSD_DATAFILE_ERROR_NO
        Dim DatData As Object

        Try
            ' Surrounding spaces are dropped, so input of only spaces counts as empty and is
            ' rejected below.
            StrResult = Txt_NewNo.Text.Trim
            If String.IsNullOrEmpty(StrResult) = True Then
                Mdl_Msg.NSDMsgBox("新しい№が入力されていません。")
                Exit Sub
            End If
            ' The comparison uses the trimmed input and the text shown at load, so "5 " against
            ' "5" is treated as the same number.
            If StrResult = Txt_Old.Text Then
                Mdl_Msg.NSDMsgBox("現在の№と新しい№が同じです。")
                Exit Sub
            End If
            ' Starts from success, so only the change-count check or a failed write can move it to
            ' an error case below.
            Int32Count = 0
            DatData = Nothing
            ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
            ' Reads the record again with the file number from FileInfo, while the write below
            ' takes its file number from the table list.
            If ClsPub_DataFile.Read_DataFile(DatData, Int32Count, Cls_FileInfo.FileNo, IntCls_RecodeNo, CType(Nothing, Long())) = False Then
                Mdl_Msg.NSDMsgBox("データの読込に失敗しました。")
                Exit Sub
            End If
            'データロック
            ' The change count read now is compared with the one captured when the dialog loaded.
            ' A mismatch means the record was changed elsewhere in the meantime, so nothing is
            ' written.
            If Int32Count <> Int32Cls_ChangeCount Then
                ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA
            Else
                'データの更新
                DatData.GetType.GetField(StrPub_Field_Name_No).SetValue(DatData, StrResult)
                ' The flag stays True only while the write runs; it is cleared right after, and
                ' the Catch clears it as well if anything throws.
                ClsPub_DataFile.NOTSET_ERR_SUCCESS = True
                ' ErrNo is reset before the write, so the value copied on a failed write comes
                ' from this write and not from an earlier call.
                ClsPub_DataFile.ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
                ' Writes with the count captured at load, which has just been checked against the
                ' fresh read.
                If ClsPub_DataFile.Write_DataFile(DatData, Int32Cls_ChangeCount, ClsPub_Table.IntPub_TableFileNo(IntCls_TableNo), IntCls_RecodeNo) = False Then
                    ErrNo = ClsPub_DataFile.ErrNo
                End If
                ClsPub_DataFile.NOTSET_ERR_SUCCESS = False
            End If
            '更新の結果を調べる
            Select Case ErrNo
                ' Only this case closes the dialog with OK; every other outcome shows a message
                ' and leaves it open so the user can edit and retry.
                Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_CHANGE_DATA
                    ' Raised either by the count check above or by the write itself; the user has
                    ' to reload the data before trying again.
                    Mdl_Msg.NSDMsgBox("既に他のクライアントでデータが変更されています。" & vbCrLf & "データの変更を行う前に、再度データを呼び出してください。")

                Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA
                    ' Returned by the write when the new number is already used, so the user can
                    ' type another number and press OK again.
                    Mdl_Msg.NSDMsgBox("同一№が存在します。" & vbCrLf & "新しい№を変更して、再度登録してください。")

                Case Else
                    Mdl_Msg.NSDMsgBox("登録に失敗しました。")

            End Select

        Catch ex As Exception
            ' Clears the flag so a later write does not run with it still set after an exception.
            ClsPub_DataFile.NOTSET_ERR_SUCCESS = False
            Mdl_Msg.NSDMsgBox("登録に失敗しました。")
        End Try

    End Sub
    ''' <summary>
    ''' キャンセルボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Nothing is written; the caller sees Cancel and keeps its current data.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    ''' <summary>
    ''' タイトル名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TitleName As String
        Get
            Return StrCls_Title
        End Get
        Set(ByVal value As String)
            StrCls_Title = value
        End Set
    End Property
    ''' <summary>
    ''' テーブルNoプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TableNo As Integer
        Get
            Return IntCls_TableNo
        End Get
        Set(ByVal value As Integer)
            IntCls_TableNo = value
        End Set
    End Property
    ''' <summary>
    ''' レコードNoプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RecodeNo As Long
        Get
            Return IntCls_RecodeNo
        End Get
        Set(ByVal value As Long)
            IntCls_RecodeNo = value
        End Set
    End Property
    ''' <summary>
    ''' ファイル情報プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FileInfo As NSDDataFile.NSD_DataFileInfo
        Get
            Return Cls_FileInfo
        End Get
        Set(ByVal value As NSDDataFile.NSD_DataFileInfo)
            Cls_FileInfo = value
        End Set
    End Property
    ''' <summary>
    ''' ダイアログロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_ChangeNo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim DatData As Object

        Try
            ' The title must be set through TitleName before the dialog is shown; otherwise the
            ' caption is Nothing.
            Me.Text = StrCls_Title
            '新しい№入力枠の色を実行時に戻す
            With Txt_NewNo
                .ForeColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_TextForColor
            End With
            DatData = Nothing
            ' This read stores the record's change count in Int32Cls_ChangeCount; OK later
            ' compares it with a fresh read to detect changes made elsewhere.
            If ClsPub_DataFile.Read_DataFile(DatData, Int32Cls_ChangeCount, Cls_FileInfo.FileNo, IntCls_RecodeNo, CType(Nothing, Long())) = False Then
                Mdl_Msg.NSDMsgBox("データが読み込めません。")
                Me.Close()
                Exit Sub
            End If
            ' The same reflection field that OK writes is read here, so the text shown as the
            ' current number is the value that OK compares against.
            Txt_Old.Text = CType(DatData.GetType.GetField(Mdl_Common.StrPub_Field_Name_No).GetValue(DatData), String)

            '制御情報クラスを発生させる　|
            Using Cls As New NSDClass.NSD_ControlStateInfo

                '------------------------------|
                '   現在の画面構成を登録       |
                '------------------------------|
                Cls.GetInitState(Me)

                '----------------------------------------|
                '   現在の画面構成をスタイル制御                |
                '----------------------------------------|
                Cls.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)

                '----------------------------------------|
                '   表示率の計算                         |
                '----------------------------------------|
                SngPub_DispSizeRate = Cls.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)

                '制御情報クラスを開放する
            End Using

            '開始位置を設定する(OwnerCenterをDialog_ChangeNoの中央へ)
            Using cls_swindwsstartposition As New NSDClass.NSD_WindowsStartPosition
                ' Runs after the style and size scaling above, so the dialog is centred using its
                ' final size.
                cls_swindwsstartposition.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception
            Mdl_Msg.NSDMsgBox("データが読み込めません。")
            ' Any failure during load, including a missing FileInfo, closes the dialog without
            ' setting DialogResult.
            Me.Close()
        End Try
    End Sub

End Class
