' Stand-in for the maker's control library NSDListView (NSDListView.dll): a ListView with a
' double-buffer switch. Written from the callers (SFrm_HelpList and Mdl_Common.Init_PGControl);
' only the members they use.
Namespace NSDListView

    Public Class NSDListView
        Inherits ListView

        Private mInitNo As String = Nothing

        ''' <summary>ライブラリの使用番号を受け取る</summary>
        Public Sub SetInitNo(ByVal StrVal_No As String)
            mInitNo = StrVal_No
        End Sub

        ''' <summary>ちらつき防止のダブルバッファ</summary>
        Public Property DBuffered As Boolean
            Get
                Return DoubleBuffered
            End Get
            Set(value As Boolean)
                DoubleBuffered = value
            End Set
        End Property

    End Class

End Namespace
