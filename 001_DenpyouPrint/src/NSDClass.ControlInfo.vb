' Draws a 17×18 picture of a combo box drop-down button into a new Bitmap so it can be used as an
' image. GetDropDownComboButtonImage uses ComboBoxRenderer when visual styles are supported and
' falls back to ControlPaint.DrawComboButton otherwise. The Graphics is disposed in Finally, while
' the bitmap goes to the caller, who then owns it. If drawing fails, the blank bitmap is still
' returned; if creating it fails, the result is Nothing.
Partial Public Class NSDClass
    ''' <summary>
    ''' コントロール拡張クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_ControlInfo
        Public Sub New()

        End Sub

        ''' <summary>
        ''' ドロップダウンコンボのボタンを用意する
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetDropDownComboButtonImage() As Bitmap
            Dim StdRect As Rectangle = Nothing
            Dim ImgBmp As Bitmap = Nothing

            Try
                ImgBmp = New Bitmap(17, 18)
                Dim Grafa As Graphics = Nothing
                Try
                    Grafa = Graphics.FromImage(ImgBmp)

                    StdRect.X = 0
                    StdRect.Y = 0
                    StdRect.Width = ImgBmp.Width
                    StdRect.Height = ImgBmp.Height
                    If ComboBoxRenderer.IsSupported = True Then
                        ComboBoxRenderer.DrawDropDownButton(Grafa, StdRect, System.Windows.Forms.VisualStyles.ComboBoxState.Normal)
                    Else
                        ControlPaint.DrawComboButton(Grafa, StdRect, ButtonState.Normal)
                    End If

                Catch ex As Exception

                Finally
                    If Grafa IsNot Nothing Then
                        Grafa.Dispose()
                        Grafa = Nothing
                    End If
                End Try
            Catch ex As Exception

            End Try
            Return (ImgBmp)
        End Function

    End Class

End Class
