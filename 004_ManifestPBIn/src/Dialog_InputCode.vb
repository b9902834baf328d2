''' <summary>
''' コード入力画面
''' </summary>
''' <remarks>入力された№の空欄・使用済みの判定は呼出し側が行う。</remarks>
Public Class Dialog_InputCode

    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing          '登録先のデータファイルクラス
    Private StrCls_Title As String = Nothing                                '№の項目名
    Private IntCls_TableNo As Integer = -1                                  '登録先のテーブルNO
    ''' <summary>
    ''' Holds both directions: the caller sets the rejected code before ShowDialog, and OK
    ''' overwrites it with the untrimmed text.
    ''' </summary>
    Private StrCls_CodeNo As String = Nothing                               '入力された№

    ''' <summary>
    ''' OKボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' The text is copied without trimming; the caller trims it and checks whether it is empty
        ' or already used.
        StrCls_CodeNo = Txt_CodeNo.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' キャンセルボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        ' Cancel leaves StrCls_CodeNo as the caller set it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    ''' <summary>
    ''' タイトル名プロパティ（№の項目名）
    ''' </summary>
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
    Public Property TableNo As Integer
        Get
            Return IntCls_TableNo
        End Get
        Set(ByVal value As Integer)
            IntCls_TableNo = value
        End Set
    End Property
    ''' <summary>
    ''' ファイル情報プロパティ
    ''' </summary>
    Public Property FileInfo As NSDDataFile.NSD_DataFileInfo
        Get
            Return Cls_FileInfo
        End Get
        Set(ByVal value As NSDDataFile.NSD_DataFileInfo)
            Cls_FileInfo = value
        End Set
    End Property
    ''' <summary>
    ''' №プロパティ（表示前：却下された№、OK後：入力された№）
    ''' </summary>
    Public Property CodeNo As String
        Get
            Return StrCls_CodeNo
        End Get
        Set(ByVal value As String)
            StrCls_CodeNo = value
        End Set
    End Property
    ''' <summary>
    ''' ダイアログロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_InputCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            ' The dialog title is the item name followed by "入力".
            Me.Text = StrCls_Title & "入力"
            '空欄なら入力を、入力済みなら使用済みであることを知らせる
            If String.IsNullOrEmpty(StrCls_CodeNo) = True Then
                ' No code was passed in, so the user is only asked to enter one.
                Lbl_Msg.Text = StrCls_Title & "を入力してください。"
            Else
                ' A passed-in code means the caller rejected it as already registered.
                Lbl_Msg.Text = "入力された" & StrCls_Title & "は既に登録されています。" & vbCrLf & "別の" & StrCls_Title & "を入力してください。"
            End If
            ' The rejected code is put back and selected, so typing replaces it.
            Txt_CodeNo.Text = StrCls_CodeNo
            Txt_CodeNo.SelectAll()

        Catch ex As Exception

        End Try
    End Sub

End Class
