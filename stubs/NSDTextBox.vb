' Stand-in for the maker's library NSDTextBox (NSDTextBox.dll): a wrapper (not a control) that binds a
' TextBox with its labels, button, combo box, dialog form, status labels and other text boxes, and
' applies the input rule, focus colours, font size and the button actions. Written from the callers
' (the engine in 001 and the forms of 001-004, 006); only the members they use.
' Conversion of a name to kana needs a Japanese input method, which this machine lacks: the stand-in
' turns the hiragana of the name into katakana and keeps every other character as it is.
' Zip code <-> address conversion needs a postal dictionary, which is not shipped: it changes nothing.
Public Class NSDTextBox
    Implements IDisposable

#Region "列挙体"
    ''' <summary>入力可能文字の種類</summary>
    Public Enum INPUT_STRING
        ALL
        Number
        Number2
        Money
        DateNo
        ZipCode
        TelNo
        EMailAddress
        Alphabet
        Auto
        SelectCode
    End Enum

    ''' <summary>入力内容のスタイル</summary>
    Public Enum NSD_TEXT_INPUT_STYLE
        INPUT_NORMAL
        INPUT_NAME
        INPUT_TEL
        INPUT_ADDRESS
        INPUT_ZIPCODE
        INPUT_URL
        INPUT_EMAIL
    End Enum

    ''' <summary>入力文字サイズ（FontSizeRate の添字）</summary>
    Public Enum NSD_TEXT_INPUT_TEXT_SIZE
        SIZE_NOTHING = -1
        UNINIT_DATA = -1
        SIZE_NORMAL = 0
        SIZE_01
        SIZE_02
        SIZE_03
        SIZE_04
        SIZE_05
    End Enum

    ''' <summary>他のテキストボックスへの変換</summary>
    Public Enum NSD_TEXT_CHANGE_OTHER_TEXT_STYLE
        STYLE_NotChange
        STYLE_NameToFurigana
        STYLE_CorporationToFurigana
        STYLE_ZipCodeToAddress
        STYLE_AddressToZipCode
    End Enum

    ''' <summary>ボタンを押したときの動作</summary>
    Public Enum NSD_TEXT_BUTTON
        RUN_NOTHING
        RUN_CHANGE_NAME_TO_FURIGANA
        RUN_WebBrowser
        RUN_MAIL
    End Enum

    ''' <summary>ダイアログフォームの呼び出し方</summary>
    Public Enum NSD_TEXT_HELP_STYLE
        Style_None
        Style_HelpList
    End Enum
#End Region

