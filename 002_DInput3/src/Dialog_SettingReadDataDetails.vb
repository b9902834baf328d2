''' <summary>
''' A dialog for choosing the encoding used to read CSV data, editing a NSD_Denpyo_ReadData_Info
''' object supplied through ReadDataInfo before the form loads. On load, the combo box is filled
''' with the system's encodings, and the one equal to the object's current encoding is preselected.
''' OK writes a clone of the chosen encoding into that same object, so the caller sees the change
''' through its own reference. Cancel leaves the object unchanged.
''' </summary>
Public Class Dialog_SettingReadDataDetails

    Private Cls_Denpyo_ReadData_Info As NSD_Denpyo_ReadData_Info = Nothing

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Try

            With Cmb_CsvEncode
                Dim C_Select As NSDClass.NSD_EncodeInfo = .SelectedItem
                ' Cloning stores an encoding instance separate from the one held by the combo
                ' item.
                Cls_Denpyo_ReadData_Info.Cls_Encode = C_Select.Encode.Clone()
            End With

        Catch ex As Exception

        End Try

        ' Any exception above, such as having no selected item, is swallowed, and the result is
        ' still OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    '--------------------------------------------------------------------------------------------------------
    Public Property ReadDataInfo() As NSD_Denpyo_ReadData_Info
        Get
            Return Cls_Denpyo_ReadData_Info
        End Get
        Set(ByVal value As NSD_Denpyo_ReadData_Info)
            Cls_Denpyo_ReadData_Info = value
        End Set
    End Property

    Private Sub Dialog_SettingReadDataDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            With Cmb_CsvEncode
                .Items.Clear()

                ' Select_Index_C starts at -1 so it equals each item's index after the increment
                ' below. Select_Index stays -1 when nothing matches.
                Dim Select_Index As Integer = -1
                Dim Select_Index_C As Integer = -1

                For Each Enc_Info As System.Text.EncodingInfo In System.Text.Encoding.GetEncodings()
                    Dim Enc As System.Text.Encoding = Enc_Info.GetEncoding
                    Dim C_Info As New NSDClass.NSD_EncodeInfo(Enc.EncodingName, Enc)
                    .Items.Add(C_Info)
                    Select_Index_C += 1

                    ' When several encodings compare equal, the last one wins.
                    If Cls_Denpyo_ReadData_Info.Cls_Encode.Equals(C_Info.Encode) = True Then
                        Select_Index = Select_Index_C
                    End If
                Next

                If Select_Index <> -1 Then
                    .SelectedIndex = Select_Index
                End If

            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Dialog_SettingReadDataDetails_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

        Try
            If Cls_Denpyo_ReadData_Info IsNot Nothing Then
                ' This drops only the dialog's reference, while the caller keeps the object.
                Cls_Denpyo_ReadData_Info = Nothing
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
