''' <summary>
''' 印字項目のフォントの設定
''' </summary>
Public Class Dialog_Font

#Region "プロパティ"
    ''' <summary>
    ''' 設定するフォント情報（OK のときは選んだフォント）
    ''' </summary>
    Public Property FontInfo As NSDClass.NSD_FontInfo.NSDFontInfo = Nothing

    ''' <summary>
    ''' 標準に戻すときのフォント情報
    ''' </summary>
    Public Property InitFontInfo As NSDClass.NSD_FontInfo.NSDFontInfo = Nothing

    ''' <summary>
    ''' 項目名
    ''' </summary>
    Public Property ItemName As String = Nothing
#End Region

    ''' <summary>
    ''' このフォームが表示される時の処理
    ''' </summary>
    ''' <param name="sender">イベントの発生源</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub Dialog_Font_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' ItemName only labels the dialog. A caller that sets no FontInfo gets a new default
            ' one, so the later steps always have an object to read.
            Lbl_ItemName.Text = ItemName
            If FontInfo Is Nothing Then
                FontInfo = New NSDClass.NSD_FontInfo.NSDFontInfo
            End If
            Call DispFontInfo()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォント情報を見本に表示する
    ''' </summary>
    Private Sub DispFontInfo()
        Try
            Using ClsLoc_FontInfo As New NSDClass.NSD_FontInfo
                ' GetFont turns the stored info into a Font. When it gives Nothing the sample
                ' keeps its previous font, while its color and the name-and-size text still
                ' change.
                Dim FntLoc As Font = ClsLoc_FontInfo.GetFont(FontInfo)
                If FntLoc IsNot Nothing Then
                    Lbl_Sample.Font = FntLoc
                End If
            End Using
            Lbl_Sample.ForeColor = FontInfo.FontColor
            Lbl_Sample.Text = FontInfo.FontName & " " & FontInfo.FontSize.ToString
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' フォントを選ぶ
    ''' </summary>
    Private Sub Btn_Font_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Font.Click
        Try
            Using ClsLoc_FontDialog As New FontDialog
                With ClsLoc_FontDialog
                    .ShowColor = True
                    ' The dialog starts from the sample's font and the stored color. ShowColor
                    ' lets the user pick a color too, which is copied back below.
                    .Font = Lbl_Sample.Font
                    .Color = FontInfo.FontColor
                    If .ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                        ' The fields are set on the object Clone returns, and FontInfo then points
                        ' to it instead of the object the caller set.
                        FontInfo = CType(FontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                        FontInfo.FontName = .Font.Name
                        FontInfo.FontSize = .Font.Size
                        FontInfo.FontBold = .Font.Bold
                        FontInfo.FontItalic = .Font.Italic
                        FontInfo.FontStrikeout = .Font.Strikeout
                        FontInfo.FontUnderline = .Font.Underline
                        FontInfo.FontColor = .Color
                        Call DispFontInfo()
                    End If
                End With
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 標準のフォントに戻す
    ''' </summary>
    Private Sub Btn_Init_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Init.Click
        Try
            ' Without InitFontInfo this does nothing. Otherwise FontInfo becomes a clone of it and
            ' the sample is redrawn.
            If InitFontInfo IsNot Nothing Then
                FontInfo = CType(InitFontInfo.Clone, NSDClass.NSD_FontInfo.NSDFontInfo)
                Call DispFontInfo()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' OK only closes, because the chosen font is already in FontInfo.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Cancel does not put FontInfo back. After a font choice or reset it already holds the new
        ' object, so callers must check DialogResult before reading it.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
