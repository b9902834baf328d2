''' <summary>
''' Draws an image file scaled onto a print page and converts lengths in several units to device
''' pixels. SetPreviewBackImageFile loads the bitmap and works out a target size in hundredths of an
''' inch, either by fitting the paper or from an explicit width and height through ChangePixel. It
''' then hands the drawing to NSDPrintOut and disposes the bitmap.
''' </summary>
Public Class NSDPrinterPrintOut
    Implements IDisposable

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' プレビュー画面上に文字や画像をプリントアウトする
    ''' </summary>
    ''' <param name="e">用紙情報</param>
    ''' <param name="StrVal_ImageFileName">イメージファイルの名称</param>
    ''' <param name="SngVal_ActuallyWidth">印字したい横幅</param>
    ''' <param name="SngVal_ActuallyHeight">印字したい縦幅</param>
    ''' <returns>True..成功 False..失敗</returns>
    Public Function SetPreviewBackImageFile(ByRef e As System.Drawing.Printing.PrintPageEventArgs,
                           ByVal StrVal_ImageFileName As String,
                           Optional ByVal SngVal_ActuallyWidth As Single = 0,
                           Optional ByVal SngVal_ActuallyHeight As Single = 0,
                           Optional ByVal IntVal_ActuallyUnit As System.Drawing.GraphicsUnit = Drawing.GraphicsUnit.Inch,
                           Optional ByVal SngVal_Rotate As Single = 0) As Boolean

        ' False stays as the result whenever any step throws, because the catch swallows the
        ' exception.
        Dim BlnRtn As Boolean = False


        Dim ImgOriginalFile As Bitmap = Nothing
        Try

            Using FileTmp As New NSDFile
                FileTmp.ReadImageFile(StrVal_ImageFileName, ImgOriginalFile)
            End Using

            Dim rtImgOriginalSize As New Rectangle
            rtImgOriginalSize.Height = ImgOriginalFile.Height
            rtImgOriginalSize.Width = ImgOriginalFile.Width


            Dim SngVal_HeightPercent As Single
            Dim SngVal_WidthPercent As Single
            ' Paper size is in hundredths of an inch, so each ratio maps image pixels to those
            ' units; paper 827x1169 with an image of 1654x2339 gives 0.5 for width and about
            ' 0.4998 for height.
            SngVal_HeightPercent = e.PageSettings.PaperSize.Height / ImgOriginalFile.Height
            SngVal_WidthPercent = e.PageSettings.PaperSize.Width / ImgOriginalFile.Width

            '小さめの率をセット
            Dim SngVal_PercentValue As Single = 0
            ' Taking the smaller ratio keeps the whole image on the paper with its aspect ratio
            ' kept; in the example above 0.4998 is used.
            If SngVal_HeightPercent > SngVal_WidthPercent Then
                SngVal_PercentValue = SngVal_WidthPercent
            Else
                SngVal_PercentValue = SngVal_HeightPercent
            End If

            Dim rtImgDisplaySize As New Rectangle
            If SngVal_ActuallyHeight <> 0 Then
                ' The requested height goes to device pixels and then back to hundredths of an
                ' inch, so 2 inches at 600 dpi gives 1200 pixels and then 200.
                rtImgDisplaySize.Height = (CInt(ChangePixel(IntVal_ActuallyUnit, e.Graphics.DpiY, True, SngVal_ActuallyHeight) / e.Graphics.DpiY * 100))
            Else
                rtImgDisplaySize.Height = ImgOriginalFile.Height * SngVal_PercentValue
            End If
            ' Width and height are chosen separately, so giving only one explicit size pairs it
            ' with the fitted ratio for the other and can stretch the image.
            If SngVal_ActuallyWidth <> 0 Then
                rtImgDisplaySize.Width = (CInt(ChangePixel(IntVal_ActuallyUnit, e.Graphics.DpiX, True, SngVal_ActuallyWidth) / e.Graphics.DpiX * 100))
            Else
                rtImgDisplaySize.Width = ImgOriginalFile.Width * SngVal_PercentValue
            End If


            Using pt As New NSDPrintOut
                pt.PrintDrawImage(e, ImgOriginalFile, rtImgDisplaySize, rtImgOriginalSize, Nothing, SngVal_Rotate)
            End Using

            BlnRtn = True

        Catch ex As Exception

        Finally
            ' The bitmap is released here whether or not the drawing succeeded.
            If ImgOriginalFile IsNot Nothing Then ImgOriginalFile.Dispose()
        End Try

        Return BlnRtn
    End Function


    ''' <summary>
    ''' 各単位ごとのピクセルを設定する
    ''' </summary>
    ''' <param name="IntVal_Graphics_Unit">単位設定情報</param>
    Public Function ChangePixel(ByVal IntVal_Graphics_Unit As NSDClass.NSD_GRAPHICS_UNIT, ByVal IntVal_DPI As Integer, ByVal BlnVal_Printer As Boolean, ByVal SngVal_Value As Single) As Integer
        ' Zero is returned if the conversion throws.
        ChangePixel = 0
        Try
            Select Case IntVal_Graphics_Unit
                Case NSDClass.NSD_GRAPHICS_UNIT.Display
                    If BlnVal_Printer = False Then
                        ' Adding 0.9 before Fix rounds up any fraction of 0.1 or more, so 2.2
                        ' becomes 3 while 2.05 stays 2.
                        ChangePixel = Fix(SngVal_Value + 0.9)
                    Else
                        ' On a printer the display unit is one hundredth of an inch, hence DPI
                        ' divided by 100.
                        ChangePixel = Fix(SngVal_Value * (IntVal_DPI / 100) + 0.9)
                    End If
                Case NSDClass.NSD_GRAPHICS_UNIT.Pixel
                    ChangePixel = Fix(SngVal_Value + 0.9)
                Case NSDClass.NSD_GRAPHICS_UNIT.Point
                    ChangePixel = Fix(SngVal_Value * (IntVal_DPI / 72) + 0.9)
                Case NSDClass.NSD_GRAPHICS_UNIT.Inch
                    ChangePixel = Fix(SngVal_Value * IntVal_DPI + 0.9)
                Case NSDClass.NSD_GRAPHICS_UNIT.Document
                    ' A document unit is 1/300 inch.
                    ChangePixel = Fix(SngVal_Value * (IntVal_DPI / 300) + 0.9)
                Case NSDClass.NSD_GRAPHICS_UNIT.Millimeter
                    ChangePixel = Fix(SngVal_Value * (IntVal_DPI / 25.4) + 0.9)
                ' Any other unit is treated as millimeters.
                Case Else
                    ChangePixel = Fix(SngVal_Value * (IntVal_DPI / 25.4) + 0.9)
            End Select
        Catch ex As Exception
            '例外発生時処理
        End Try
    End Function

End Class