#Region "イベント"
    Public Event Event_TextGotFocus(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Event_TextLostFocus(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Event_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Event_TextKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    Public Event Event_TextPreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
    Public Event Event_ButtonGotFocus(ByVal sender As Object, ByVal e As EventArgs)
    Public Event Event_ButtonLostFocus(ByVal sender As Object, ByVal e As EventArgs)
    ''' <summary>ダイアログフォームを閉じた</summary>
    Public Event Event_SubFormClose(ByVal sender As Object)
#End Region

#Region "結び付けるコントロール"
    Private WithEvents mTextBox As TextBox
    Private WithEvents mButton As Button
    Private WithEvents mComboBox As ComboBox

    Public Property SetTextBox As TextBox
        Get
            Return mTextBox
        End Get
        Set(value As TextBox)
            mTextBox = value
            If mTextBox IsNot Nothing Then
                mStdFont = mTextBox.Font
                mStdWidth = mTextBox.Width
                mBackColor = mTextBox.BackColor
                mForeColor = mTextBox.ForeColor
            End If
        End Set
    End Property

    Public Property SetButton As Button
        Get
            Return mButton
        End Get
        Set(value As Button)
            mButton = value
        End Set
    End Property

    Public Property SetComboBox As ComboBox
        Get
            Return mComboBox
        End Get
        Set(value As ComboBox)
            mComboBox = value
            If mComboBox IsNot Nothing Then mComboBackColor = mComboBox.BackColor
        End Set
    End Property

    Public Property SetLabel As Label
    ''' <summary>変換した文字を書き込むテキストボックス</summary>
    Public Property SetOtherTextBox As TextBox
    ''' <summary>ボタン・ヘルプキーで開くフォーム</summary>
    Public Property SetDialogForm As Form
    Public Property SetToolStripStatusLabel As ToolStripStatusLabel
    Public Property SetToolStripStatusLabel2 As ToolStripStatusLabel
    Public Property SetObject As Object
    Public Property SetInputCheckObject As Object
    Public Property SetCheckObject As Object
    Public Property SetLinkInfoObject As Object
    Public Property SetOtherFormObject As Object

    Private ReadOnly mLabelList As New ArrayList
    Private ReadOnly mLabelColorList As New List(Of Boolean)
    Private ReadOnly mLabelForeColor As New Dictionary(Of Control, Color)
    Private mChangeGetTextBox As ArrayList = Nothing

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

    ''' <summary>ボタン(フリガナ)で読みを取るテキストボックスを追加する</summary>
    Public Sub AddChangeGetTextBox(ByVal Cls_TextBox As NSDTextBox)
        If mChangeGetTextBox Is Nothing Then mChangeGetTextBox = New ArrayList
        mChangeGetTextBox.Add(Cls_TextBox)
    End Sub

    Public ReadOnly Property ChangeGetTextBox As ArrayList
        Get
            Return mChangeGetTextBox
        End Get
    End Property
#End Region

#Region "設定"
    Public Property InputString As INPUT_STRING = INPUT_STRING.ALL
    Public Property InputStyle As NSD_TEXT_INPUT_STYLE = NSD_TEXT_INPUT_STYLE.INPUT_NORMAL
    ''' <summary>入力できるコードのキー（コード選択入力）</summary>
    Public Property SelectKeyCodes As Keys()
    Public Property InputCustomMsg As String
    Public Property InputCustomMsg2 As String
    Public Property GotFocusSelectedText As Boolean
    Public Property BackColorChange As Boolean
    Public Property LabelColorChange As Boolean
    Public Property GotFocusColor As Color = SystemColors.Info
    Public Property GotFocus_LabelColor As Color = Color.Blue
    Public Property GotFocus_ComboBoxColor As Color = SystemColors.Info
    Public Property TextBoxForColor As Color = SystemColors.WindowText
    ''' <summary>フォーカスを失ったときの背景色（未設定なら元の色）</summary>
    Public Property LostFocusColor As Color = Color.Empty
    ''' <summary>フォーカスを失ったとき入力内容を整える（日付・郵便番号・他テキスト変換）</summary>
    Public Property LostFocusDataChange As Boolean
    ''' <summary>日付が空のままフォーカスを失ったら今日にする</summary>
    Public Property NullDayChangeNow As Boolean
    Public Property ChangeOtherTextString As Boolean
    ''' <summary>他テキストが空のときだけ書き込む</summary>
    Public Property ChangeOtherTextNotInputString As Boolean
    Public Property OtherTextChangeStyle As NSD_TEXT_CHANGE_OTHER_TEXT_STYLE = NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange
    Public Property RunButton As NSD_TEXT_BUTTON = NSD_TEXT_BUTTON.RUN_NOTHING
    ''' <summary>ヘルプキーでボタンを押すか</summary>
    Public Property RunButtonHelpOnOff As Boolean = True
    Public Property HelpOnKey As Keys = Keys.None
    Public Property HelpStyle As NSD_TEXT_HELP_STYLE = NSD_TEXT_HELP_STYLE.Style_None
    Public Property IME_KanaFilePath As String
    Public Property IndexNo As Integer = -1
    Public Property StyleNo As Integer = -1
#End Region

#Region "フォント"
    Private mStdFont As Font
    Private mStdWidth As Integer
    Private mInputFont As Font

    ''' <summary>入力時にテキストボックスの幅を文字サイズに合わせる</summary>
    Public Property InputTextChangeWidth As Boolean
    Public Property InputTextSize As NSD_TEXT_INPUT_TEXT_SIZE = NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL
    ''' <summary>文字サイズごとの幅の比率（SIZE_NORMAL = 1）</summary>
    Public Property FontSizeRate As Single()
    ''' <summary>フォーカスを失ったら標準の文字サイズに戻す</summary>
    Public Property LostFocusSizeReturn As Boolean

    ''' <summary>入力時のフォント（設定するとすぐテキストボックスに使う）</summary>
    Public Property SetInputFont As Font
        Get
            Return mInputFont
        End Get
        Set(value As Font)
            mInputFont = value
            If mTextBox IsNot Nothing AndAlso value IsNot Nothing Then mTextBox.Font = value
        End Set
    End Property

    ''' <summary>今のフォントと幅を標準として覚え直す</summary>
    Public Sub ResetStdFont()
        If mTextBox Is Nothing Then Exit Sub
        mStdFont = mTextBox.Font
        mStdWidth = mTextBox.Width
    End Sub

    Private Function GetSizeRate() As Single
        If FontSizeRate Is Nothing OrElse InputTextSize < 0 OrElse InputTextSize >= FontSizeRate.Length Then Return 1
        Return If(FontSizeRate(InputTextSize) > 0, FontSizeRate(InputTextSize), 1)
    End Function

    Private Sub ApplyInputSize()
        If mTextBox Is Nothing OrElse mStdFont Is Nothing Then Exit Sub
        Dim Rate As Single = GetSizeRate()
        If mInputFont IsNot Nothing Then
            mTextBox.Font = mInputFont
        ElseIf Rate <> 1 Then
            mTextBox.Font = New Font(mStdFont.FontFamily, mStdFont.Size * Rate, mStdFont.Style)
        End If
        If InputTextChangeWidth Then mTextBox.Width = CInt(mStdWidth * Rate)
    End Sub

    Private Sub ReturnStdSize()
        If mTextBox Is Nothing OrElse mStdFont Is Nothing Then Exit Sub
        mTextBox.Font = mStdFont
        If InputTextChangeWidth Then mTextBox.Width = mStdWidth
    End Sub
#End Region

#Region "色"
    Private mBackColor As Color
    Private mForeColor As Color
    Private mComboBackColor As Color
    Private mColored As Boolean = False

    ''' <summary>フォーカスがある(True)／ない(False)ときの色にする</summary>
    Public Sub ChangeColor(ByVal BlnVal_GotFocus As Boolean)
        If mTextBox Is Nothing Then Exit Sub
        If BlnVal_GotFocus Then
            If Not mColored Then
                mBackColor = mTextBox.BackColor
                mForeColor = mTextBox.ForeColor
            End If
            mColored = True
            If BackColorChange Then mTextBox.BackColor = GotFocusColor
            mTextBox.ForeColor = TextBoxForColor
        Else
            If mColored OrElse LostFocusColor <> Color.Empty Then
                mTextBox.BackColor = If(LostFocusColor <> Color.Empty, LostFocusColor, mBackColor)
                mTextBox.ForeColor = mForeColor
            End If
            mColored = False
        End If
        If LabelColorChange Then
            If SetLabel IsNot Nothing Then SetLabelColor(SetLabel, BlnVal_GotFocus)
            For i As Integer = 0 To mLabelList.Count - 1
                If mLabelColorList(i) Then SetLabelColor(CType(mLabelList(i), Control), BlnVal_GotFocus)
            Next
        End If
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
#End Region

#Region "入力規則"
    ''' <summary>その文字を入力できるか</summary>
    Private Function IsInputChar(ByVal Ch As Char) As Boolean
        If Char.IsControl(Ch) Then Return True
        If SelectKeyCodes IsNot Nothing AndAlso SelectKeyCodes.Length > 0 Then
            Return Array.IndexOf(SelectKeyCodes, CType(AscW(Ch), Keys)) >= 0
        End If
        Select Case InputString
            Case INPUT_STRING.Number
                Return Ch >= "0"c AndAlso Ch <= "9"c
            Case INPUT_STRING.Number2
                Return (Ch >= "0"c AndAlso Ch <= "9"c) OrElse "-.".IndexOf(Ch) >= 0
            Case INPUT_STRING.Money
                Return (Ch >= "0"c AndAlso Ch <= "9"c) OrElse "-,".IndexOf(Ch) >= 0
            Case INPUT_STRING.DateNo
                Return (Ch >= "0"c AndAlso Ch <= "9"c) OrElse "/: ".IndexOf(Ch) >= 0
            Case INPUT_STRING.ZipCode
                Return (Ch >= "0"c AndAlso Ch <= "9"c) OrElse Ch = "-"c
            Case INPUT_STRING.TelNo
                Return (Ch >= "0"c AndAlso Ch <= "9"c) OrElse "-()+".IndexOf(Ch) >= 0
            Case INPUT_STRING.EMailAddress
                Return AscW(Ch) < 128 AndAlso (Char.IsLetterOrDigit(Ch) OrElse "@._-+".IndexOf(Ch) >= 0)
            Case INPUT_STRING.Alphabet
                Return AscW(Ch) < 128 AndAlso Char.IsLetter(Ch)
            Case INPUT_STRING.SelectCode
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>全角の英数記号を半角にする（規則のある入力のみ）</summary>
    Private Function ToNarrow(ByVal Ch As Char) As Char
        Dim Code As Integer = AscW(Ch)
        If Code >= &HFF01 AndAlso Code <= &HFF5E Then Return ChrW(Code - &HFEE0)
        Return Ch
    End Function

    Private Sub mTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles mTextBox.KeyPress
        If mTextBox.ReadOnly Then Exit Sub
        Dim Ch As Char = e.KeyChar
        If InputString <> INPUT_STRING.ALL AndAlso InputString <> INPUT_STRING.Auto Then Ch = ToNarrow(Ch)
        If Not IsInputChar(Ch) Then
            e.Handled = True
            Exit Sub
        End If
        If Char.IsControl(Ch) Then Exit Sub
        If SelectKeyCodes IsNot Nothing AndAlso SelectKeyCodes.Length > 0 Then
            'コードは一文字で置き換える
            mTextBox.Text = Ch
            mTextBox.SelectAll()
            e.Handled = True
        ElseIf Ch <> e.KeyChar Then
            e.KeyChar = Ch
        End If
    End Sub

    ''' <summary>フォーカスを失ったときの入力内容の整形</summary>
    Private Sub ChangeLostFocusData()
        Dim Str As String = mTextBox.Text
        Select Case InputString
            Case INPUT_STRING.DateNo
                If String.IsNullOrEmpty(Str) OrElse Str.Trim.Length = 0 Then
                    If NullDayChangeNow Then mTextBox.Text = Date.Today.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
                Else
                    Dim Dt As Date
                    Dim Digits As String = Str.Trim
                    If Digits.Length = 8 AndAlso IsNumeric(Digits) Then Digits = Digits.Substring(0, 4) & "/" & Digits.Substring(4, 2) & "/" & Digits.Substring(6, 2)
                    If Date.TryParse(Digits, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Dt) Then
                        mTextBox.Text = Dt.ToString(If(Dt.TimeOfDay.Ticks = 0, "yyyy/MM/dd", "yyyy/MM/dd HH:mm"), Globalization.CultureInfo.InvariantCulture)
                    End If
                End If
            Case INPUT_STRING.ZipCode
                If Str IsNot Nothing AndAlso Str.Length = 7 AndAlso Str.IndexOf("-"c) < 0 Then
                    mTextBox.Text = Str.Substring(0, 3) & "-" & Str.Substring(3)
                End If
        End Select

        If ChangeOtherTextString AndAlso SetOtherTextBox IsNot Nothing Then
            If ChangeOtherTextNotInputString AndAlso Not String.IsNullOrEmpty(SetOtherTextBox.Text) Then Exit Sub
            Select Case OtherTextChangeStyle
                Case NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NameToFurigana, NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_CorporationToFurigana
                    If Not String.IsNullOrEmpty(mTextBox.Text) Then SetOtherTextBox.Text = ToFurigana(mTextBox.Text)
            End Select
        End If
    End Sub

    ''' <summary>フリガナの代わり：ひらがなをカタカナにし、他の文字はそのまま</summary>
    Private Shared Function ToFurigana(ByVal Str As String) As String
        Dim Chars() As Char = Str.ToCharArray
        For i As Integer = 0 To Chars.Length - 1
            If AscW(Chars(i)) >= &H3041 AndAlso AscW(Chars(i)) <= &H3096 Then Chars(i) = ChrW(AscW(Chars(i)) + &H60)
        Next
        Return New String(Chars)
    End Function
#End Region

#Region "テキストボックスのイベント"
    Private Sub mTextBox_GotFocus(sender As Object, e As EventArgs) Handles mTextBox.GotFocus
        ApplyInputSize()
        ChangeColor(True)
        If SetToolStripStatusLabel IsNot Nothing Then SetToolStripStatusLabel.Text = InputCustomMsg
        If SetToolStripStatusLabel2 IsNot Nothing Then SetToolStripStatusLabel2.Text = InputCustomMsg2
        If GotFocusSelectedText Then mTextBox.SelectAll()
        RaiseEvent Event_TextGotFocus(Me, e)
    End Sub

    Private Sub mTextBox_LostFocus(sender As Object, e As EventArgs) Handles mTextBox.LostFocus
        If LostFocusDataChange Then ChangeLostFocusData()
        If LostFocusSizeReturn Then ReturnStdSize()
        ChangeColor(False)
        RaiseEvent Event_TextLostFocus(Me, e)
    End Sub

    Private Sub mTextBox_TextChanged(sender As Object, e As EventArgs) Handles mTextBox.TextChanged
        'コンボボックスは番号(インデックス)で選ぶ
        If mComboBox IsNot Nothing Then
            Dim No As Integer
            If Integer.TryParse(mTextBox.Text, No) AndAlso No >= 0 AndAlso No < mComboBox.Items.Count Then
                If mComboBox.SelectedIndex <> No Then mComboBox.SelectedIndex = No
            End If
        End If
        RaiseEvent Event_TextChanged(Me, e)
    End Sub

    Private Sub mTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles mTextBox.KeyDown
        If HelpOnKey <> Keys.None AndAlso e.KeyData = HelpOnKey AndAlso RunButtonHelpOnOff Then
            If mButton IsNot Nothing AndAlso mButton.Enabled Then
                mButton.PerformClick()
                e.Handled = True
            ElseIf SetDialogForm IsNot Nothing Then
                ShowDialogForm()
                e.Handled = True
            End If
        End If
        RaiseEvent Event_TextKeyDown(Me, e)
    End Sub

    Private Sub mTextBox_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles mTextBox.PreviewKeyDown
        RaiseEvent Event_TextPreviewKeyDown(Me, e)
    End Sub
#End Region

#Region "ボタン・コンボボックスのイベント"
    Private Sub mButton_Click(sender As Object, e As EventArgs) Handles mButton.Click
        Select Case RunButton
            Case NSD_TEXT_BUTTON.RUN_WebBrowser
                Dim Url As String = If(mTextBox Is Nothing, Nothing, mTextBox.Text.Trim)
                If String.IsNullOrEmpty(Url) Then Exit Sub
                If Url.IndexOf("://", StringComparison.Ordinal) < 0 Then Url = "http://" & Url
                OpenAddress(Url)
            Case NSD_TEXT_BUTTON.RUN_MAIL
                Dim Mail As String = If(mTextBox Is Nothing, Nothing, mTextBox.Text.Trim)
                If String.IsNullOrEmpty(Mail) Then Exit Sub
                OpenAddress("mailto:" & Mail)
            Case NSD_TEXT_BUTTON.RUN_CHANGE_NAME_TO_FURIGANA
                If mTextBox Is Nothing OrElse mChangeGetTextBox Is Nothing Then Exit Sub
                Dim Kana As New List(Of String)
                For Each Src As NSDTextBox In mChangeGetTextBox
                    If Src IsNot Nothing AndAlso Src.SetTextBox IsNot Nothing AndAlso Not String.IsNullOrEmpty(Src.SetTextBox.Text) Then
                        Kana.Add(ToFurigana(Src.SetTextBox.Text))
                    End If
                Next
                mTextBox.Text = String.Join(" ", Kana)
            Case Else
                If SetDialogForm IsNot Nothing Then ShowDialogForm()
        End Select
    End Sub

    ''' <summary>アドレスを既定のブラウザ・メーラーで開く</summary>
    Private Sub OpenAddress(ByVal StrVal_Address As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                Process.Start(New ProcessStartInfo(StrVal_Address) With {.UseShellExecute = True})
            Else
                Process.Start("xdg-open", """" & StrVal_Address.Replace("\"c, IO.Path.DirectorySeparatorChar) & """")
            End If
        Catch ex As Exception
            MessageBox.Show(StrVal_Address & " を開けませんでした。" & vbCrLf & ex.Message, "NSDTextBox",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>ダイアログフォーム（ヘルプリスト・カレンダー）を開く</summary>
    Private Sub ShowDialogForm()
        Dim Dlg As Form = SetDialogForm
        If HelpStyle = NSD_TEXT_HELP_STYLE.Style_HelpList Then
            'ヘルプリストは Tag を呼出元として結果イベントを返す
            Dlg.Tag = Me
            Dlg.ShowDialog()
        ElseIf TypeOf Dlg.Tag Is NSDCalendar.NSDCalendar.NSDMonthCalendar Then
            Dim Cal As NSDCalendar.NSDCalendar.NSDMonthCalendar = CType(Dlg.Tag, NSDCalendar.NSDCalendar.NSDMonthCalendar)
            Dim Dt As Date
            If mTextBox IsNot Nothing AndAlso Date.TryParse(mTextBox.Text, Dt) Then Cal.SetDate(Dt)
            If Dlg.ShowDialog() = DialogResult.OK AndAlso mTextBox IsNot Nothing Then
                mTextBox.Text = Cal.SelectionStart.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
            End If
        Else
            Dlg.ShowDialog()
        End If
        RaiseEvent Event_SubFormClose(Me)
        If mTextBox IsNot Nothing AndAlso mTextBox.CanFocus Then mTextBox.Focus()
    End Sub

    Private Sub mButton_GotFocus(sender As Object, e As EventArgs) Handles mButton.GotFocus
        RaiseEvent Event_ButtonGotFocus(Me, e)
    End Sub

    Private Sub mButton_LostFocus(sender As Object, e As EventArgs) Handles mButton.LostFocus
        RaiseEvent Event_ButtonLostFocus(Me, e)
    End Sub

    Private Sub mComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mComboBox.SelectedIndexChanged
        If mTextBox IsNot Nothing AndAlso mComboBox.SelectedIndex >= 0 Then
            mTextBox.Text = mComboBox.SelectedIndex.ToString
        End If
    End Sub

    Private Sub mComboBox_GotFocus(sender As Object, e As EventArgs) Handles mComboBox.GotFocus
        mComboBackColor = mComboBox.BackColor
        If BackColorChange Then mComboBox.BackColor = GotFocus_ComboBoxColor
    End Sub

    Private Sub mComboBox_LostFocus(sender As Object, e As EventArgs) Handles mComboBox.LostFocus
        If BackColorChange Then mComboBox.BackColor = mComboBackColor
    End Sub
#End Region

    ''' <summary>結び付けたコントロールを放す</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        mTextBox = Nothing
        mButton = Nothing
        mComboBox = Nothing
        SetLabel = Nothing
        SetOtherTextBox = Nothing
        SetDialogForm = Nothing
        mLabelList.Clear()
        mLabelColorList.Clear()
        mLabelForeColor.Clear()
        mChangeGetTextBox = Nothing
    End Sub

End Class
