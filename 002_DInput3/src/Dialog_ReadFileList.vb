' Shows a set of file paths supplied by the caller, either as a checked list from which the user
' narrows the set or as a read-only list. The caller sets FileList and ViewOnly before showing the
' dialog. Load reads both, fills the matching list box, hides the other one and shows the folder
' of the first path. On OK the checked entries replace FileList, so the caller reads the narrowed
' list afterwards; Cancel leaves FileList as it was.
Option Strict Off
Option Explicit On

Imports System.IO

Public Class Dialog_ReadFileList

#Region "データ定義"

    ''' <summary>
    ''' Full paths, one per list item; item index i in the checked list refers to element i here,
    ''' because Load adds one item per entry in order, and OK relies on that match.
    ''' </summary>
    Private StrCls_FileList() As String = Nothing               'ファイルリスト
    ''' <summary>
    ''' False selects the checked-list processing mode, True the read-only view; it is read only in
    ''' Load, so it must be set before the form loads.
    ''' </summary>
    Private BlnCls_ViewMode As Boolean = False                  '表示モード

#End Region

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Try
            Dim StrResult() As String = Nothing         '結果

            '選択されているファイルを抽出する
            With CLB_FileName
                If .CheckedItems IsNot Nothing Then
                    If .CheckedItems.Count > 0 Then
                        ' Sized to the checked count, then filled by walking all items in order.
                        ' Example: with three files and items 0 and 2 checked, the array has two
                        ' elements holding paths 0 and 2.
                        ReDim StrResult(0 To .CheckedItems.Count - 1)
                        Dim IntCnt_Now As Integer = 0
                        For IntCnt As Integer = 0 To .Items.Count - 1
                            If .GetItemChecked(IntCnt) = True Then
                                StrResult(IntCnt_Now) = StrCls_FileList(IntCnt)
                                IntCnt_Now += 1
                            End If
                        Next IntCnt
                    End If
                End If
            End With

            ' When nothing is checked StrResult is still Nothing, so the caller gets Nothing
            ' rather than an empty array.
            StrCls_FileList = Nothing
            StrCls_FileList = StrResult
        Catch ex As Exception

        End Try

        ' Reached even after a caught exception, so this handler returns OK whatever happened
        ' above.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Property FileList() As String()
        Get
            FileList = StrCls_FileList
        End Get
        Set(value As String())
            StrCls_FileList = value
        End Set
    End Property

    Property ViewOnly() As Boolean
        Get
            ViewOnly = BlnCls_ViewMode
        End Get
        Set(value As Boolean)
            BlnCls_ViewMode = value
        End Set
    End Property

    Private Sub Dialog_ReadFileList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Select Case BlnCls_ViewMode
                Case Is = False

                    '処理モードの時は、チェックリストの表示その他を行う
                    With CLB_FileName
                        .Items.Clear()

                        ' Every entry starts checked, so pressing OK straight away keeps the whole
                        ' list.
                        For IntCnt As Integer = 0 To StrCls_FileList.Length - 1
                            'ファイル情報を取得する
                            Dim FileInfo_Now As New FileInfo(StrCls_FileList(IntCnt))

                            ' Only the first path's directory is shown, even if later paths lie in
                            ' other folders.
                            If IntCnt = 0 Then Me.Txt_Folder.Text = FileInfo_Now.Directory.FullName

                            .Items.Add(FileInfo_Now.Name, True)
                        Next IntCnt
                    End With

                    With LB_01
                        .Enabled = False
                        .Visible = False
                    End With

                Case Is = True

                    'ビューの時はリストとオープンによる選択のみで、中段メッセージは変更する
                    With LB_01
                        ' The plain list takes the checklist's exact bounds so that it appears in
                        ' the same place once the checklist is hidden.
                        .Top = CLB_FileName.Top
                        .Left = CLB_FileName.Left
                        .Width = CLB_FileName.Width
                        .Height = CLB_FileName.Height

                        .Items.Clear()

                        For IntCnt As Integer = 0 To StrCls_FileList.Length - 1
                            'ファイル情報を取得する
                            Dim FileInfo_Now As New FileInfo(StrCls_FileList(IntCnt))

                            If IntCnt = 0 Then Me.Txt_Folder.Text = FileInfo_Now.Directory.FullName
                            .Items.Add(FileInfo_Now.Name)
                        Next IntCnt
                    End With

                    With CLB_FileName
                        .Enabled = False
                        .Visible = False
                    End With

                    ' With OK hidden and disabled, the relabelled Cancel button is the way out, so
                    ' view mode never replaces FileList.
                    Cancel_Button.Text = "OK"

                    OK_Button.Visible = False
                    OK_Button.Enabled = False

            End Select
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Dialog_ReadFileList_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Try
            If StrCls_FileList IsNot Nothing Then StrCls_FileList = Nothing
        Catch ex As Exception

        End Try
    End Sub
End Class
