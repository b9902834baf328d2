' Lets the user choose how the paper width is searched for: either the maximum width, or a
' specific width in inches picked on a spin box with a start and end limit. The caller sets the
' range, the stored width and the style through the properties before showing the dialog, because
' the Load handler copies them onto the controls only once. After the dialog closes, SelectNo and
' SelectValue read the radio button and the spin box directly, so they return the user's choice.
Imports System.Windows.Forms
Public Class Dialog_SelectPaperSize

    Private SngCls_SelectValue As Single = 0            '選択幅
    Private SngCls_SelectStartValue As Single = 0       '指定開始値
    Private SngCls_SelectEndValue As Single = 0         '指定終了値
    Private IntCls_SelectNo As NSD_D_SPS_Style = NSD_D_SPS_Style.Style_MaxWidth

    Public Enum NSD_D_SPS_Style         '用紙幅検索方法
        Style_MaxWidth = 0              '最大幅検索
        Style_SelectWidth               '指定幅検索
    End Enum


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '幅検索方法
    Public Property SelectNo() As NSD_D_SPS_Style
        Get
            ' The style comes from the radio button each time and overwrites the field, so a value
            ' given to the setter only takes effect when Load applies it.
            If RB_Select01.Checked = True Then      '最大幅検索
                IntCls_SelectNo = NSD_D_SPS_Style.Style_MaxWidth
            Else                                    '指定幅検索
                IntCls_SelectNo = NSD_D_SPS_Style.Style_SelectWidth
            End If
            Return IntCls_SelectNo
        End Get
        Set(ByVal Value As NSD_D_SPS_Style)
            IntCls_SelectNo = Value
        End Set
    End Property
    '選択幅(インチ)
    Public Property SelectValue() As Single
        Get
            ' Reads the spin box's Decimal value and narrows it to Single, so after the dialog is
            ' shown this returns what the user entered, not the value set earlier.
            SngCls_SelectValue = NUD_SelectValue.Value
            Return SngCls_SelectValue
        End Get
        Set(ByVal Value As Single)
            SngCls_SelectValue = Value
        End Set
    End Property
    '選択指定開始幅(インチ)
    Public Property SelectStartValue() As Single
        Get
            Return SngCls_SelectStartValue
        End Get
        Set(ByVal Value As Single)
            SngCls_SelectStartValue = Value
        End Set
    End Property
    '選択指定終了幅(インチ)
    Public Property SelectEndValue() As Single
        Get
            Return SngCls_SelectEndValue
        End Get
        Set(ByVal Value As Single)
            SngCls_SelectEndValue = Value
        End Set
    End Property

    Private Sub Dialog_SelectPaperSize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            With NUD_SelectValue
                ' Minimum is set and Value moved onto it before Maximum is set, so the spin box
                ' holds a value inside its limits while they change. Assigning an out-of-range
                ' Value would throw.
                .Minimum = SngCls_SelectStartValue  '開始値設定
                .Value = SngCls_SelectStartValue    '現在値設定
                .Maximum = SngCls_SelectEndValue    '終了値設定
                ' Clamps the stored width into the range. For example, with start 8 and end 15, a
                ' stored 20 gives 15 and a stored 5 gives 8.
                If SngCls_SelectValue < .Minimum Then
                    .Value = .Minimum               'Min未満の場合
                ElseIf SngCls_SelectValue > .Maximum Then
                    .Value = .Maximum
                Else
                    ' A stored width within the range is set as it is.
                    .Value = SngCls_SelectValue     '通常設定
                End If
            End With

            ' Shows the allowed range next to the spin box; for example, start 8 and end 15 give
            ' インチ(8～15).
            Lbl_SelectValue.Text = "インチ(" & SngCls_SelectStartValue.ToString & "～" & SngCls_SelectEndValue.ToString & ")"

            If IntCls_SelectNo = NSD_D_SPS_Style.Style_MaxWidth Then    '最大幅
                RB_Select01.Checked = True
            Else                                                        '指定幅
                RB_Select02.Checked = True
            End If
            ' Called directly so the spin box and label are enabled to match the radio buttons
            ' even if setting Checked raised no CheckedChanged event.
            RB_Select02_CheckedChanged_Sub()

        Catch ex As Exception
            Call NSDMsgBox("用紙の自動検索の初期設定に失敗しました。" & vbNewLine & ex.Message, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
        End Try
    End Sub

    'サブルーチン
    Private Sub RB_Select02_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB_Select02.CheckedChanged
        Try
            RB_Select02_CheckedChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub

    'サブルーチン
    Private Sub RB_Select02_CheckedChanged_Sub()
        Try
            ' The width input can be used only for the specified-width style, and is greyed out
            ' for maximum-width search.
            NUD_SelectValue.Enabled = RB_Select02.Checked
            Lbl_SelectValue.Enabled = RB_Select02.Checked

        Catch ex As Exception

        End Try
    End Sub

End Class
