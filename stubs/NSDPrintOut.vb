' Stand-in for the maker's drawing library NSDPrintOut (Mdl_SystemMain.ClsPub_NSDPBPS): draws text,
' lines, circles and images on a page's Graphics. Positions, sizes and pen widths are in the
' Graphics' current page unit (the slip callers set millimetres; the grid and the background image
' use pixels and 1/100 inch); font sizes are in points.
' Mono's libgdiplus places text, and images drawn with a source rectangle, without the page unit:
' so text is drawn at (0,0) of a translated world and measured on a pixel bitmap, and images go
' through DrawImage(Image, RectangleF); GDI+ gives the same result. On Mono's printer page (a
' PostScript surface) libgdiplus also draws text 4/3 too large, which is scaled back.
' Written from the callers (001 CYRIBEXDenpyouPrint.vb, NSDPrinterPrintOut.vb, SFrm_PrnMain.SetControl.vb;
' 002 Form1.PrintPage.vb, Form1.PrintPreviewAndInputEvents.vb); only the members they use.

''' <summary>
''' 印刷描画クラス
''' </summary>
Public Class NSDPrintOut
    Implements IDisposable

    ''' <summary>文字の揃え（横：TOP=左、CENTER=中央、BOTTOM=右／縦：TOP=上、CENTER=中央、BOTTOM=下）</summary>
    Public Enum NSDTextPositionStyle
        Position_V_TOP
        Position_V_CENTER
        Position_V_BOTTOM
    End Enum

    ''' <summary>線の端の形</summary>
    Public Enum ArrowCapStyle
        ''' <summary>矢印なし</summary>
        NoStyle
    End Enum

    Private ClsCls_Font As Font = Nothing

    ''' <summary>描画に使うフォント</summary>
    Public ReadOnly Property UseFont As Font
        Get
            Return ClsCls_Font
        End Get
    End Property

    ''' <summary>幅の指定があるときの横の揃え</summary>
    Public Property TextHState As NSDTextPositionStyle = NSDTextPositionStyle.Position_V_TOP
    ''' <summary>高さの指定があるときの縦の揃え</summary>
    Public Property TextVState As NSDTextPositionStyle = NSDTextPositionStyle.Position_V_TOP

#Region "フォント"
    ''' <summary>描画フォントを設定する（サイズはポイント）</summary>
    Public Sub SetFont(ByVal StrVal_Name As String, ByVal SngVal_Size As Single, ByVal BlnVal_Bold As Boolean,
                       ByVal BlnVal_Italic As Boolean, ByVal BlnVal_Strikeout As Boolean, ByVal BlnVal_Underline As Boolean)
        Dim IntStyle As FontStyle = FontStyle.Regular
        If BlnVal_Bold Then IntStyle = IntStyle Or FontStyle.Bold
        If BlnVal_Italic Then IntStyle = IntStyle Or FontStyle.Italic
        If BlnVal_Strikeout Then IntStyle = IntStyle Or FontStyle.Strikeout
        If BlnVal_Underline Then IntStyle = IntStyle Or FontStyle.Underline
        SetFont(New Font(StrVal_Name, SngVal_Size, IntStyle, GraphicsUnit.Point))
    End Sub

    ''' <summary>描画フォントを設定する</summary>
    Public Sub SetFont(ByVal ClsVal_Font As Font)
        If ClsCls_Font IsNot Nothing AndAlso ClsCls_Font IsNot ClsVal_Font Then ClsCls_Font.Dispose()
        ClsCls_Font = ClsVal_Font
    End Sub
#End Region

#Region "文字"
    ''' <summary>文字を描いたときの大きさ（ページの単位）</summary>
    Public Sub GetPrintDrawTextSize(ByVal e As Printing.PrintPageEventArgs, ByVal StrVal_Text As String,
                                    ByRef SngRef_Width As Single, ByRef SngRef_Height As Single,
                                    ByVal IntVal_Hint As Drawing.Text.TextRenderingHint)
        MeasureText(e.Graphics, StrVal_Text, ClsCls_Font, IntVal_Hint, SngRef_Width, SngRef_Height)
    End Sub

    ''' <summary>文字を描いたときの大きさ（ImgVal_Imageに描いたときのピクセル）</summary>
    Public Sub GetPrintDrawTextSize(ByVal StrVal_Text As String, ByRef SngRef_Width As Single, ByRef SngRef_Height As Single,
                                    ByVal IntVal_Hint As Drawing.Text.TextRenderingHint, ByVal ImgVal_Image As Bitmap)
        Using g As Graphics = Graphics.FromImage(ImgVal_Image)
            g.PageUnit = GraphicsUnit.Pixel
            MeasureText(g, StrVal_Text, ClsCls_Font, IntVal_Hint, SngRef_Width, SngRef_Height)
        End Using
    End Sub

    ''' <summary>測定用の画像（ピクセル単位で測る）</summary>
    Private Shared ReadOnly ImgCls_Measure As New Bitmap(1, 1)

    ''' <summary>文字の大きさをピクセルで測り、gのページ単位にする</summary>
    Private Sub MeasureText(ByVal g As Graphics, ByVal StrVal_Text As String, ByVal ClsVal_Font As Font,
                            ByVal IntVal_Hint As Drawing.Text.TextRenderingHint,
                            ByRef SngRef_Width As Single, ByRef SngRef_Height As Single)
        SyncLock ImgCls_Measure
            Using gm As Graphics = Graphics.FromImage(ImgCls_Measure)
                gm.PageUnit = GraphicsUnit.Pixel
                gm.TextRenderingHint = IntVal_Hint
                Dim SizText As SizeF = gm.MeasureString(StrVal_Text, ClsVal_Font)
                SngRef_Width = SizText.Width * GetUnitsPerInch(g, g.DpiX) / gm.DpiX
                SngRef_Height = SizText.Height * GetUnitsPerInch(g, g.DpiY) / gm.DpiY
            End Using
        End SyncLock
    End Sub

    ''' <summary>gのページ単位で1インチがいくつか（Displayは印刷ページの1/100インチ）</summary>
    Private Function GetUnitsPerInch(ByVal g As Graphics, ByVal SngVal_Dpi As Single) As Single
        Dim SngUnits As Single
        Select Case g.PageUnit
            Case GraphicsUnit.Millimeter : SngUnits = 25.4F
            Case GraphicsUnit.Inch : SngUnits = 1
            Case GraphicsUnit.Point : SngUnits = 72
            Case GraphicsUnit.Document : SngUnits = 300
            Case GraphicsUnit.Display : SngUnits = 100
            Case Else : SngUnits = SngVal_Dpi
        End Select
        Return SngUnits / g.PageScale
    End Function

    ''' <summary>
    ''' 文字を(X,Y)から描く。幅・高さが0より大きければその枠の中にTextHState/TextVStateで揃え、
    ''' BlnVal_FontSizeAutoがTrueなら枠に入るまでフォントを縮める。
    ''' </summary>
    Public Sub PrintDrawText(ByVal e As Printing.PrintPageEventArgs, ByVal StrVal_Text As String,
                             ByVal SngVal_X As Single, ByVal SngVal_Y As Single,
                             ByVal SngVal_Width As Single, ByVal SngVal_Height As Single,
                             ByVal ClsVal_Color As Color, ByVal BlnVal_FontSizeAuto As Boolean)
        If String.IsNullOrEmpty(StrVal_Text) OrElse ClsCls_Font Is Nothing Then Exit Sub
        Dim g As Graphics = e.Graphics
        Dim ClsFont As Font = ClsCls_Font
        Dim ClsState As Drawing2D.GraphicsState = g.Save()
        Try
            Dim SngW, SngH As Single
            MeasureText(g, StrVal_Text, ClsFont, g.TextRenderingHint, SngW, SngH)
            If BlnVal_FontSizeAuto Then
                Dim SngRate As Single = 1
                If SngVal_Width > 0 AndAlso SngW > SngVal_Width Then SngRate = SngVal_Width / SngW
                If SngVal_Height > 0 AndAlso SngH * SngRate > SngVal_Height Then SngRate = SngVal_Height / SngH
                If SngRate < 1 Then
                    ClsFont = New Font(ClsCls_Font.FontFamily, ClsCls_Font.Size * SngRate, ClsCls_Font.Style, ClsCls_Font.Unit)
                    MeasureText(g, StrVal_Text, ClsFont, g.TextRenderingHint, SngW, SngH)
                End If
            End If
            g.TranslateTransform(SngVal_X + GetAlignOffset(TextHState, SngVal_Width, SngW),
                                 SngVal_Y + GetAlignOffset(TextVState, SngVal_Height, SngH))
            If IsMonoPostScriptPage(g) Then g.ScaleTransform(72.0F / 96.0F, 72.0F / 96.0F)
            Using ClsBrush As New SolidBrush(ClsVal_Color)
                g.DrawString(StrVal_Text, ClsFont, ClsBrush, 0, 0)
            End Using
        Finally
            g.Restore(ClsState)
            If ClsFont IsNot ClsCls_Font Then ClsFont.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Monoのプリンターのページ（libgdiplusのPostScript面：表示範囲が取れない）ならTrue。
    ''' この面では文字が96dpiの大きさのまま1/72インチ単位で描かれ、4/3倍になる。
    ''' </summary>
    Private Function IsMonoPostScriptPage(ByVal g As Graphics) As Boolean
        Return Type.GetType("Mono.Runtime") IsNot Nothing AndAlso g.VisibleClipBounds.Width = 0
    End Function

    ''' <summary>枠の中で揃えるためのずれ（枠の指定がなければ0）</summary>
    Private Function GetAlignOffset(ByVal IntVal_State As NSDTextPositionStyle, ByVal SngVal_Box As Single, ByVal SngVal_Text As Single) As Single
        If SngVal_Box <= 0 Then Return 0
        Select Case IntVal_State
            Case NSDTextPositionStyle.Position_V_CENTER
                Return (SngVal_Box - SngVal_Text) / 2
            Case NSDTextPositionStyle.Position_V_BOTTOM
                Return SngVal_Box - SngVal_Text
            Case Else
                Return 0
        End Select
    End Function
#End Region

#Region "線・円・画像"
    Private Function NewPen(ByVal ClsVal_Color As Color, ByVal SngVal_Width As Single, ByVal IntVal_Dash As Drawing2D.DashStyle) As Pen
        Dim ClsPen As New Pen(ClsVal_Color, SngVal_Width)
        ClsPen.DashStyle = IntVal_Dash
        Return ClsPen
    End Function

    ''' <summary>点を順に結ぶ線を描く</summary>
    Public Sub PrintLines(ByVal e As Printing.PrintPageEventArgs, ByVal PntVal_Points() As PointF, ByVal ClsVal_Color As Color,
                          ByVal SngVal_Width As Single, ByVal IntVal_Dash As Drawing2D.DashStyle, ByVal IntVal_Cap As ArrowCapStyle)
        If PntVal_Points Is Nothing OrElse PntVal_Points.Length < 2 Then Exit Sub
        Using ClsPen As Pen = NewPen(ClsVal_Color, SngVal_Width, IntVal_Dash)
            e.Graphics.DrawLines(ClsPen, PntVal_Points)
        End Using
    End Sub

    ''' <summary>(X1,Y1)-(X2,Y2)の線を描く。ImgVal_ImageがNothingでなければページでなくその画像に描く</summary>
    Public Sub PrintLineBmp(ByVal e As Printing.PrintPageEventArgs, ByVal SngVal_X1 As Single, ByVal SngVal_Y1 As Single,
                            ByVal SngVal_X2 As Single, ByVal SngVal_Y2 As Single, ByVal ClsVal_Color As Color,
                            ByVal ImgVal_Image As Bitmap, ByVal SngVal_Width As Single,
                            ByVal IntVal_Dash As Drawing2D.DashStyle, ByVal IntVal_Cap As ArrowCapStyle)
        Using ClsPen As Pen = NewPen(ClsVal_Color, SngVal_Width, IntVal_Dash)
            If ImgVal_Image Is Nothing Then
                e.Graphics.DrawLine(ClsPen, SngVal_X1, SngVal_Y1, SngVal_X2, SngVal_Y2)
            Else
                Using g As Graphics = Graphics.FromImage(ImgVal_Image)
                    g.DrawLine(ClsPen, SngVal_X1, SngVal_Y1, SngVal_X2, SngVal_Y2)
                End Using
            End If
        End Using
    End Sub

    ''' <summary>(X,Y)を左上とする幅・高さの楕円を描く</summary>
    Public Sub PrintCircle(ByVal e As Printing.PrintPageEventArgs, ByVal SngVal_X As Single, ByVal SngVal_Y As Single,
                           ByVal SngVal_Width As Single, ByVal SngVal_Height As Single, ByVal ClsVal_Color As Color,
                           ByVal SngVal_LineWidth As Single, ByVal IntVal_Dash As Drawing2D.DashStyle)
        Using ClsPen As Pen = NewPen(ClsVal_Color, SngVal_LineWidth, IntVal_Dash)
            e.Graphics.DrawEllipse(ClsPen, SngVal_X, SngVal_Y, SngVal_Width, SngVal_Height)
        End Using
    End Sub

    ''' <summary>
    ''' 画像の元の範囲（ピクセル）を描画先の範囲（ページの単位）に描く。
    ''' SngVal_Rotateは描画先の中心で回す角度（度、時計回り）。
    ''' </summary>
    Public Sub PrintDrawImage(ByVal e As Printing.PrintPageEventArgs, ByVal ImgVal_Image As Image,
                              ByVal RctVal_Dest As Rectangle, ByVal RctVal_Source As Rectangle,
                              ByVal ClsVal_Attributes As Imaging.ImageAttributes, ByVal SngVal_Rotate As Single)
        Dim g As Graphics = e.Graphics
        Dim ClsState As Drawing2D.GraphicsState = g.Save()
        Try
            If SngVal_Rotate <> 0 Then
                Dim SngCX As Single = RctVal_Dest.X + RctVal_Dest.Width / 2.0F
                Dim SngCY As Single = RctVal_Dest.Y + RctVal_Dest.Height / 2.0F
                g.TranslateTransform(SngCX, SngCY)
                g.RotateTransform(SngVal_Rotate)
                g.TranslateTransform(-SngCX, -SngCY)
            End If
            If ClsVal_Attributes IsNot Nothing Then
                g.DrawImage(ImgVal_Image, RctVal_Dest, RctVal_Source.X, RctVal_Source.Y, RctVal_Source.Width, RctVal_Source.Height,
                            GraphicsUnit.Pixel, ClsVal_Attributes)
            ElseIf RctVal_Source = New Rectangle(0, 0, ImgVal_Image.Width, ImgVal_Image.Height) Then
                g.DrawImage(ImgVal_Image, CType(RctVal_Dest, RectangleF))
            Else
                Using ImgAll As New Bitmap(ImgVal_Image), ImgPart As Bitmap = ImgAll.Clone(RctVal_Source, ImgAll.PixelFormat)
                    g.DrawImage(ImgPart, CType(RctVal_Dest, RectangleF))
                End Using
            End If
        Finally
            g.Restore(ClsState)
        End Try
    End Sub
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        If ClsCls_Font IsNot Nothing Then
            ClsCls_Font.Dispose()
            ClsCls_Font = Nothing
        End If
    End Sub

End Class
