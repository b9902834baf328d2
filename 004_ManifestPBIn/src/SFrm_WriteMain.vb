''' <summary>
''' 関連台帳登録画面（業種台帳など、事業所台帳の入力から呼び出される台帳の新規登録）
''' </summary>
''' <remarks>StartTableNo の台帳の文字項目を入力し、１件登録して閉じる。</remarks>
Public Class SFrm_WriteMain

    Private BlnCls_CallDenpyouInput As Boolean = False                      '他の登録画面からの呼出し
    ''' <summary>
    ''' Load reads this only once, when it builds the input boxes, so the caller must set
    ''' StartTableNo before the form is first shown. Changing it afterwards does not rebuild the
    ''' boxes, because Load exits early once Txt_Field exists.
    ''' </summary>
    Private IntCls_StartTableNo As Integer = -1                             '登録する台帳のテーブルNO
    ''' <summary>
    ''' Each slot is indexed by field number. A slot left as Nothing marks a field with an empty
    ''' name or a non-String type, and Btn_Write_Click relies on that to choose between skipping the
    ''' field, setting its use kind, or copying the typed text.
    ''' </summary>
    Private Txt_Field() As TextBox = Nothing                                '項目ごとの入力枠（文字項目以外はNothing）
    ''' <summary>
    ''' Every index gets a name here, including fields without a box, so Btn_Write_Click can set any
    ''' field on the record by reflection using the same index.
    ''' </summary>
    Private StrCls_FieldName() As String = Nothing                          '項目ごとのフィールド名

    ''' <summary>
    ''' 他の登録画面からの呼出しプロパティ
    ''' </summary>
    Public Property CallDenpyouIn() As Boolean
        Get
            CallDenpyouIn = BlnCls_CallDenpyouInput
        End Get
        Set(value As Boolean)
            BlnCls_CallDenpyouInput = value
        End Set
    End Property
    ''' <summary>
    ''' 登録する台帳のテーブルNoプロパティ
    ''' </summary>
    Public Property StartTableNo() As Integer
        Get
            StartTableNo = IntCls_StartTableNo
        End Get
        Set(value As Integer)
            IntCls_StartTableNo = value
        End Set
    End Property
    ''' <summary>
    ''' フォームロード（台帳の項目から入力枠を作成する）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SFrm_WriteMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim IntWk_Max As Integer
        Dim IntWk_Idx As Integer
        Dim IntWk_Top As Integer
        Dim Txt_Info As NSDSystemTableWrite.NSD_PG_TableFieldInfo
        Dim DataType As Type
        Dim Lbl As Label

        Try
            '入力枠は最初の表示で一度だけ作る（閉じた後の再表示でも同じ枠を使う）
            If Txt_Field IsNot Nothing Then Exit Sub
            ' The title is the table's name followed by 登録 (register), so the same form serves
            ' whichever table StartTableNo names.
            Me.Text = ClsPub_Table.TableName.GetTableName(CType(IntCls_StartTableNo, NSDSystemTable.TableNo)) & "登録"

            ' A new record is fetched here only to read its runtime type; its field declarations
            ' decide below which fields are String and get a box.
            DataType = ClsPub_Table.GetNewTableData(CType(IntCls_StartTableNo, NSDSystemTable.TableNo), 0).GetType
            IntWk_Max = ClsPub_SystemTableWrite.GetTableFieldMaxCount(CType(IntCls_StartTableNo, NSDSystemTable.TableNo), 0, NSDSystemTableWrite.NSD_MAX_INDEX_STYLE.Style_All)
            ' The VB ReDim bound is inclusive, so a maximum of 5 gives 6 slots (0 to 5), which
            ' matches the loop below.
            ReDim Txt_Field(IntWk_Max)
            ReDim StrCls_FieldName(IntWk_Max)
            ' Rows start 8 pixels down inside P_Input and each added row moves 25 pixels down, so
            ' the third box sits at 8+2*25=58. Each label is placed 3 pixels lower than its box so
            ' the text lines up.
            IntWk_Top = 8

            For IntWk_Idx = 0 To IntWk_Max
                Txt_Info = Nothing
                StrCls_FieldName(IntWk_Idx) = ClsPub_SystemTableWrite.GetTableFieldName(CType(IntCls_StartTableNo, NSDSystemTable.TableNo), IntWk_Idx, Txt_Info, -1)
                If String.IsNullOrEmpty(StrCls_FieldName(IntWk_Idx)) Then Continue For

                '使用種類（新規は使用中）と更新日（登録時に設定される）は入力しない
                If DataType.GetField(StrCls_FieldName(IntWk_Idx)).FieldType IsNot GetType(String) Then Continue For

                Lbl = New Label
                Lbl.Text = Txt_Info.Str_Name
                Lbl.AutoSize = True
                Lbl.Location = New Point(8, IntWk_Top + 3)
                P_Input.Controls.Add(Lbl)

                Txt_Field(IntWk_Idx) = New TextBox
                Txt_Field(IntWk_Idx).SetBounds(120, IntWk_Top, 240, 19)
                Txt_Field(IntWk_Idx).ImeMode = Txt_Info.Txt_IMEMode
                ' A count of zero or less leaves the TextBox's default length limit in place.
                If Txt_Info.Int_MaxInputCount > 0 Then Txt_Field(IntWk_Idx).MaxLength = Txt_Info.Int_MaxInputCount
                P_Input.Controls.Add(Txt_Field(IntWk_Idx))

                IntWk_Top += 25
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 登録ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Write.Click

        Dim WriteData As Object
        Dim IntWk_Idx As Integer
        Dim Int32Wk_ChangeCount As Integer = 0
        Dim Int64Wk_RecodeNo As Long = 0
        Dim Txt_Info As NSDSystemTableWrite.NSD_PG_TableFieldInfo

        Try
            ' Any field not set below keeps the value it has on this new record.
            WriteData = ClsPub_Table.GetNewTableData(CType(IntCls_StartTableNo, NSDSystemTable.TableNo), 0)

            For IntWk_Idx = 0 To Txt_Field.Length - 1
                Txt_Info = Nothing
                ' The field info is read again for each index because Load does not keep it. The
                ' returned name is not needed, since StrCls_FieldName already holds it.
                Call ClsPub_SystemTableWrite.GetTableFieldName(CType(IntCls_StartTableNo, NSDSystemTable.TableNo), IntWk_Idx, Txt_Info, -1)

                If Txt_Field(IntWk_Idx) Is Nothing Then
                    '使用種類は使用中で登録する
                    If (Txt_Info.Int_Specially_InputStyle And NSDSystemTableWrite.NSD_INPUT_SPECIALLY_STYLE.Style_SetComboBoxValue) <> 0 Then
                        WriteData.GetType.GetField(StrCls_FieldName(IntWk_Idx)).SetValue(WriteData, NSDDataFile.NSD_DATA_USE_KIND.USE_OK)
                    End If
                    Continue For
                End If

                '№と必須項目の未入力チェック
                If String.IsNullOrEmpty(Txt_Field(IntWk_Idx).Text.Trim) AndAlso _
                   (StrCls_FieldName(IntWk_Idx) = StrPub_Field_Name_No OrElse _
                    Txt_Info.Int_NecessaryInput <> NSDSystemTableWrite.NSD_NecessaryInput_Style.Style_OFF) Then
                    ' The No field is always required, and other fields are required only when
                    ' their necessary-input style is not Style_OFF; text made only of spaces
                    ' counts as empty. The check stops at the first empty required box in index
                    ' order and writes nothing.
                    Call NSDMsgBox("「" & Txt_Info.Str_Name & "」を入力してください。", MessageBoxButtons.OK, ,
                                   MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                    Txt_Field(IntWk_Idx).Focus()
                    Exit Sub
                End If

                ' The text is stored exactly as typed; Trim is used only for the empty check
                ' above.
                WriteData.GetType.GetField(StrCls_FieldName(IntWk_Idx)).SetValue(WriteData, Txt_Field(IntWk_Idx).Text)
            Next

            ClsPub_DataFile.NOTSET_ERR_SUCCESS = True
            ' ErrNo is reset before the write so that, after a failure, the Select below reads
            ' this write's error rather than an earlier one.
            ClsPub_DataFile.ErrNo = NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_SUCCESS
            If ClsPub_DataFile.Write_DataFile(WriteData, Int32Wk_ChangeCount, ClsPub_Table.IntPub_TableFileNo(IntCls_StartTableNo), Int64Wk_RecodeNo) = True Then
                Call NSDMsgBox("登録しました。", MessageBoxButtons.OK, ,
                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                '次の登録のために入力枠を空にして閉じる
                For IntWk_Idx = 0 To Txt_Field.Length - 1
                    ' Load exits early when the form is shown again and reuses the same boxes, so
                    ' without this clearing the previous entry would reappear.
                    If Txt_Field(IntWk_Idx) IsNot Nothing Then Txt_Field(IntWk_Idx).Text = Nothing
                Next
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                ' On failure the form stays open with the entries intact, so the user can correct
                ' them and press the button again.
                Select Case ClsPub_DataFile.ErrNo
                    Case NSDDataFile.NSD_DATAFILE_ERROR_NO.ERR_DUPLICATION_DATA
                        Call NSDMsgBox("同一の" & ClsPub_DataFile.ErrItemInfo & "が存在します。", MessageBoxButtons.OK, ,
                                       MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    Case Else
                        Call NSDMsgBox("登録に失敗しました。", MessageBoxButtons.OK, ,
                                       MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                End Select
            End If
            ' This line is reached after both success and failure, so the flag set before the
            ' write is cleared again.
            ClsPub_DataFile.NOTSET_ERR_SUCCESS = False

        Catch ex As Exception

        End Try
    End Sub

End Class
