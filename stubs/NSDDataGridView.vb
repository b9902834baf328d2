' Stand-in for the maker's control library NSDDataGridView (NSDDataGridView.dll): a DataGridView.
' Written from the callers (Dialog_ReadOtherSystemData and Mdl_Common.Init_PGControl); only the
' members they use.
Namespace NSDDataGridView

    Public Class NSDDataGridView
        Inherits DataGridView

        Private mInitNo As String = Nothing

        ''' <summary>ライブラリの使用番号を受け取る</summary>
        Public Sub SetInitNo(ByVal StrVal_No As String)
            mInitNo = StrVal_No
        End Sub

    End Class

End Namespace
