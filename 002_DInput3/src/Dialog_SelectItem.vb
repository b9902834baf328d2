' Shows a list of entry items so the user can add more of them to a selection. The list starts
' with a dummy entry named by DummyName, followed by each item whose Name is not already in the
' current selection. The caller sets the item array, the existing selection and DummyName before
' showing the dialog, because Load builds the list from them. Confirming with OK or a double-click
' appends the picked entries to the selection array, which the caller reads back through
' SelectDenpyouDataItemInfo before the form is disposed.
Imports System.Windows.Forms
Public Class Dialog_SelectItem
#Region "プロパティ定義"
    Private Cls_DenpyouData_ItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing            '設定項目情報
    Private Cls_DenpyouData_SelectedItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing     '選択された設定項目
    Private StrCls_DummyName As String = ""                                     'ダミー項目
#End Region

    '現在選択されている項目をOKボタンの処理へ
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '現在選択されている項目をOKボタンの処理
    Private Sub OK_Button_Click_Sub()
        Try
            Dim Cnt As Integer
            Dim Int As Integer

            Cnt = 0
            With LB_Item
                ' Cnt is reset to the current length on each pass, so each picked entry goes into
                ' a new slot at the end and earlier selections are kept. For example, 2 existing
                ' and 3 picked give 5 entries, with the new ones at indexes 2 to 4. When there is
                ' no prior array, the first pass uses slot 0.
                For Int = 0 To .SelectedItems.Count - 1
                    If Cls_DenpyouData_SelectedItemInfo IsNot Nothing Then
                        Cnt = Cls_DenpyouData_SelectedItemInfo.Length
                    End If
                    ReDim Preserve Cls_DenpyouData_SelectedItemInfo(Cnt)
                    ' The dummy entry is also an ItemInfo, so if it is picked it is appended like
                    ' any other item.
                    Cls_DenpyouData_SelectedItemInfo(Cnt) = .SelectedItems(Int)
                Next
            End With
        Catch ex As Exception

        End Try
        ' These lines run outside the Try, so the dialog closes with OK even if copying the
        ' selection stopped part-way.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub
    '設定項目情報
    Public Property DenpyouDataItemInfo() As NSD_DenpyoDataInfo.ItemInfo()
        Get
            Return Cls_DenpyouData_ItemInfo
        End Get
        Set(ByVal Value As NSD_DenpyoDataInfo.ItemInfo())
            ' Keeps a copy of the array, so later changes to the caller's array slots do not
            ' change the list. The elements themselves are shared.
            Cls_DenpyouData_ItemInfo = If(Value Is Nothing, Nothing, CType(Value.Clone(), NSD_DenpyoDataInfo.ItemInfo()))
        End Set
    End Property
    '選択された設定項目
    Public Property SelectDenpyouDataItemInfo() As NSD_DenpyoDataInfo.ItemInfo()
        Get
            ' Hands out a copy, so the caller's result stays intact when the Disposed handler
            ' clears the form's own array.
            Return If(Cls_DenpyouData_SelectedItemInfo Is Nothing, Nothing, CType(Cls_DenpyouData_SelectedItemInfo.Clone(), NSD_DenpyoDataInfo.ItemInfo()))
        End Get
        Set(ByVal Value As NSD_DenpyoDataInfo.ItemInfo())
            Cls_DenpyouData_SelectedItemInfo = If(Value Is Nothing, Nothing, CType(Value.Clone(), NSD_DenpyoDataInfo.ItemInfo()))
        End Set
    End Property
    'ダミー項目
    Public Property DummyName() As String
        Get
            Return StrCls_DummyName
        End Get
        Set(ByVal Value As String)
            StrCls_DummyName = Value
        End Set
    End Property


    Private Sub Dialog_SelectItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With LB_Item
                .Items.Clear()
                ' List entries are ItemInfo objects displayed by their Name, with the dummy entry
                ' at index 0.
                .DisplayMember = "Name"
                Dim DataInfo As New NSD_DenpyoDataInfo.ItemInfo
                DataInfo.Name = StrCls_DummyName
                .Items.Add(DataInfo)
                Dim Flg As Boolean = False
                ' If no item array was set, reading Length throws, and the catch leaves only the
                ' dummy entry in the list.
                For Cnt As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                    Flg = True
                    If Cls_DenpyouData_SelectedItemInfo IsNot Nothing Then
                        For Int As Integer = 0 To Cls_DenpyouData_SelectedItemInfo.Length - 1
                            ' Items are matched by Name alone, so every item that shares a name
                            ' with a selected one is left out.
                            If Cls_DenpyouData_ItemInfo(Cnt).Name = Cls_DenpyouData_SelectedItemInfo(Int).Name Then Flg = False : Exit For
                        Next
                    End If
                    If Flg = True Then
                        .Items.Add(Cls_DenpyouData_ItemInfo(Cnt))
                    End If
                Next
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Dialog_SelectItem_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The arrays passed in are kept as copies and the selection is read out as a copy, so
            ' clearing them here leaves the caller's arrays as they are. Read the selection before disposing the form.
            If Cls_DenpyouData_ItemInfo IsNot Nothing Then
                For Cnt = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                    Cls_DenpyouData_ItemInfo(Cnt) = Nothing
                Next
                Cls_DenpyouData_ItemInfo = Nothing
            End If
            If Cls_DenpyouData_SelectedItemInfo IsNot Nothing Then
                For Cnt = 0 To Cls_DenpyouData_SelectedItemInfo.Length - 1
                    Cls_DenpyouData_SelectedItemInfo(Cnt) = Nothing
                Next
                Cls_DenpyouData_SelectedItemInfo = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub

    '指定された項目をOKボタンの処理へ
    Private Sub LB_Item_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB_Item.MouseDoubleClick
        Try
            ' A double-click confirms at once, without depending on the OK button's enabled state.
            OK_Button_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub

    '選択されたインデックスが-1以外の場合は、OKボタンをEnableにする。
    Private Sub LB_Item_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB_Item.SelectedIndexChanged
        Try
            OK_Button.Enabled = Not (LB_Item.SelectedIndex = -1)
        Catch ex As Exception

        End Try
    End Sub
End Class
