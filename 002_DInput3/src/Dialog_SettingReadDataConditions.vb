''' <summary>
''' A modal dialog for adding or editing one condition: a comparison value, an equal or not-equal
''' operator, a target item chosen from the item array, and a change value. The parent sets
''' ItemName, DenpyouDataItemInfo and, when editing, ItemConditions before showing the dialog,
''' because Load reads these fields to fill the controls. The OK handler validates the input and
''' writes it back into the condition object, creating one if none was set, then closes with
''' DialogResult.OK. The caller then reads the result through ItemConditions, and must do so before
''' the form is disposed, because disposal clears the fields.
''' </summary>
Public Class Dialog_SettingReadDataConditions

    ' 親フォームがセットしてくれる変数達
    Private StrCls_ItemName As String = Nothing                                     ' 項目名
    Private Cls_DenpyouData_ItemInfo() As NSD_DenpyoDataInfo.ItemInfo = Nothing   ' 伝票Cls保管しているITEM_INFO配列
    Private Cls_Item_Conditions As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions = Nothing     ' 条件クラス


    ''' <summary>
    ''' OKボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' Any exception is swallowed, so the dialog just stays open with no message.
        Try

            '入力チェック
            If String.IsNullOrEmpty(Txt_Condition.Text.Trim) AndAlso _
                String.IsNullOrEmpty(Txt_ChangeValue.Text.Trim) Then
                ' Only the case where both boxes are blank after trimming is rejected. One filled
                ' box is enough, so an empty condition value or an empty change value can be
                ' saved.
                Call Mdl_Msg.NSDMsgBox("条件値、変更値が入力されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                return
            ElseIf Cmb_Calc.SelectedIndex = -1
                Call Mdl_Msg.NSDMsgBox("条件式が選択されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                return
            ElseIf Cmb_ChangeItem.SelectedIndex = -1
                Call Mdl_Msg.NSDMsgBox("変更先が選択されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, Nothing)
                return

            End If
            '-------------------------------------------

            'クラスをつくる
            If Cls_Item_Conditions Is Nothing Then Cls_Item_Conditions = New NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
            ' In add mode the object is created here. In edit mode the object the parent passed in
            ' is updated in place, so the parent sees the changes through its own reference.
            With Cls_Item_Conditions

                'クラスに値をセット
                .Str_Value = Txt_Condition.Text
                '条件式
                Select Case Cmb_Calc.SelectedIndex
                        ' Indexes 0 and 1 match the order in which Load adds the two Cmb_Calc
                        ' items. A third item would need a new Case, or Int_FormulaNo would keep
                        ' its old value.
                        Case 0
                            .Int_FormulaNo = NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_Equal      '等しい
                        Case 1
                            .Int_FormulaNo = NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_NotEqual   '等しくない
                    End Select
                'v変更No(INDEX)
                With Cmb_ChangeItem
                    ' This stores the item's position in DenpyouDataItemInfo, held by the combo
                    ' entry, not the combo index itself. For example, the third array item stores
                    ' 2.
                    Cls_Item_Conditions.Int_Change_No = CType(.Items(.SelectedIndex), NSD_PG_CMB_CHANGE_INFO).Index
                End With
                ' Both texts are stored as typed, untrimmed, even though validation trimmed them.
                .Str_ChangeValue = Txt_ChangeValue.Text
                '-----------------

                DialogResult = System.Windows.Forms.DialogResult.OK
                ' DialogResult is set before Close so that ShowDialog returns OK to the caller.
                Me.Close()
            End With

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' キャンセルボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves the condition object untouched, so an existing condition keeps its old
        ' values.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    '----------------------------------
    '   Properties
    '----------------------------------
    ''' <summary>
    ''' 項目名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ItemName As String
        Set(value As String)
            StrCls_ItemName = value
        End Set
        Get
            Return StrCls_ItemName
        End Get
    End Property
    ''' <summary>
    ''' 伝票Cls保管しているITEM_INFO配列
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DenpyouDataItemInfo As NSD_DenpyoDataInfo.ItemInfo()
        Set(value As NSD_DenpyoDataInfo.ItemInfo())
            Cls_DenpyouData_ItemInfo = value
        End Set
        Get
            Return Cls_DenpyouData_ItemInfo
        End Get
    End Property

    ''' <summary>
    ''' 条件クラス
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ItemConditions As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
        Set(value As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions)
            Cls_Item_Conditions = value
        End Set
        Get
            Return Cls_Item_Conditions
        End Get
    End Property

    Private Sub Dialog_SettingReadDataConditions_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            '----------------------
            '   コンボ
            '----------------------
            With Cmb_Calc
                ' This item order defines the index values that the OK handler and edit mode
                ' translate to and from Int_FormulaNo.
                .Items.Clear()
                .Items.Add("同じ(=)")
                .Items.Add("違う(<>)")
            End With

            With Cmb_ChangeItem
                .Items.Clear()
                ' The combo shows the Name property of each NSD_PG_CMB_CHANGE_INFO entry.
                .DisplayMember = "Name"
                '項目配列を回していれていく
                If Not Cls_DenpyouData_ItemInfo Is Nothing Then
                    ' Each entry keeps its array position lp, so the chosen item maps back to the
                    ' array even though only its name is shown.
                    For lp As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                        .Items.Add(New NSD_PG_CMB_CHANGE_INFO(Cls_DenpyouData_ItemInfo(lp).Name, lp))
                    Next
                End If
            End With
            '----------------------

            If Cls_Item_Conditions Is Nothing Then
                ' The title suffix depends only on whether ItemConditions was set before showing:
                ' unset means add, set means edit.
                Me.Text &= "(追加)"
                ' 追加のときは何もしない
            Else
                '変更
                Me.Text &= "(変更)"

                Txt_Condition.Text = Cls_Item_Conditions.Str_Value          '値

                '条件式
                Select Case Cls_Item_Conditions.Int_FormulaNo
                    Case NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_Equal      '等しい
                        Cmb_Calc.SelectedIndex = 0
                    Case NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO.NO_NotEqual   '等しくない
                        Cmb_Calc.SelectedIndex = 1
                End Select


                'v変更先
                With Cmb_ChangeItem
                    ' This is a linear search for the entry whose stored array position equals
                    ' Int_Change_No. If none matches, for example because the array is shorter
                    ' than the stored number, nothing is selected and OK will require a new
                    ' choice.
                    For lp As Integer = 0 To .Items.Count - 1
                        If CType(.Items(lp), NSD_PG_CMB_CHANGE_INFO).Index = Cls_Item_Conditions.Int_Change_No Then
                            .SelectedIndex = lp
                            Exit For
                        End If
                    Next
                End With
                '-----------------

                Txt_ChangeValue.Text = Cls_Item_Conditions.Str_ChangeValue  '変更値

            End If

            Lbl_NameValue.Text = StrCls_ItemName        '項目名
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After disposal, ItemConditions and DenpyouDataItemInfo return Nothing, so results must be
    ''' read between ShowDialog returning and Dispose.
    ''' </summary>
    Private Sub Dialog_SettingReadDataConditions_Disposed(sender As Object, e As System.EventArgs) Handles MyBase.Disposed
        Try
            If Not Cls_DenpyouData_ItemInfo Is Nothing Then
                For lp As Integer = 0 To Cls_DenpyouData_ItemInfo.Length - 1
                    Cls_DenpyouData_ItemInfo(lp) = Nothing
                Next
                Cls_DenpyouData_ItemInfo = Nothing
            End If
            If Not Cls_Item_Conditions Is Nothing Then
                Cls_Item_Conditions = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 変更先コンボ専用クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_CMB_CHANGE_INFO

        ''' <summary>
        ''' This pairs a display name with the item's array position. The -1 default is replaced by
        ''' the constructor's index argument.
        ''' </summary>
        Public StrCls_Name As String = Nothing
        Public IntCls_Index As Integer = -1


        Public Property Name As String
            Set(value As String)
                StrCls_Name = value
            End Set
            Get
                Return StrCls_Name
            End Get
        End Property

        Public Property Index As Integer
            Set(value As Integer)
                IntCls_Index = value
            End Set
            Get
                Return IntCls_Index
            End Get
        End Property

        Public Sub New(ByVal StrVal_Name As String, _
                       ByVal IntVal_Index As Integer)
            Try

                StrCls_Name = StrVal_Name
                IntCls_Index = IntVal_Index

            Catch ex As Exception
            End Try
        End Sub

    End Class


End Class
