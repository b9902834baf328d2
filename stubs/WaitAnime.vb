' Stand-in for the maker's control library WaitAnime (WaitAnime.dll): a busy spinner that turns a
' pie on its own timer while it is enabled. Written from the callers (designer files, the
' SetWaitAnime routines and Mdl_Common.Init_PGControl); only the members they use.
Namespace WaitAnime

    Public Class WaitAnime
        Inherits Control

        ''' <summary>回る部分の描き方</summary>
        Public Enum PAINT_STYLE
            Pie
            TRAIL
            STYLE_FREE_PI
        End Enum

        ''' <summary>下地の描き方</summary>
        Public Enum PAINT_ELLIPSE_STYLE
            Pie
            DONUT_BUBLE_STYLE
            STYLE_FREE_PI
        End Enum

        Private WithEvents mTimer As New Timer With {.Interval = 100}
        Private mTimerEnabled As Boolean = False
        Private mPaintStyle As PAINT_STYLE = PAINT_STYLE.Pie
        Private mPaintEllipseStyle As PAINT_ELLIPSE_STYLE = PAINT_ELLIPSE_STYLE.Pie
        Private mSweepAngle As Integer = 36
        Private mBrushColor As Color = Color.Black
        Private mPieBackColor As Color = Color.White
        Private mStartAngle As Single = 0
        Private mInitNo As String = Nothing

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>ライブラリの使用番号を受け取る</summary>
        Public Sub SetInitNo(ByVal StrVal_No As String)
            mInitNo = StrVal_No
        End Sub

        ''' <summary>タイマーで回すか（Enabled の間だけ回る）</summary>
        Public Property TimerEnabled As Boolean
            Get
                Return mTimerEnabled
            End Get
            Set(value As Boolean)
                mTimerEnabled = value
                mTimer.Enabled = mTimerEnabled AndAlso Enabled
            End Set
        End Property

        Public Property TimerInterval As Integer
            Get
                Return mTimer.Interval
            End Get
            Set(value As Integer)
                mTimer.Interval = Math.Max(1, value)
            End Set
        End Property

        Public Property PaintStyle As PAINT_STYLE
            Get
                Return mPaintStyle
            End Get
            Set(value As PAINT_STYLE)
                mPaintStyle = value
                Invalidate()
            End Set
        End Property

        Public Property PaintEllipseStyle As PAINT_ELLIPSE_STYLE
            Get
                Return mPaintEllipseStyle
            End Get
            Set(value As PAINT_ELLIPSE_STYLE)
                mPaintEllipseStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>一コマで回す角度（度）</summary>
        Public Property SweepAngle As Integer
            Get
                Return mSweepAngle
            End Get
            Set(value As Integer)
                mSweepAngle = value
                Invalidate()
            End Set
        End Property

        Public Property BrushColor As Color
            Get
                Return mBrushColor
            End Get
            Set(value As Color)
                mBrushColor = value
                Invalidate()
            End Set
        End Property

        Public Property PieBackColor As Color
            Get
                Return mPieBackColor
            End Get
            Set(value As Color)
                mPieBackColor = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            mTimer.Enabled = mTimerEnabled AndAlso Enabled
            MyBase.OnEnabledChanged(e)
        End Sub

        Private Sub mTimer_Tick(sender As Object, e As EventArgs) Handles mTimer.Tick
            mStartAngle = (mStartAngle + mSweepAngle) Mod 360
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim Box As New Rectangle(1, 1, Math.Max(1, Width - 3), Math.Max(1, Height - 3))
            Dim Sweep As Single = If(mSweepAngle = 0, 36, Math.Abs(mSweepAngle))

            '下地
            If mPaintEllipseStyle <> PAINT_ELLIPSE_STYLE.STYLE_FREE_PI Then
                Using B As New SolidBrush(mPieBackColor)
                    g.FillEllipse(B, Box)
                End Using
            End If

            '回る部分
            Select Case mPaintStyle
                Case PAINT_STYLE.TRAIL
                    '後ろほど薄くなる尾を引く
                    For i As Integer = 4 To 0 Step -1
                        Using B As New SolidBrush(Color.FromArgb(255 - i * 50, mBrushColor))
                            g.FillPie(B, Box, mStartAngle - i * Sweep, Sweep)
                        End Using
                    Next
                Case PAINT_STYLE.STYLE_FREE_PI
                    '一回りで満ちていく
                    Using B As New SolidBrush(mBrushColor)
                        g.FillPie(B, Box, -90, Math.Max(Sweep, mStartAngle))
                    End Using
                Case Else
                    Using B As New SolidBrush(mBrushColor)
                        g.FillPie(B, Box, mStartAngle, Sweep)
                    End Using
            End Select

            'ドーナツの穴
            If mPaintEllipseStyle = PAINT_ELLIPSE_STYLE.DONUT_BUBLE_STYLE Then
                Dim Hole As Rectangle = Box
                Hole.Inflate(-Box.Width \ 4, -Box.Height \ 4)
                Using B As New SolidBrush(BackColor)
                    g.FillEllipse(B, Hole)
                End Using
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then mTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
