' Builds a one-line batch file that starts this same executable with /F (data layout file), /D
' (data file) and an optional /P (pattern number) argument. Load gathers the two reference buttons
' and two text boxes into the arrays Cls_R_Button and Cls_Txt. It tags each control with its array
' index so shared handlers can dispatch on Tag, and Disposed removes those handlers. Callers set
' DataLayoutFileName and DataFile before showing the dialog, because Load copies them into the
' text boxes. A successful OK copies the text back into the same fields for the caller to read.
Imports System.IO
Imports System.Text

Public Class Dialog_CommandLineBat

#Region "コントロール操作関連"
    ''' <summary>
    ''' Checks run in a fixed order: layout file given and existing, data file given (its existence
    ''' is not checked), then batch name given and accepted by IsUseOkFileName. Each failure shows a
    ''' message and exits with the dialog still open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim StrFileName As String
        Dim StrFolderName As String

        Dim StrCommand As String

        Try
            Using Inst_CheckFile As New NSDFile
                If String.IsNullOrEmpty(Txt_Set_02.Text) Then
                    Mdl_Msg.NSDMsgBox("データレイアウトファイル名を入力してください。", _
                                 MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                Else
                    If Inst_CheckFile.IsFile(Me.Txt_Set_02.Text) = False Then
                        Mdl_Msg.NSDMsgBox("データレイアウトファイルが見つかりません。" & vbNewLine & _
                                 "データレイアウトファイル名を入力してください。", _
                                 MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                        Me.Txt_Set_02.Focus()
                        Exit Sub
                    End If
                End If
                If String.IsNullOrEmpty(Me.Txt_Set_03.Text) Then
                    Mdl_Msg.NSDMsgBox("既存のデータファイルを入力してください。", _
                                  MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    Me.Txt_Set_03.Focus()
                    Exit Sub
                End If
                If String.IsNullOrEmpty(Me.Txt_BatName.Text) Then
                    Mdl_Msg.NSDMsgBox("作成するバッチファイル名を入力してください。", _
                                          MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    Me.Txt_BatName.Focus()
                    Exit Sub
                Else
                    If Inst_CheckFile.IsUseOkFileName(Me.Txt_BatName.Text, False) = False Then
                        Mdl_Msg.NSDMsgBox("バッチファイル名が不正です。", _
                                        MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                        Me.Txt_BatName.Focus()
                        Exit Sub
                    End If
                End If

                ' The destination is the desktop when that option is checked, otherwise whatever
                ' is in Txt_SelectFolder. Either way it must pass IsFolder.
                StrFolderName = Nothing
                If Me.RB_Desktop.Checked = True Then
                    StrFolderName = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                Else
                    StrFolderName = Me.Txt_SelectFolder.Text
                End If

                If Inst_CheckFile.IsFolder(StrFolderName) = False Then
                    Mdl_Msg.NSDMsgBox("作成フォルダが指定されていません。", _
                                        MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                End If

                ' Adds a separator only when one is missing, then ".bat" unless the name already
                ' ends in it in any case. For example, folder "C:\Work" and name "run" give
                ' "C:\Work\run.bat", and name "RUN.BAT" is kept unchanged.
                StrFileName = StrFolderName
                If StrFileName.EndsWith(System.IO.Path.DirectorySeparatorChar) = False Then
                    StrFileName = StrFileName & System.IO.Path.DirectorySeparatorChar
                End If
                StrFileName = StrFileName & Me.Txt_BatName.Text
                If StrFileName.ToUpper.EndsWith(".BAT") = False Then
                    StrFileName = StrFileName & ".bat"
                End If

                ' Answering No to the overwrite prompt exits without writing and leaves the dialog
                ' open.
                If Inst_CheckFile.IsFile(StrFileName) = True Then
                    If Mdl_Msg.NSDMsgBox("同一バッチファイル名が存在します。" & vbNewLine & _
                                   "上書きします。" & vbNewLine & _
                                   "よろしいですか？", _
                                   MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' Combo index 0 is the "not specified" entry, so /P is omitted; indexes 1 to 11
                ' map to patterns 0 to 10. For example, layout "a.ndlf", data "d.txt" and index 3
                ' produce /F:"a.ndlf" /D:"d.txt" /P:2.
                StrCommand = Nothing
                StrCommand = StrCommand & "/F:" & Chr(34) & Me.Txt_Set_02.Text & Chr(34)
                StrCommand = StrCommand & " /D:" & Chr(34) & Me.Txt_Set_03.Text & Chr(34)
                If Me.Cmb_Pattern.SelectedIndex > 0 Then
                    StrCommand = StrCommand & " /P:" & (Me.Cmb_Pattern.SelectedIndex - 1).ToString
                End If

                ' The quoted path of the running executable goes first, so the batch relaunches
                ' this program with the arguments above.
                StrCommand = Chr(34) & System.Windows.Forms.Application.ExecutablePath & Chr(34) & " " & StrCommand

                ' The old file is deleted first so the single appended line becomes the whole
                ' batch rather than being added after earlier content.
                Call Inst_CheckFile.DeleteFile(StrFileName)

                Using Inst_Txt As New NSDFile.NSDTextFile
                    ' Written with the system default encoding and a CRLF line ending.
                    Call Inst_Txt.AppendOneLine(StrFileName, StrCommand, System.Text.Encoding.Default, vbCrLf)
                End Using

                ' Cls_Txt(0) and Cls_Txt(1) are Txt_Set_02 and Txt_Set_03, so the values just
                ' validated become what the properties return.
                Me.StrCls_DataLayoutFileName = Cls_Txt(0).Text
                Me.StrCls_DataFile = Cls_Txt(1).Text

                Mdl_Msg.NSDMsgBox("バッチファイルを作成しました。", _
                                        MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
            End Using

            ' Reached only after the file is written. An exception skips both lines and leaves the
            ' dialog open with no message.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Backs DataLayoutFileName. It is read once in Load to prefill Txt_Set_02 and overwritten only
    ''' by a successful OK.
    ''' </summary>
    Private StrCls_DataLayoutFileName As String = Nothing
    Public Property DataLayoutFileName() As String
        Get
            Return Me.StrCls_DataLayoutFileName
        End Get
        Set(ByVal value As String)
            Me.StrCls_DataLayoutFileName = value
        End Set
    End Property

    ''' <summary>
    ''' Backs DataFile in the same way, paired with Txt_Set_03.
    ''' </summary>
    Private StrCls_DataFile As String = Nothing
    Public Property DataFile() As String
        Get
            Return Me.StrCls_DataFile
        End Get
        Set(ByVal value As String)
            Me.StrCls_DataFile = value
        End Set
    End Property

    ''' <summary>
    ''' Load has to run before any reference or drag handler, because those handlers reach the
    ''' controls only through the arrays filled here.
    ''' </summary>
    Private Sub Dialog_CommandLineBat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim I As Integer

        Try
            '===========================
            '参照ボタン
            '===========================
            ReDim Cls_R_Button(1)
            Cls_R_Button(0) = Me.Btn_Set_02
            Cls_R_Button(1) = Me.Btn_Set_03

            ' Each button's Tag holds its array index, and ReferenceButton_Click selects its
            ' behaviour from that value.
            For I = 0 To Cls_R_Button.Length - 1
                Cls_R_Button(I).Tag = I
                AddHandler Cls_R_Button(I).Click, AddressOf ReferenceButton_Click
            Next I

            '============================
            'テキストボックス
            '============================
            ReDim Cls_Txt(1)
            Cls_Txt(0) = Me.Txt_Set_02
            Cls_Txt(0).Text = Me.StrCls_DataLayoutFileName
            Cls_Txt(1) = Me.Txt_Set_03
            Cls_Txt(1).Text = Me.StrCls_DataFile

            ' The same index tagging lets the shared drag handlers tell the layout box (0) from
            ' the data box (1).
            For I = 0 To Cls_Txt.Length - 1
                Cls_Txt(I).Tag = I
                AddHandler Cls_Txt(I).DragDrop, AddressOf TextBox_DragDrop
                AddHandler Cls_Txt(I).DragEnter, AddressOf TextBox_DragEnter
            Next I

            ' Fills the combo with the "not specified" entry followed by the standard pattern
            ' names for 0 to 10. This is why OK subtracts 1 from the selected index.
            Using Inst_Std As New NSDClass.NSD_PrinterInfo.NSD_PrinterLayoutStdInfo
                With Me.Cmb_Pattern
                    .Items.Clear()
                    .Items.Add("指定しない")
                    For I = 0 To 10
                        .Items.Add(Inst_Std.GetStdPattenName(I))
                    Next I
                    .SelectedIndex = 0
                End With
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the handlers added in Load and clears both arrays. The Nothing checks cover a Load
    ''' that failed before the arrays were filled.
    ''' </summary>
    Private Sub Dialog_CommandLineBat_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim I As Integer
        Try
            '参照ボタン
            If Not Cls_R_Button Is Nothing Then
                For I = 0 To Cls_R_Button.Length - 1
                    If Not Cls_R_Button(I) Is Nothing Then
                        RemoveHandler Cls_R_Button(I).Click, AddressOf ReferenceButton_Click
                        Cls_R_Button(I) = Nothing
                    End If
                Next I
                Cls_R_Button = Nothing
            End If

            'テキストボックス
            If Not Cls_Txt Is Nothing Then
                For I = 0 To Cls_Txt.Length - 1
                    If Not Cls_Txt(I) Is Nothing Then
                        RemoveHandler Cls_Txt(I).DragDrop, AddressOf TextBox_DragDrop
                        RemoveHandler Cls_Txt(I).DragEnter, AddressOf TextBox_DragEnter
                        Cls_Txt(I) = Nothing
                    End If
                Next I
                Cls_Txt = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reference buttons indexed by their Tag: 0 for the layout file, 1 for the data file.
    ''' </summary>
    Private Cls_R_Button() As Button = Nothing
    Private Sub ReferenceButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim StrExt As String
        Dim Inst As Button
        Try
            Inst = CType(sender, Button)

            ' Tag 0 opens a picker filtered to NDLF with an all-files fallback; Tag 1 shows all
            ' files. Each picker starts from the box's current text and replaces it only when the
            ' user confirms.
            Select Case Inst.Tag
                Case 0
                    Using Inst_Select As New OpenFileDialog
                        StrExt = "NDLF"
                        With Inst_Select
                            .Filter = "データレイアウトファイル (*." & StrExt & ")|*." & StrExt & "|すべてのファイル (*.*)|*.*"
                            .Multiselect = False
                            .ReadOnlyChecked = True
                            .Title = "データレイアウトファイルを選択してください。"
                            .FileName = Cls_Txt(0).Text
                            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                Cls_Txt(0).Text = .FileName
                            End If
                        End With
                    End Using

                Case 1
                    Using Inst_Select As New OpenFileDialog
                        StrExt = "NDLF"
                        With Inst_Select
                            .Filter = "すべてのファイル (*.*)|*.*"
                            .Multiselect = False
                            .ReadOnlyChecked = True
                            .Title = "既定のデータファイルを選択してください。"
                            .FileName = Cls_Txt(1).Text
                            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                                Cls_Txt(1).Text = .FileName
                            End If
                        End With
                    End Using

            End Select

            Inst = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Text boxes indexed by their Tag, matching the reference buttons. OK, CheckAndSetName and the
    ''' handlers all reach the boxes through this array.
    ''' </summary>
    Private Cls_Txt() As TextBox = Nothing
    ''' <summary>
    ''' Both boxes take the dropped name. DragDropFileName returns it through StrData, and the box
    ''' changes only when that call returns True.
    ''' </summary>
    Private Sub TextBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Dim StrData As String

        Try
            StrData = Nothing

            With CType(sender, TextBox)
                Select Case .Tag
                    Case 0, 1
                        If Mdl_DragDrop.DragDropFileName(e, StrData) = True Then
                            CType(sender, TextBox).Text = StrData
                        End If
                End Select
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes NDLF as the expected extension for the layout box and an empty extension for the data
    ''' box, with both restricted to files.
    ''' </summary>
    Private Sub TextBox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            With CType(sender, TextBox)
                Select Case .Tag
                    Case 0
                        Mdl_DragDrop.DragEnterFileName(Mdl_DragDrop.FileOrFolder.File, e, "NDLF")

                    Case 1
                        Mdl_DragDrop.DragEnterFileName(Mdl_DragDrop.FileOrFolder.File, e, "")
                End Select
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the layout box with the data file's name minus its extension, but only when the layout
    ''' box is empty. For example, "C:\d\sales.csv" gives Name "sales.csv" and Extension ".csv" of
    ''' length 4, so the substring is "sales". A name without an extension is used whole.
    ''' </summary>
    Private Sub CheckAndSetName()
        Try
            If String.IsNullOrEmpty(Cls_Txt(0).Text) = True Then
                Dim Inst_File As New System.IO.FileInfo(Cls_Txt(1).Text)
                Dim StrName As String
                StrName = Inst_File.Name
                If String.IsNullOrEmpty(Inst_File.Extension) = False Then
                    StrName = StrName.Substring(0, StrName.Length - Inst_File.Extension.Length)
                End If
                Cls_Txt(0).Text = StrName
                Inst_File = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Choosing the folder option opens the browser at the current folder text, rooted at My
    ''' Computer when the client setting asks for it. Cancelling switches back to the desktop
    ''' option, and the old folder text is left unchanged.
    ''' </summary>
    Private Sub RB_SelectFolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_SelectFolder.CheckedChanged
        Try
            If Me.RB_SelectFolder.Checked = True Then
                Using InstFolderBrowser As New FolderBrowserDialog
                    With InstFolderBrowser
                        .Description = "フォルダを選択してください。"
                        .SelectedPath = Me.Txt_SelectFolder.Text
                        .ShowNewFolderButton = True
                        If Mdl_Common.ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = True Then
                            .RootFolder = Environment.SpecialFolder.MyComputer
                        End If
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            Me.Txt_SelectFolder.Text = .SelectedPath
                        Else
                            Me.RB_Desktop.Checked = True
                        End If
                    End With
                End Using
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
