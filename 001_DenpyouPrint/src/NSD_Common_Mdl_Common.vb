Option Explicit On

Namespace Global.NSD_Common

    ''' <summary>
    ''' コントロールの拡張メソッド(Imports NSD_Common.Mdl_Common で使う)
    ''' </summary>
    ''' <remarks></remarks>
    Module Mdl_Common

        ''' <summary>
        ''' 機能      : コントロールの利用可能・表示を切り替える(DenpyouPrint.Mdl_Common.SetCtrlEnabledVisibleと同じ)
        ''' </summary>
        ''' <param name="CtrlVal_Ctrl">実行コントロール</param>
        ''' <param name="BlnVal_TrueOrFlase">処理内容 True false</param>
        <System.Runtime.CompilerServices.Extension()>
        Public Sub SetCtrlEnabledVisible(ByVal CtrlVal_Ctrl As System.Windows.Forms.Control, ByVal BlnVal_TrueOrFlase As Boolean)
            Global.DenpyouPrint.Mdl_Common.SetCtrlEnabledVisible(CtrlVal_Ctrl, BlnVal_TrueOrFlase)
        End Sub

    End Module

End Namespace
