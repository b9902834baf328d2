' Places a form when it starts. SetPosition with POSITION_CENTER, the only value, centres the form
' on its owner if it has one, otherwise inside its parent form, otherwise on the primary screen.
' It returns True unless an exception occurs, and it also returns True without moving anything for
' a Nothing form or any other position value.
Option Explicit On
Option Strict On

Partial Public Class NSDClass
    ''' <summary>
    ''' スタート時のウィンドウ位置修正クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_WindowsStartPosition
        Implements IDisposable

        Public Enum NSD_FORM_START_POSITION
            ''' <summary>
            ''' 中央位置調整
            ''' </summary>
            ''' <remarks></remarks>
            POSITION_CENTER = 0
        End Enum

        Public Sub New()
            Try

            Catch ex As Exception

            End Try
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Try

            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 要求されたポジション調整を行う
        ''' </summary>
        ''' <param name="Ref_Form">開始に利用するフォーム</param>
        ''' <param name="IntVal_Position">開始位置指定</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetPosition(ByRef Ref_Form As Form _
                                    , Optional ByVal IntVal_Position As NSD_FORM_START_POSITION = NSD_FORM_START_POSITION.POSITION_CENTER _
                                    ) As Boolean
            Dim RtnBln As Boolean = False

            Try
                Select Case IntVal_Position
                    Case NSD_FORM_START_POSITION.POSITION_CENTER
                        '   フォームの位置設定
                        If Ref_Form IsNot Nothing Then
                            ' For an owner, the offset is added to the owner's screen location.
                            ' For example, an owner at (100,50) sized 800×600 and a 400×300 form
                            ' give (300,200). Integer division truncates odd differences.
                            If Ref_Form.Owner Is Nothing Then
                                '   親フォームがない
                                If Ref_Form.ParentForm Is Nothing Then
                                    '   表示している全体の中央位置にする。
                                    Ref_Form.SetDesktopLocation((My.Computer.Screen.Bounds.Width - Ref_Form.Width) \ 2, (My.Computer.Screen.Bounds.Height - Ref_Form.Height) \ 2)
                                Else
                                    ' Location here is relative to the parent, so only half the
                                    ' size difference is used and the parent's own position is
                                    ' ignored.
                                    Ref_Form.Location = New Point((Ref_Form.ParentForm.Width - Ref_Form.Width) \ 2, (Ref_Form.ParentForm.Height - Ref_Form.Height) \ 2)
                                End If
                            Else
                                Ref_Form.Location = New Point(Ref_Form.Owner.Location.X + (Ref_Form.Owner.Width - Ref_Form.Width) \ 2, Ref_Form.Owner.Location.Y + (Ref_Form.Owner.Height - Ref_Form.Height) \ 2)
                            End If
                        End If
                    ' Any other value moves nothing and still returns True.
                    Case Else

                End Select

                RtnBln = True
            Catch ex As Exception

            End Try

            Return (RtnBln)
        End Function


    End Class
End Class
