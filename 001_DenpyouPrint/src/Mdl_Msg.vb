' Shows message boxes whose title comes from the caller, from a title set elsewhere in the
' program, or from the assembly's title attribute. Short single-line prompts are padded with
' full-width spaces so the box width does not follow the title alone. GetMyAppTitle resolves the
' fallback title. The first NSDMsgBox overload splits the prompt into lines, decides how much
' padding to add and calls MessageBox.Show, with an owner window if one is given. The Control
' overload moves the call onto the control's thread when needed and then runs the first overload.
' Exceptions are swallowed, so callers get Nothing or DialogResult.None instead of an error.
Option Strict On

Imports System.Windows.Forms

Module Mdl_Msg


    ''' <summary>
    ''' ボックスタイトルに表示するのに適切なタイトル名を取得する
    ''' </summary>
    ''' <returns>正常 - 取得されたボックスタイトル
    ''' 　　　　　- 異常 - ""</returns>
    Public Function GetMyAppTitle() As String

        Dim objAssmTitle As System.Reflection.AssemblyTitleAttribute

        GetMyAppTitle = CStr(Nothing)

        Try

            ' A title stored through SetMsgAppTitleName wins whenever IsNullOrEmpty_Trim does not
            ' report it as empty, and Exit Try then skips the assembly lookup.
            If IsNullOrEmpty_Trim(StrPub_MsgAppTitleName) = False Then
                GetMyAppTitle = StrPub_MsgAppTitleName
                Exit Try
            End If

            ' Falls back to the executing assembly's AssemblyTitleAttribute. If that attribute is
            ' absent, the cast yields Nothing, reading Title throws, and the catch leaves the
            ' result as Nothing rather than an empty string.
            objAssmTitle = CType(Attribute.GetCustomAttribute(System.Reflection.Assembly.GetExecutingAssembly(), GetType(System.Reflection.AssemblyTitleAttribute)), System.Reflection.AssemblyTitleAttribute)

            GetMyAppTitle = objAssmTitle.Title

        Catch ex As Exception

        End Try

    End Function

    Public Delegate Sub SetMsgBox_Invoke(ByVal Prompt As Object, ByVal Buttons As System.Windows.Forms.MessageBoxButtons, ByVal Title As Object, ByVal IconNo As System.Windows.Forms.MessageBoxIcon, ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton, ByVal W_onwer As System.Windows.Forms.IWin32Window)

    ''' <summary>
    ''' Title is tested only for Nothing, so an empty string counts as a given title and is shown
    ''' as-is. Any exception in the body makes the function return DialogResult.None without a box.
    ''' </summary>
    Public Function NSDMsgBox(ByVal Prompt As Object, Optional ByVal Buttons As System.Windows.Forms.MessageBoxButtons = System.Windows.Forms.MessageBoxButtons.OK, Optional ByVal Title As Object = Nothing, Optional ByVal IconNo As System.Windows.Forms.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.None, Optional ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton = System.Windows.Forms.MessageBoxDefaultButton.Button1, Optional ByVal W_onwer As System.Windows.Forms.IWin32Window = Nothing) As System.Windows.Forms.DialogResult

        Dim StrTitle As String
        Dim StrPrompt As String
        Dim StrCnvPrompt As String
        Dim AryStrPrompt() As String
        Dim BlnNewLineExist As Boolean
        Dim objMsgBoxResult As System.Windows.Forms.DialogResult = DialogResult.None
        Dim StrEachPromptCheck As String
        Dim AddSpaceIdx As Integer
        Dim AddSpaceLp As Integer
        Dim StrPromptAddSpace As String
        Dim StrCnvPromptAddSpace As String
        Dim AryStrPromptAddSpace() As String
        Dim StrEachPromptAddSpaceCheck As String
        Dim AddSpaceTitleIdx As Integer
        Dim AddSpaceTitleLp As Integer

        Try

            StrTitle = CStr(Nothing)
            If Title IsNot Nothing Then
                StrTitle = CStr(Title)
            End If

            If StrTitle Is Nothing Then

                ' タイトルが指定されていない場合

                StrPrompt = CStr(Prompt)
                StrCnvPrompt = StrPrompt
                ' CRLF is folded first so a Windows line break counts once, and lone CR is folded
                ' next. Splitting on LF then gives one entry per visible line, and a trailing
                ' break gives an empty last entry.
                StrCnvPrompt = StrCnvPrompt.Replace(vbCrLf, vbLf)
                StrCnvPrompt = StrCnvPrompt.Replace(ControlChars.Cr, ControlChars.Lf)
                AryStrPrompt = StrCnvPrompt.Split(ControlChars.Lf)

                ' 存在する行のテキスト長がタイトルより長い場合メッセージボックスのサイズは調整されるので
                ' 改行が存在するか調べる
                BlnNewLineExist = False
                ' Padding is skipped as soon as any line is at least as long as the title; despite
                ' the flag's name, the test is on length only. GetMyAppTitle is evaluated again on
                ' each pass.
                For Each StrEachPromptCheck In AryStrPrompt
                    If StrEachPromptCheck.Length >= GetMyAppTitle.Length Then
                        ' 改行が存在する
                        BlnNewLineExist = True
                        Exit For
                    End If
                Next

                ' This branch runs only when every line is shorter than the title, so the title
                ' length minus the last line's length is at least 1. Example: a 10-character title
                ' and the prompt "OK" give 8 spaces, or 8 - 5 = 3 with an icon.
                If BlnNewLineExist = False Then

                    ' 改行が存在しない(１行)場合、メッセージの長さがタイトルの長さより２文字短いとメッセージボックスの幅が大きくなってしまうので
                    ' 表示したい長さにする為に文字数の差の分スペースでパディングする

                    AddSpaceIdx = GetMyAppTitle.Length - AryStrPrompt(AryStrPrompt.Length - 1).Length

                    ' アイコンが存在する場合は下記のAddSpaceLpの分アイコン分のスペース場所が大きくなってしまうのでその分調整する
                    If IconNo <> MessageBoxIcon.None Then
                        AddSpaceIdx = AddSpaceIdx - 5
                    End If

                    ' A count of zero or less adds nothing. The spaces go onto StrPrompt, not the
                    ' normalized copy, so the caller's own line breaks are kept and only the last
                    ' line grows.
                    If AddSpaceIdx > 0 Then
                        For AddSpaceLp = 0 To AddSpaceIdx - 1
                            StrPrompt = StrPrompt + "　"
                        Next
                    End If
                End If

                ' Both calls show the same padded text and fallback title; only the owner differs.
                If W_onwer Is Nothing Then
                    objMsgBoxResult = MessageBox.Show(StrPrompt, GetMyAppTitle, Buttons, IconNo, DefaultButton)
                Else
                    objMsgBoxResult = MessageBox.Show(W_onwer, StrPrompt, GetMyAppTitle, Buttons, IconNo, DefaultButton)
                End If

            Else

                ' タイトルが指定されている場合

                StrPromptAddSpace = CStr(Prompt)

                ' Uses the same normalization and padding as the branch above, but measured
                ' against the caller's title instead of GetMyAppTitle.
                StrCnvPromptAddSpace = CStr(Prompt)

                StrCnvPromptAddSpace = StrCnvPromptAddSpace.Replace(vbCrLf, vbLf)

                StrCnvPromptAddSpace = StrCnvPromptAddSpace.Replace(vbCr, vbLf)

                AryStrPromptAddSpace = StrCnvPromptAddSpace.Split(ControlChars.Lf)

                ' 存在する行のテキスト長がタイトルより長い場合メッセージボックスのサイズは調整されるので
                ' 改行が存在するか調べる
                BlnNewLineExist = False

                For Each StrEachPromptAddSpaceCheck In AryStrPromptAddSpace
                    ' An empty given title makes every line long enough, so no padding is ever
                    ' added in that case.
                    If StrEachPromptAddSpaceCheck.Length >= StrTitle.Length Then
                        ' 改行が存在する
                        BlnNewLineExist = True
                        Exit For
                    End If
                Next

                If BlnNewLineExist = False Then

                    ' 改行が存在しない(１行)場合、メッセージの長さがタイトルの長さより２文字短いとメッセージボックスの幅が大きくなってしまうので
                    ' 表示したい長さにする為に文字数の差の分スペースでパディングする
                    AddSpaceTitleIdx = StrTitle.Length - AryStrPromptAddSpace(AryStrPromptAddSpace.Length - 1).Length

                    ' アイコンが存在する場合は下記のAddSpaceLpの分アイコン分のスペース場所が大きくなってしまうのでその分調整する
                    If IconNo <> MessageBoxIcon.None Then
                        AddSpaceTitleIdx = AddSpaceTitleIdx - 5
                    End If

                    If AddSpaceTitleIdx > 0 Then
                        For AddSpaceTitleLp = 0 To AddSpaceTitleIdx - 1
                            StrPromptAddSpace = StrPromptAddSpace + "　"
                        Next
                    End If

                End If

                If W_onwer Is Nothing Then
                    objMsgBoxResult = MessageBox.Show(StrPromptAddSpace, StrTitle, Buttons, IconNo, DefaultButton)
                Else
                    objMsgBoxResult = MessageBox.Show(W_onwer, StrPromptAddSpace, StrTitle, Buttons, IconNo, DefaultButton)
                End If

            End If

        Catch ex As Exception

        End Try

        ' None is also returned when an exception stopped the box from appearing.
        Return objMsgBoxResult

    End Function

    Public Function NSDMsgBox(ByVal Val_Ctrl As System.Windows.Forms.Control, ByVal Prompt As Object, Optional ByVal Buttons As System.Windows.Forms.MessageBoxButtons = System.Windows.Forms.MessageBoxButtons.OK, Optional ByVal Title As Object = Nothing, Optional ByVal IconNo As System.Windows.Forms.MessageBoxIcon = System.Windows.Forms.MessageBoxIcon.None, Optional ByVal DefaultButton As System.Windows.Forms.MessageBoxDefaultButton = System.Windows.Forms.MessageBoxDefaultButton.Button1, Optional ByVal W_onwer As System.Windows.Forms.IWin32Window = Nothing) As System.Windows.Forms.DialogResult

        Dim StrCompPrompt As String
        Dim StrCompTitle As String

        NSDMsgBox = System.Windows.Forms.DialogResult.None

        Try

            ' When the caller is not on the thread that owns Val_Ctrl, the box is shown on the
            ' owner's thread; Invoke blocks until the user closes it and passes the result back. A
            ' Nothing control throws here and the result stays None.
            If Val_Ctrl.InvokeRequired = True Then
                ' Prompt and Title are converted to String before crossing threads. Nothing stays
                ' Nothing, so the title fallback still applies on the other side.
                StrCompPrompt = CStr(Nothing)
                If Prompt IsNot Nothing Then
                    StrCompPrompt = CStr(Prompt)
                End If
                StrCompTitle = CStr(Nothing)
                If Title IsNot Nothing Then
                    StrCompTitle = CStr(Title)
                End If
                ' The six-parameter Func signature binds AddressOf to the first overload, not to
                ' this one, so the call does not recurse.
                NSDMsgBox = CType(Val_Ctrl.Invoke(New Func(Of Object, MessageBoxButtons, Object, MessageBoxIcon, MessageBoxDefaultButton, IWin32Window, DialogResult)(AddressOf NSDMsgBox), StrCompPrompt, Buttons, StrCompTitle, IconNo, DefaultButton, W_onwer), System.Windows.Forms.DialogResult)
            Else
                ' When already on the owning thread, the call goes straight to the first overload
                ' with the original objects.
                NSDMsgBox = NSDMsgBox(Prompt, Buttons, Title, IconNo, DefaultButton, W_onwer)
            End If

        Catch ex As Exception

        End Try

    End Function

End Module
