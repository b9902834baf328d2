''' <summary>
''' Lets the user pick a folder for data files and hands it back through DataFolder, closing with
''' DialogResult OK only once that folder exists. The OK handler copies the text box into the
''' backing field, asks whether to create the folder if it is missing, and checks again afterwards.
''' If the folder still does not exist, the dialog stays open. The browse button fills the text box
''' from a folder browser whose root follows a shared flag, and the checkbox sets that flag. Each
''' handler catches and discards its exceptions.
''' </summary>
Public Class Dialog_SetDataFolder

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Try
            Call OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click_Sub()
        Try

            Dim Str_Message As String
            Dim Bln_Flg As Boolean = False

            ' The field is overwritten before the existence check, so DataFolder returns the typed
            ' text even when the dialog stays open or is later cancelled.
            StrCls_DataFolder = Txt_DataFolder.Text

            Using NSDFile As New NSDFile

                If NSDFile.IsFolder(StrCls_DataFolder) = False Then
                    Str_Message = "フォルダーが存在しません。" & vbNewLine
                    Str_Message = Str_Message & "フォルダーを作成します。" & vbNewLine
                    Str_Message = Str_Message & "よろしいですか？"
                    ' Only Yes creates the folder. No falls through to the re-check below.
                    If NSDMsgBox(Str_Message, MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing) = DialogResult.Yes Then
                        NSDFile.CreateFolder(StrCls_DataFolder)
                    End If

                    ' This re-check covers both a declined prompt and a failed creation. Either
                    ' way the failure message shows and Bln_Flg stays False.
                    If NSDFile.IsFolder(StrCls_DataFolder) = False Then
                        Str_Message = "フォルダーの作成に失敗しました。"
                        NSDMsgBox(Str_Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    Else
                        Bln_Flg = True
                    End If
                Else
                    Bln_Flg = True
                End If

            End Using

            ' The dialog closes with OK only when the folder was found or made, so a caller seeing
            ' OK can rely on DataFolder naming an existing folder at that moment.
            If Bln_Flg = True Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Backing field written by both the OK handler and the property setter.
    ''' </summary>
    Private StrCls_DataFolder As String = Nothing
    Public Property DataFolder() As String
        Get
            Return StrCls_DataFolder
        End Get
        Set(ByVal Value As String)
            StrCls_DataFolder = Value
        End Set
    End Property

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Call Cancel_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cancel_Button_Click_Sub()

        '他キャンセル処理
        '(なにもしない)

        '終了
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' The field is left as it is, so DataFolder keeps whatever text the last OK attempt
        ' stored.
        Me.Close()

    End Sub

    Private Sub Dialog_SelectAddress_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            Using NSD_WindowsStartPosition As New NSDClass.NSD_WindowsStartPosition
                NSD_WindowsStartPosition.SetPosition(Me, NSDClass.NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Dialog_SelectAddress_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_DataFolder_Click(sender As System.Object, e As System.EventArgs) Handles Btn_DataFolder.Click
        Try

            Using FolderBrowserDialog As New FolderBrowserDialog
                With FolderBrowserDialog
                    .Description = "データ用ファイルの保存先を選択してください。"
                    ' Browsing starts at the typed path. If the browser is cancelled, the text box
                    ' is left unchanged.
                    .SelectedPath = Txt_DataFolder.Text
                    .ShowNewFolderButton = True
                    ' This flag is set by the checkbox handler below. When it is False, the
                    ' browser keeps its default root.
                    If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = True Then
                        .RootFolder = Environment.SpecialFolder.MyComputer
                    End If
                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        Txt_DataFolder.Text = .SelectedPath
                    End If
                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chk_RootFolder_MyComputer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_RootFolder_MyComputer.CheckedChanged
        ' The next browse reads this shared flag to decide whether to root at My Computer.
        ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = Chk_RootFolder_MyComputer.Checked
    End Sub
End Class
