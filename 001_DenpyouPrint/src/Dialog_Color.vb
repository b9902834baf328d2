''' <summary>
''' 表示色の設定（プログラム情報の色情報を変え、クライアント設定に保存する）
''' </summary>
Public Class Dialog_Color

    ''' <summary>
    ''' このフォームが表示される時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub Dialog_Color_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each of the four buttons shows one stored color through its background. The settings
        ' keep colors as HTML strings, so a string that cannot be read throws at that button and
        ' leaves it and the ones after it at their designer colors.
        Try
            With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo
                Btn_Color_0.BackColor = ColorTranslator.FromHtml(.Str_InputTextBackColor)
                Btn_Color_1.BackColor = ColorTranslator.FromHtml(.Str_TextForColor)
                Btn_Color_2.BackColor = ColorTranslator.FromHtml(.Str_TitleForColor)
                Btn_Color_3.BackColor = ColorTranslator.FromHtml(.Str_ChangeBackColor)
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 色を選ぶ
    ''' </summary>
    Private Sub Btn_Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Color_0.Click, Btn_Color_1.Click, Btn_Color_2.Click, Btn_Color_3.Click
        Try
            ' All four color buttons share this handler. The clicked button's background is both
            ' the dialog's starting color and where the choice is kept, so nothing reaches the
            ' settings until OK.
            Using ClsLoc_ColorDialog As New ColorDialog
                ClsLoc_ColorDialog.Color = CType(sender, Button).BackColor
                If ClsLoc_ColorDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    CType(sender, Button).BackColor = ClsLoc_ColorDialog.Color
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 選んだ色をプログラム情報に入れ、クライアント設定に保存する
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            ' The settings are read again from the ini files first, so everything written back
            ' besides the four colors is what was just read from disk.
            Call ReadProgramIni(StrPub_ProgramIniFileName, StrPub_SystemIniFileName, ClsPub_PgInfo)
            With ClsPub_PgInfo.Cls_SystemInfo.Cls_SystemCliantInfo.Cls_SystemColorInfo
                ' Each color is set twice: the HTML string is what gets saved, and the Color field
                ' is what the running program reads. ToHtml gives a name for named colors and
                ' #RRGGBB otherwise.
                .Str_InputTextBackColor = ColorTranslator.ToHtml(Btn_Color_0.BackColor)
                .Str_TextForColor = ColorTranslator.ToHtml(Btn_Color_1.BackColor)
                .Str_TitleForColor = ColorTranslator.ToHtml(Btn_Color_2.BackColor)
                .Str_ChangeBackColor = ColorTranslator.ToHtml(Btn_Color_3.BackColor)
                .Color_InputTextBackColor = Btn_Color_0.BackColor
                .Color_TextForColor = Btn_Color_1.BackColor
                .Color_TitleForColor = Btn_Color_2.BackColor
                .Color_ChangeBackColor = Btn_Color_3.BackColor
            End With
            Call WriteProgramIni(ClsPub_PgInfo, StrPub_ProgramIniFileName, StrPub_SystemIniFileName, True)
        Catch ex As Exception

        End Try
        ' The dialog closes with OK even when reading or writing threw, so the result does not
        ' show whether the colors were saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
