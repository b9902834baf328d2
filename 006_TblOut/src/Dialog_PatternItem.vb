' Edits a single output item object given through PItem. On Load, the item's RunNo picks one of
' three group boxes: GB_03 for normal format strings, GB_02 for a fixed dummy value, or GB_01 for
' a counter start and step. The other two boxes are hidden, and the chosen box and form height are
' fitted to it. OK copies only the fields for that RunNo back into the same object and returns OK,
' while Cancel writes nothing. PItem must be set before the dialog is shown, because Load and OK
' both read it.
Imports NSDClass
Imports NSDSystemTable

Public Class Dialog_PatternItem

    ''' <summary>
    ''' The item being edited. After OK, the caller reads the edits back through PItem.
    ''' </summary>
    Dim Cls_OneItem As NSDOut_ItemName = Nothing

#Region "ボタン・コントロール系"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            Cls_OneItem.DispName = Txt_Name.Text

            ' Only the fields belonging to the item's run style are written back. For any other
            ' RunNo, only DispName changes.
            Select Case Cls_OneItem.RunNo
                Case NSD_OutItemRunStyle.Run_Normal
                    Cls_OneItem.Format = Txt_OutDisp.Text
                    Cls_OneItem.ExcelFormat = Txt_ExcelDisp.Text
                Case NSD_OutItemRunStyle.Run_DummyItem
                    ' Dummy and counter items keep their values in the first ValueEntry, so at
                    ' least one entry must exist.
                    Cls_OneItem.ValueInfo.ValueEntry(0).DispValue = Txt_FixValue.Text
                Case NSD_OutItemRunStyle.Run_CountNo
                    ' Convert.ToInt32 rounds a Decimal to the nearest even integer, so a value of
                    ' 2.5 would be stored as 2.
                    Cls_OneItem.ValueInfo.ValueEntry(0).StartCountNo = Convert.ToInt32(NUD_StartNo.Value)
                    Cls_OneItem.ValueInfo.ValueEntry(0).NoAddCounter = Convert.ToInt32(NUD_AddCount.Value)
            End Select

        Catch ex As Exception

        End Try

        ' OK is returned even if an exception was swallowed above, so the caller may get a partly
        ' updated item.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Nothing is copied back here, so the item keeps the values it had before the dialog opened.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' On focus, an input box takes the system input colour and the size returned by
    ''' GetTextFontSize() with default arguments. LostFocus restores white and the SIZE_NORMAL size.
    ''' </summary>
    Private Sub Txt_Name_GotFocus(sender As Object, e As EventArgs) Handles Txt_Name.GotFocus
        Try
            DirectCast(sender, TextBox).BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            DirectCast(sender, TextBox).Font = New Font(DirectCast(sender, TextBox).Font.FontFamily, GetTextFontSize())
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Txt_Name_LostFocus(sender As Object, e As EventArgs) Handles Txt_Name.LostFocus
        Try
            DirectCast(sender, TextBox).BackColor = Color.White
            DirectCast(sender, TextBox).Font = New Font(DirectCast(sender, TextBox).Font.FontFamily, GetTextFontSize(, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Txt_FixValue_GotFocus(sender As Object, e As EventArgs) Handles Txt_FixValue.GotFocus
        Try
            DirectCast(sender, TextBox).BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            DirectCast(sender, TextBox).Font = New Font(DirectCast(sender, TextBox).Font.FontFamily, GetTextFontSize())
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Txt_FixValue_LostFocus(sender As Object, e As EventArgs) Handles Txt_FixValue.LostFocus
        Try
            DirectCast(sender, TextBox).BackColor = Color.White
            DirectCast(sender, TextBox).Font = New Font(DirectCast(sender, TextBox).Font.FontFamily, GetTextFontSize(, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by both up-down controls through the multiple Handles clause.
    ''' </summary>
    Private Sub NUD_GotFocus(sender As Object, e As EventArgs) Handles NUD_StartNo.GotFocus, NUD_AddCount.GotFocus
        Try
            DirectCast(sender, NumericUpDown).BackColor = ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo.Color_InputTextBackColor
            DirectCast(sender, NumericUpDown).Font = New Font(DirectCast(sender, NumericUpDown).Font.FontFamily, GetTextFontSize())
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NUD_LostFocus(sender As Object, e As EventArgs) Handles NUD_StartNo.LostFocus, NUD_AddCount.LostFocus
        Try
            DirectCast(sender, NumericUpDown).BackColor = Color.White
            DirectCast(sender, NumericUpDown).Font = New Font(DirectCast(sender, NumericUpDown).Font.FontFamily, GetTextFontSize(, NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL))
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "プロパティー"
    ''' <summary>
    ''' The caller must assign this before calling Show or ShowDialog.
    ''' </summary>
    Public Property PItem() As NSDOut_ItemName
        Get
            Return Cls_OneItem
        End Get
        Set(value As NSDOut_ItemName)
            Cls_OneItem = value
        End Set
    End Property


#End Region

    Private Sub Dialog_PatternItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Only the chosen group box is left in place. Each case sets its own client height:
            ' 175, 155 or 181.
            Select Case Cls_OneItem.RunNo
                Case NSD_OutItemRunStyle.Run_Normal
                    GB_01.Enabled = False : GB_01.Visible = False
                    GB_02.Enabled = False : GB_02.Visible = False
                    ' GB_03 is moved to GB_01's top-left slot so that it sits at the top of the
                    ' shrunken form.
                    GB_03.Enabled = True : GB_03.Visible = True : GB_03.Top = GB_01.Top : GB_03.Left = GB_01.Left
                    Dim ClsSize As Size = ClientSize : ClsSize.Height = 175 : ClientSize = New Size(ClsSize.Width, ClsSize.Height)
                Case NSD_OutItemRunStyle.Run_DummyItem
                    GB_01.Enabled = False : GB_01.Visible = False
                    GB_03.Enabled = False : GB_03.Visible = False
                    ' GB_02 is only repositioned, so its Enabled and Visible states come from the
                    ' designer.
                    GB_02.Top = GB_01.Top : GB_02.Left = GB_01.Left
                    Dim ClsSize As Size = ClientSize : ClsSize.Height = 155 : ClientSize = New Size(ClsSize.Width, ClsSize.Height)
                Case NSD_OutItemRunStyle.Run_CountNo
                    GB_02.Enabled = False : GB_02.Visible = False
                    GB_03.Enabled = False : GB_03.Visible = False
                    ' The counter case leaves GB_01 where it is and hides only the other two
                    ' boxes.
                    Dim ClsSize As Size = ClientSize : ClsSize.Height = 181 : ClientSize = New Size(ClsSize.Width, ClsSize.Height)
            End Select

            ' OutName is shown but never written back in OK.
            Txt_ItemName.Text = Cls_OneItem.OutName
            Txt_Name.Text = Cls_OneItem.DispName

            Select Case Cls_OneItem.RunNo
                Case NSD_OutItemRunStyle.Run_Normal
                    Txt_OutDisp.Text = Cls_OneItem.Format
                    Txt_ExcelDisp.Text = Cls_OneItem.ExcelFormat
                Case NSD_OutItemRunStyle.Run_DummyItem
                    Txt_FixValue.Text = Cls_OneItem.ValueInfo.ValueEntry(0).DispValue
                Case NSD_OutItemRunStyle.Run_CountNo
                    ' A stored value outside the up-down range is clamped to it, because the Value
                    ' setter would throw and stop Load before the scaling and positioning below.
                    NUD_StartNo.Value = Math.Max(NUD_StartNo.Minimum, Math.Min(NUD_StartNo.Maximum, CDec(Cls_OneItem.ValueInfo.ValueEntry(0).StartCountNo)))
                    NUD_AddCount.Value = Math.Max(NUD_AddCount.Minimum, Math.Min(NUD_AddCount.Maximum, CDec(Cls_OneItem.ValueInfo.ValueEntry(0).NoAddCounter)))
            End Select

            ' Runs after the box layout and height changes, so the state it captures reflects the
            ' chosen layout. The Using block disposes the helper once scaling is done.
            Using Cls_ControlStateInfo As New NSD_ControlStateInfo
                Call Cls_ControlStateInfo.GetInitState(Me)
                Call Cls_ControlStateInfo.SetStateStyle(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
                ' Stores the scale rate for the current display size in SngPub_DispSizeRate.
                SngPub_DispSizeRate = Cls_ControlStateInfo.GetStateRate(ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_DispSize.Int_DispSize)
            End Using

            ' Centering comes after scaling, so it uses the form's final size.
            Using Cls_WindowsStartPosition As New NSD_WindowsStartPosition
                Call Cls_WindowsStartPosition.SetPosition(Me, NSD_WindowsStartPosition.NSD_FORM_START_POSITION.POSITION_CENTER)
            End Using

        Catch ex As Exception

        End Try
    End Sub
End Class
