' Stand-in for the maker's sort library NSDSort: an item that carries an Int32 sort key and the
' object it stands for. Written from the caller (002 Dialog_SettingReadDataStyle); only the members
' it uses.
Namespace NSDSort

    ''' <summary>
    ''' Int32のキーで並べる項目
    ''' </summary>
    Public Class Item_Int32Sort

        Private IntCls_Key As Integer

        ''' <summary>並べる対象のオブジェクト</summary>
        Public Property Data As Object

        Public Sub New(ByVal IntVal_Key As Integer, ByVal ObjVal_Data As Object)
            IntCls_Key = IntVal_Key
            Data = ObjVal_Data
        End Sub

    End Class

End Namespace
