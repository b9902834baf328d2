''' <summary>
''' Shows an NSDMonthCalendar in a modal dialog and closes it with OK or Cancel, where
''' double-clicking the calendar acts as OK. The calendar is created in the constructor and wired to
''' MonthCalendar_DoubleClick. Load adds it to the form and sizes the form around the calendar and
''' the button panel. FormClosed takes it back out of the form's controls, and Disposed unhooks and
''' disposes it. Callers reach the same instance through Month_Calender.
''' </summary>
Public Class Dialog_Calender

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "プロパティ"
    ''' <summary>
    ''' Shared by every handler below; it is Nothing only after the property sets it so or after
    ''' Disposed.
    ''' </summary>
    Private Cls_MonthCalendar As NSDCalendar.NSDCalendar.NSDMonthCalendar
    Public Property Month_Calender() As NSDCalendar.NSDCalendar.NSDMonthCalendar
        Get
            '参照渡し渡し
            Return Cls_MonthCalendar
        End Get
        Set(ByVal value As NSDCalendar.NSDCalendar.NSDMonthCalendar)
            ' A calendar assigned here gets no double-click handler from this class, so
            ' double-clicking it does not press OK.
            Cls_MonthCalendar = value
        End Set
    End Property
#End Region
#Region "クラス"
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        If Cls_MonthCalendar Is Nothing Then
            'もしフォームのコントロール上で使用した場合
            Cls_MonthCalendar = New NSDCalendar.NSDCalendar.NSDMonthCalendar

            'イベント作成
            AddHandler Cls_MonthCalendar.Event_DoubleClick, AddressOf MonthCalendar_DoubleClick
        End If

    End Sub
#End Region
#Region "デストラクタ"
    Private Sub Dialog_Calender_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        Try
            If Cls_MonthCalendar IsNot Nothing Then
                'イベント削除
                RemoveHandler Cls_MonthCalendar.Event_DoubleClick, AddressOf MonthCalendar_DoubleClick
                Cls_MonthCalendar.Dispose()
                Cls_MonthCalendar = Nothing
            End If
        Catch ex As Exception


        End Try


    End Sub
#End Region
    ''' <summary>
    ''' ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_Calender_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only reached when the property set Nothing before Load; it rebuilds and rewires the
            ' calendar the way the constructor does.
            If Cls_MonthCalendar Is Nothing Then
                'もしフォームのコントロール上で使用した場合
                Cls_MonthCalendar = New NSDCalendar.NSDCalendar.NSDMonthCalendar

                'イベント作成
                AddHandler Cls_MonthCalendar.Event_DoubleClick, AddressOf MonthCalendar_DoubleClick
            End If

            'コントロールに追加
            Me.Controls.Add(Cls_MonthCalendar)

            'コントロールの位置
            Dim int_Height As Integer = 0
            Dim int_Width As Integer = 0
            ' Example: a preferred width of 180 places the calendar at x=1 and makes the client
            ' width 182, one pixel on each side.
            With Cls_MonthCalendar
                .Location = New System.Drawing.Point(1, 0)
                '幅、高さ
                .Width = .PreferredSize.Width
                .Height = .PreferredSize.Height
                '横幅を記録
                int_Width = .Width + 2
                '配置
                .Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            End With
            With Me.TableLayoutPanel1
                ' The panel sits 2 pixels under the calendar, and the client height is the panel's
                ' bottom plus 1.
                .Top = Cls_MonthCalendar.Top + Cls_MonthCalendar.Height + 2
                int_Height = .Top + .Height + 0 + 1
                '高さを自動で
                Me.ClientSize = New Size(int_Width, int_Height)
                '可能なら下側に移動
                .Top = Me.ClientSize.Height - (.Height + 1)
                '再描写
                .Refresh()
            End With

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' フォーム閉じる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dialog_Calender_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Detaching means the form's own disposal of its controls no longer covers the calendar,
        ' leaving that to the Disposed handler.
        Try
            'コントロールから削除
            Me.Controls.Remove(Cls_MonthCalendar)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub MonthCalendar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' This goes through OK_Button_Click, so a double-click closes the dialog with
            ' DialogResult.OK.
            Me.OK_Button.PerformClick()
        Catch ex As Exception

        End Try

    End Sub

End Class
