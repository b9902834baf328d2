''' <summary>
''' データマネージャー（メニューは非表示・使用不可のため、画面だけを持つ）
''' </summary>
Public Class Form_DataManager
    Inherits System.Windows.Forms.Form
End Class
