' Lets the user move a checked subset of files to a target folder and hands the remaining files
' back through FileList. The caller sets FileList and MoveFolder before showing the dialog. Load
' fills the checklist in the same order as FileList, so item i always stands for
' StrCls_FileList(i). On OK, each moved entry is set to Nothing, and the array is then compacted.
' On failure, the catch block can still close with OK so the caller sees which files are left.
Imports System.IO

Public Class Dialog_ReadDataMove

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            If String.IsNullOrEmpty(Txt_MoveFolder.Text) Then
                NSDMsgBox("移動先フォルダが不明です。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Exit Sub
            End If

            Dim Str_MoveFolder As String = Txt_MoveFolder.Text   '移動フォルダアドレス

            ' A trailing separator is trimmed so later joins do not double it; "D:\Archive\"
            ' becomes "D:\Archive".
            If Str_MoveFolder.EndsWith(System.IO.Path.DirectorySeparatorChar) Then
                Str_MoveFolder = Str_MoveFolder.Substring(0, Str_MoveFolder.Length - 1)
            End If

            If CB_YMDFolder.Checked Then
                Dim ClsP_Date As New NSDDate
                Dim DtP_Now As Date = Now()
                ' With the box checked, files go two levels deeper into a month folder and a day
                ' folder, e.g. "D:\Archive\<yyyyMM>\<yyyyMMdd>", both taken from the same Now()
                ' value.
                Str_MoveFolder = Str_MoveFolder + System.IO.Path.DirectorySeparatorChar + ClsP_Date.DateFormat(DtP_Now, "yyyyMM") + System.IO.Path.DirectorySeparatorChar + ClsP_Date.DateFormat(DtP_Now, "yyyyMMdd")
            End If

            With CLB_FileName
                If .CheckedItems IsNot Nothing AndAlso .CheckedItems.Count > 0 Then

                    Dim BlnP_FolderCreate As Boolean = False

                    ' Walks every item by index rather than CheckedItems, because the index is
                    ' what links a checklist entry to its full path in StrCls_FileList.
                    For i As Integer = 0 To .Items.Count - 1
                        If .GetItemChecked(i) = True Then

                            Dim ClsP_FileInfo As New FileInfo(StrCls_FileList(i))

                            ' The same-folder check and folder creation run only once, on the
                            ' first checked file, so no folder is made when nothing is moved.
                            If Not BlnP_FolderCreate Then

                                BlnP_FolderCreate = True

                                Dim ClsP_DirectoryInfo As New DirectoryInfo(Str_MoveFolder)
                                ' The comparison ignores case by upper-casing both sides, and it
                                ' uses only the first checked file's directory.
                                If ClsP_FileInfo.DirectoryName.ToUpper = ClsP_DirectoryInfo.FullName.ToUpper Then
                                    NSDMsgBox("移動元と移動先が同じです。" + vbCrLf + "移動を中止します。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                                    Exit Sub
                                End If

                                CreateFolder(Str_MoveFolder)
                            End If

                            ' A False result becomes an IOException carrying the file name, which
                            ' the Catch block shows in its message.
                            If MoveFile(StrCls_FileList(i), Str_MoveFolder + System.IO.Path.DirectorySeparatorChar + ClsP_FileInfo.Name) = False Then
                                Throw New IOException(ClsP_FileInfo.Name)
                            End If

                            ' Nothing marks this entry as moved; both the compaction below and the
                            ' Catch block rely on that marker.
                            StrCls_FileList(i) = Nothing
                        End If
                    Next

                    Dim StrP_FileList() As String = Nothing
                    Dim IntP_Index As Integer = 0

                    ' Keeps the unmoved paths in order, growing the new array by one per entry;
                    ' {a, Nothing, c} yields {a} and then {a, c}. If every file moved,
                    ' StrP_FileList stays Nothing.
                    For i As Integer = 0 To StrCls_FileList.Length - 1
                        If Not String.IsNullOrEmpty(StrCls_FileList(i)) Then
                            If StrP_FileList IsNot Nothing Then
                                IntP_Index = StrP_FileList.Length
                            End If
                            ReDim Preserve StrP_FileList(IntP_Index)
                            StrP_FileList(IntP_Index) = StrCls_FileList(i)
                            IntP_Index += 1
                        End If
                    Next

                    Erase StrCls_FileList
                    StrCls_FileList = StrP_FileList
                    NSDMsgBox("ファイルを移動しました。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                Else
                    NSDMsgBox("移動するファイルがありません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                End If
            End With
            ' OK tells the caller to read FileList back as the files that stayed behind.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            Exit Sub
        Catch ex As Exception
            NSDMsgBox("ファイルの移動に失敗しました。" + vbCrLf + ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
            ' Files already moved are dropped from the list, and the caller is given the files left behind.
            If StrCls_FileList IsNot Nothing AndAlso Array.Exists(StrCls_FileList, Function(s) s Is Nothing) Then
                StrCls_FileList = Array.FindAll(StrCls_FileList, Function(s) Not String.IsNullOrEmpty(s))
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds full paths supplied by the caller; entries are set to Nothing as files are moved.
    ''' </summary>
    Private StrCls_FileList() As String = Nothing
    Property FileList As String()
        Get
            Return StrCls_FileList
        End Get
        Set(value As String())
            StrCls_FileList = value
        End Set
    End Property

    ''' <summary>
    ''' Only supplies the starting text of the target box when the dialog loads.
    ''' </summary>
    Private StrCls_MoveFolder As String = Nothing
    Property MoveFolder As String
        Get
            Return StrCls_MoveFolder
        End Get
        Set(value As String)
            StrCls_MoveFolder = value
        End Set
    End Property


    Private Sub Dialog_ReadFileList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CLB_FileName.Items.Clear()

            ' The source box shows the directory of the first path, and every file starts out
            ' checked.
            For i As Integer = 0 To StrCls_FileList.Length - 1
                Dim ClsP_FileInfo As New FileInfo(StrCls_FileList(i))

                If i = 0 Then
                    Txt_Folder.Text = ClsP_FileInfo.Directory.FullName
                End If

                CLB_FileName.Items.Add(ClsP_FileInfo.Name, True)
            Next

            Txt_MoveFolder.Text = StrCls_MoveFolder

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Erases the caller's list reference when the form is disposed, so FileList must be read
    ''' before then.
    ''' </summary>
    Private Sub Dialog_ReadDataMove_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            If StrCls_FileList IsNot Nothing Then
                Erase StrCls_FileList
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_MoveFolder_Click(sender As Object, e As EventArgs) Handles Btn_MoveFolder.Click
        Try
            Using ClsP_FolderDialog As New FolderBrowserDialog

                With ClsP_FolderDialog
                    .Description = "移動先のフォルダを選択してください。"
                    .SelectedPath = Txt_MoveFolder.Text
                    .ShowNewFolderButton = True
                    ' The browse root is limited to My Computer only when this client setting is
                    ' True; otherwise the dialog's default root is kept.
                    If ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Bln_RootFolder_MyComputer = True Then
                        .RootFolder = System.Environment.SpecialFolder.MyComputer
                    End If

                    If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Txt_MoveFolder.Text = .SelectedPath
                    End If
                End With
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ファイルを移動する
    ''' </summary>
    ''' <param name="StrVal_FileName">移動元ファイル名</param>
    ''' <param name="StrVal_MoveFileName">移動先ファイル名</param>
    ''' <returns>True:移動した</returns>
    Private Function MoveFile(ByVal StrVal_FileName As String, ByVal StrVal_MoveFileName As String) As Boolean
        Try
            ' A file of the same name already in the archive folder is replaced.
            If File.Exists(StrVal_MoveFileName) Then File.Delete(StrVal_MoveFileName)
            ' File.Move throws when the target exists, which is why the delete comes first. Any
            ' exception here is reported only as a False result.
            File.Move(StrVal_FileName, StrVal_MoveFileName)
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function
End Class
