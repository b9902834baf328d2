' Stand-in for the maker's library NSDRadioButton (NSDRadioButton.dll): a wrapper (not a control)
' that binds a RadioButton with its labels and status label, colours them on focus and paints a
' focus border. Written from the callers (001 SFrm_PrnMain); only the members they use.
Public Class NSDRadioButton
    Implements IDisposable

    Private WithEvents mRadioButton As RadioButton
    Private ReadOnly mLabelList As New List(Of Control)
    Private ReadOnly mLabelForeColor As New Dictionary(Of Control, Color)
    Private mBackColor As Color
    Private mForeColor As Color
    Private mFocused As Boolean = False

    Public Property SetRadioButton As RadioButton
        Get
            Return mRadioButton
        End Get
        Set(value As RadioButton)
            mRadioButton = value
        End Set
    End Property

    Public Property SetToolStripStatusLabel As ToolStripStatusLabel
    Public Property CustomMsg As String
    Public Property BackColorChange As Boolean
    Public Property LabelColorChange As Boolean
    ''' <summary>フォーカスのある間、枠を描く</summary>
    Public Property PaintBorder As Boolean
    Public Property BorderColor As Color = Color.Blue
    Public Property GotFocusColor As Color = SystemColors.Info
    Public Property GotFocus_LabelColor As Color = Color.Blue
    Public Property RadioButtonForColor As Color = SystemColors.ControlText

    ''' <summary>ラベル扱いのコントロールを追加する</summary>
    Public Sub AddLabelCtrl(ByVal Ctrl As Control)
        mLabelList.Add(Ctrl)
    End Sub

    Private Sub ChangeColor(ByVal BlnVal_GotFocus As Boolean)
        If BlnVal_GotFocus Then
            If Not mFocused Then
                mBackColor = mRadioButton.BackColor
                mForeColor = mRadioButton.ForeColor
            End If
            If BackColorChange Then mRadioButton.BackColor = GotFocusColor
            mRadioButton.ForeColor = RadioButtonForColor
        ElseIf mFocused Then
            mRadioButton.BackColor = mBackColor
            mRadioButton.ForeColor = mForeColor
        End If
        mFocused = BlnVal_GotFocus
        If LabelColorChange Then
            For Each Ctrl As Control In mLabelList
                If BlnVal_GotFocus Then
                    If Not mLabelForeColor.ContainsKey(Ctrl) Then mLabelForeColor(Ctrl) = Ctrl.ForeColor
                    Ctrl.ForeColor = GotFocus_LabelColor
                ElseIf mLabelForeColor.ContainsKey(Ctrl) Then
                    Ctrl.ForeColor = mLabelForeColor(Ctrl)
                    mLabelForeColor.Remove(Ctrl)
                End If
            Next
        End If
        mRadioButton.Invalidate()
    End Sub

    Private Sub mRadioButton_GotFocus(sender As Object, e As EventArgs) Handles mRadioButton.GotFocus
        ChangeColor(True)
        If SetToolStripStatusLabel IsNot Nothing Then SetToolStripStatusLabel.Text = CustomMsg
    End Sub

    Private Sub mRadioButton_LostFocus(sender As Object, e As EventArgs) Handles mRadioButton.LostFocus
        ChangeColor(False)
    End Sub

    Private Sub mRadioButton_Paint(sender As Object, e As PaintEventArgs) Handles mRadioButton.Paint
        If PaintBorder AndAlso mFocused Then
            ControlPaint.DrawBorder(e.Graphics, mRadioButton.ClientRectangle, BorderColor, ButtonBorderStyle.Solid)
        End If
    End Sub

    ''' <summary>結び付けたコントロールを放す</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mRadioButton = Nothing
        mLabelList.Clear()
        mLabelForeColor.Clear()
    End Sub

End Class
