' Stand-in for the maker's library NSDCheckBox (NSDCheckBox.dll): a wrapper (not a control) that
' binds a CheckBox with its labels and status labels, colours them on focus, paints a focus border
' and raises its Event_CheckBox... events. Written from the callers (001, 002, 004); only the
' members they use.
Public Class NSDCheckBox
    Implements IDisposable

    Public Event Event_CheckBoxGotFocus(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Event_CheckBoxCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Event_CheckBoxValidated(ByVal sender As Object, ByVal e As EventArgs)

    Private WithEvents mCheckBox As CheckBox
    Private ReadOnly mLabelList As New ArrayList
    Private ReadOnly mLabelColorList As New List(Of Boolean)
    Private ReadOnly mLabelForeColor As New Dictionary(Of Control, Color)
    Private mBackColor As Color
    Private mForeColor As Color
    Private mFocused As Boolean = False

    Public Property SetCheckBox As CheckBox
        Get
            Return mCheckBox
        End Get
        Set(value As CheckBox)
            mCheckBox = value
            If mCheckBox IsNot Nothing Then
                mBackColor = mCheckBox.BackColor
                mForeColor = mCheckBox.ForeColor
            End If
        End Set
    End Property

    Public Property SetLabel As Label
    Public Property SetToolStripStatusLabel As ToolStripStatusLabel
    Public Property SetToolStripStatusLabel2 As ToolStripStatusLabel
    Public Property SetObject As Object
    Public Property SetInputCheckObject As Object
    Public Property SetCheckObject As Object
    Public Property CustomMsg As String
    Public Property BackColorChange As Boolean
    Public Property LabelColorChange As Boolean
    ''' <summary>フォーカスのある間、枠を描く</summary>
    Public Property PaintBorder As Boolean
    Public Property BorderColor As Color = Color.Blue
    Public Property BorderWidth As Integer = 1
    ''' <summary>矢印キーをチェックボックスの KeyDown で受け取る</summary>
    Public Property GetCursorKeyEvents As Boolean
    Public Property GotFocusColor As Color = SystemColors.Info
    Public Property GotFocus_LabelColor As Color = Color.Blue
    Public Property CheckBoxForColor As Color = SystemColors.ControlText

    ''' <summary>ラベル扱いのコントロールを追加する（BlnVal_ChangeColor:フォーカスで文字色を変えるか）</summary>
    Public Sub AddLabelCtrl(ByVal Ctrl As Control, Optional ByVal BlnVal_ChangeColor As Boolean = True)
        mLabelList.Add(Ctrl)
        mLabelColorList.Add(BlnVal_ChangeColor)
    End Sub

    Public ReadOnly Property LabelCtrlList As ArrayList
        Get
            Return mLabelList
        End Get
    End Property

    Public ReadOnly Property LabelCtrl(ByVal Index As Integer) As Control
        Get
            Return CType(mLabelList(Index), Control)
        End Get
    End Property

    Private Sub ChangeColor(ByVal BlnVal_GotFocus As Boolean)
        If BlnVal_GotFocus Then
            If Not mFocused Then
                mBackColor = mCheckBox.BackColor
                mForeColor = mCheckBox.ForeColor
            End If
            If BackColorChange Then mCheckBox.BackColor = GotFocusColor
            mCheckBox.ForeColor = CheckBoxForColor
        ElseIf mFocused Then
            mCheckBox.BackColor = mBackColor
            mCheckBox.ForeColor = mForeColor
        End If
        mFocused = BlnVal_GotFocus
        If LabelColorChange Then
            If SetLabel IsNot Nothing Then SetLabelColor(SetLabel, BlnVal_GotFocus)
            For i As Integer = 0 To mLabelList.Count - 1
                If mLabelColorList(i) Then SetLabelColor(CType(mLabelList(i), Control), BlnVal_GotFocus)
            Next
        End If
        mCheckBox.Invalidate()
    End Sub

    Private Sub SetLabelColor(ByVal Ctrl As Control, ByVal BlnVal_GotFocus As Boolean)
        If Ctrl Is Nothing Then Exit Sub
        If BlnVal_GotFocus Then
            If Not mLabelForeColor.ContainsKey(Ctrl) Then mLabelForeColor(Ctrl) = Ctrl.ForeColor
            Ctrl.ForeColor = GotFocus_LabelColor
        ElseIf mLabelForeColor.ContainsKey(Ctrl) Then
            Ctrl.ForeColor = mLabelForeColor(Ctrl)
            mLabelForeColor.Remove(Ctrl)
        End If
    End Sub

    Private Sub mCheckBox_GotFocus(sender As Object, e As EventArgs) Handles mCheckBox.GotFocus
        ChangeColor(True)
        If SetToolStripStatusLabel IsNot Nothing Then SetToolStripStatusLabel.Text = CustomMsg
        If SetToolStripStatusLabel2 IsNot Nothing Then SetToolStripStatusLabel2.Text = Nothing
        RaiseEvent Event_CheckBoxGotFocus(Me, e)
    End Sub

    Private Sub mCheckBox_LostFocus(sender As Object, e As EventArgs) Handles mCheckBox.LostFocus
        ChangeColor(False)
    End Sub

    Private Sub mCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles mCheckBox.CheckedChanged
        RaiseEvent Event_CheckBoxCheckedChanged(Me, e)
    End Sub

    Private Sub mCheckBox_Validated(sender As Object, e As EventArgs) Handles mCheckBox.Validated
        RaiseEvent Event_CheckBoxValidated(Me, e)
    End Sub

    Private Sub mCheckBox_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles mCheckBox.PreviewKeyDown
        If GetCursorKeyEvents Then
            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right
                    e.IsInputKey = True
            End Select
        End If
    End Sub

    Private Sub mCheckBox_Paint(sender As Object, e As PaintEventArgs) Handles mCheckBox.Paint
        If PaintBorder AndAlso mFocused AndAlso BorderWidth > 0 Then
            ControlPaint.DrawBorder(e.Graphics, mCheckBox.ClientRectangle, BorderColor, BorderWidth, ButtonBorderStyle.Solid,
                                    BorderColor, BorderWidth, ButtonBorderStyle.Solid, BorderColor, BorderWidth, ButtonBorderStyle.Solid,
                                    BorderColor, BorderWidth, ButtonBorderStyle.Solid)
        End If
    End Sub

    ''' <summary>結び付けたコントロールを放す</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mCheckBox = Nothing
        SetLabel = Nothing
        mLabelList.Clear()
        mLabelColorList.Clear()
        mLabelForeColor.Clear()
    End Sub

End Class
