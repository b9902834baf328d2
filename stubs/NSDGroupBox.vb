' Stand-in for the maker's control library NSDGroupBox (NSDGroupBox.dll): a group box that paints
' its own border, 3D style and title background. Written from the callers (designer files and
' Mdl_Common.Init_PGControl); only the members they use.
Namespace NSDGroupBox

    Public Class NSDGroupBox
        Inherits GroupBox

        ''' <summary>タイトル背景の描き方</summary>
        Public Enum NSDGroupBox_TextBackStyle
            Normal
            None
            NoBack
            NotFill
            FIXED_NOCOLOR
            BackColor
            GroundColor
            Border
            Round
            XP
            GRADATION_STYLE_RightLine
            NSDGroupBox_Lower
            Color123
            UseOtherColor
            Auto
        End Enum

        Private mBorderColor As Color = Color.White
        Private mBorder3D As Boolean = False
        Private mBorder3DStyle As Border3DStyle = Border3DStyle.Adjust
        Private mBorderStyle As ButtonBorderStyle = ButtonBorderStyle.Solid
        Private mBorderWidth As Integer = 1
        Private mGBBackColor As Color = SystemColors.Control
        Private mTextBackStyle As NSDGroupBox_TextBackStyle = NSDGroupBox_TextBackStyle.Normal
        Private mInitNo As String = Nothing

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>ライブラリの使用番号を受け取る</summary>
        Public Sub SetInitNo(ByVal StrVal_No As String)
            mInitNo = StrVal_No
        End Sub

        Public Property BorderColor As Color
            Get
                Return mBorderColor
            End Get
            Set(value As Color)
                mBorderColor = value
                Invalidate()
            End Set
        End Property

        Public Property Border3D As Boolean
            Get
                Return mBorder3D
            End Get
            Set(value As Boolean)
                mBorder3D = value
                Invalidate()
            End Set
        End Property

        Public Property Border3DStyle As Border3DStyle
            Get
                Return mBorder3DStyle
            End Get
            Set(value As Border3DStyle)
                mBorder3DStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BorderStyle As ButtonBorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(value As ButtonBorderStyle)
                mBorderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return mBorderWidth
            End Get
            Set(value As Integer)
                mBorderWidth = Math.Max(0, value)
                Invalidate()
            End Set
        End Property

        Public Property GBBackColor As Color
            Get
                Return mGBBackColor
            End Get
            Set(value As Color)
                mGBBackColor = value
                Invalidate()
            End Set
        End Property

        Public Property TextBackStyle As NSDGroupBox_TextBackStyle
            Get
                Return mTextBackStyle
            End Get
            Set(value As NSDGroupBox_TextBackStyle)
                mTextBackStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)

            Dim TextSize As Size = If(String.IsNullOrEmpty(Text), Size.Empty,
                                      TextRenderer.MeasureText(g, Text, Font))
            Dim TopLine As Integer = If(TextSize.Height > 0, TextSize.Height \ 2, 0)
            Dim Frame As New Rectangle(0, TopLine, Width, Height - TopLine)

            '枠
            If mBorder3D Then
                ControlPaint.DrawBorder3D(g, Frame, mBorder3DStyle)
            ElseIf mBorderWidth > 0 AndAlso mBorderStyle <> ButtonBorderStyle.None Then
                ControlPaint.DrawBorder(g, Frame,
                                       mBorderColor, mBorderWidth, mBorderStyle,
                                       mBorderColor, mBorderWidth, mBorderStyle,
                                       mBorderColor, mBorderWidth, mBorderStyle,
                                       mBorderColor, mBorderWidth, mBorderStyle)
            End If
            If TextSize.IsEmpty Then Exit Sub

            'タイトル背景
            Dim TextRect As New Rectangle(6, 0, TextSize.Width + 4, TextSize.Height)
            Select Case mTextBackStyle
                Case NSDGroupBox_TextBackStyle.None, NSDGroupBox_TextBackStyle.NoBack,
                     NSDGroupBox_TextBackStyle.NotFill, NSDGroupBox_TextBackStyle.FIXED_NOCOLOR
                    Using B As New SolidBrush(BackColor)
                        g.FillRectangle(B, TextRect)
                    End Using
                Case NSDGroupBox_TextBackStyle.GroundColor
                    Using B As New SolidBrush(If(Parent IsNot Nothing, Parent.BackColor, BackColor))
                        g.FillRectangle(B, TextRect)
                    End Using
                Case NSDGroupBox_TextBackStyle.XP, NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine
                    Using B As New Drawing2D.LinearGradientBrush(TextRect, mGBBackColor, BackColor, Drawing2D.LinearGradientMode.Horizontal)
                        g.FillRectangle(B, TextRect)
                    End Using
                    If mTextBackStyle = NSDGroupBox_TextBackStyle.GRADATION_STYLE_RightLine Then
                        Using P As New Pen(mBorderColor)
                            g.DrawLine(P, TextRect.Right - 1, TextRect.Top, TextRect.Right - 1, TextRect.Bottom - 1)
                        End Using
                    End If
                Case NSDGroupBox_TextBackStyle.Round
                    Using B As New SolidBrush(mGBBackColor), BG As New SolidBrush(BackColor), Path As New Drawing2D.GraphicsPath
                        Dim R As Integer = Math.Max(2, TextRect.Height \ 2)
                        Path.AddArc(TextRect.Left, TextRect.Top, R, R, 180, 90)
                        Path.AddArc(TextRect.Right - R, TextRect.Top, R, R, 270, 90)
                        Path.AddArc(TextRect.Right - R, TextRect.Bottom - R, R, R, 0, 90)
                        Path.AddArc(TextRect.Left, TextRect.Bottom - R, R, R, 90, 90)
                        Path.CloseFigure()
                        g.FillRectangle(BG, TextRect)
                        g.FillPath(B, Path)
                    End Using
                Case NSDGroupBox_TextBackStyle.Border
                    Using B As New SolidBrush(mGBBackColor), P As New Pen(mBorderColor)
                        g.FillRectangle(B, TextRect)
                        g.DrawRectangle(P, TextRect.Left, TextRect.Top, TextRect.Width - 1, TextRect.Height - 1)
                    End Using
                Case NSDGroupBox_TextBackStyle.NSDGroupBox_Lower
                    Using B As New SolidBrush(BackColor), P As New Pen(mBorderColor)
                        g.FillRectangle(B, TextRect)
                        g.DrawLine(P, TextRect.Left, TextRect.Bottom - 1, TextRect.Right - 1, TextRect.Bottom - 1)
                    End Using
                Case Else
                    Using B As New SolidBrush(mGBBackColor)
                        g.FillRectangle(B, TextRect)
                    End Using
            End Select

            'タイトル
            TextRenderer.DrawText(g, Text, Font, New Point(TextRect.Left + 2, TextRect.Top),
                                  If(Enabled, ForeColor, SystemColors.GrayText))
        End Sub

    End Class

End Namespace
