' Carries preview data from the caller to a preview handler and back. NSDPrintPreviewEventArgs is
' built with the data style to show, the current preview image number, the layout information and
' the setting information. The first two are read-only, while the layout, the settings and the two
' error fields can be replaced by a handler. SettingCheckErr starts as False and
' SettingCheckErrItem as Nothing, so a handler can report that data setting stopped on an error
' and name the item. The NSDPrintPreviewShow delegate takes its argument ByRef, so a handler may
' even hand back a different object.
Partial Public Class NSDClass
    ''' <summary>
    ''' Mdl_PrinterInfo 拡張クラス
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class NSD_PrinterInfo
        ''' <summary>
        ''' プレビュー表示キック(イベントTempClass)
        ''' </summary>
        ''' <remarks></remarks>
        Public Class NSDPrintPreviewEventArgs
            Inherits EventArgs

            '   此方で利用する変数

            ''' <summary>
            ''' プレビュー表示種別
            ''' </summary>
            ''' <remarks></remarks>
            Private IntCls_PreviewShowDataStyle As NSD_PrintPreview_ShowDataStyle = NSD_PrintPreview_ShowDataStyle.Data_Sample
            Private Cls_PrinterPrintInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing
            Private Cls_PrinterSetting As NSDPrinterInfo.SettingInfo = Nothing

            ''' <summary>
            ''' 現在表示中のプレビュー画像番号
            ''' </summary>
            ''' <remarks></remarks>
            Private IntCls_PriviewPictureNo As Integer = 0

            ''' <summary>
            ''' データセットでエラーを検知しイベント処理を止めたときに立てる　
            ''' </summary>
            ''' <remarks></remarks>
            Private BlnCls_SettingCheckErr As Boolean = False

            ''' <summary>
            ''' データセットでエラーが発生した場合そのエラー項目名を設定しておく
            ''' </summary>
            ''' <remarks></remarks>
            Private StrCls_SettingCheckErrItem As String = Nothing

            ''' <summary>
            ''' 渡された数値をイベントクラスに渡す
            ''' </summary>
            ''' <param name="IntVal_PSDS">プレビュー表示種別</param>
            ''' <param name="IntVal_PPNo">プレビュー表示画面No</param>
            ''' <param name="ClsRef_PrinterPrintInfo">プリンタ情報など</param>
            ''' <param name="ClsRef_PrinterSetting">業務設定を含むデータセット</param>
            ''' <remarks></remarks>
            Public Sub New(ByVal IntVal_PSDS As NSD_PrintPreview_ShowDataStyle, ByVal IntVal_PPNo As Integer, ByRef ClsRef_PrinterPrintInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo, ByRef ClsRef_PrinterSetting As NSDPrinterInfo.SettingInfo)
                Try
                    IntCls_PreviewShowDataStyle = IntVal_PSDS

                    IntCls_PriviewPictureNo = IntVal_PPNo
                    Cls_PrinterPrintInfo = ClsRef_PrinterPrintInfo
                    Cls_PrinterSetting = ClsRef_PrinterSetting

                Catch ex As Exception

                End Try
            End Sub

            ''' <summary>
            ''' プレビュー表示種別
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property PreviewShowDataStyle() As NSD_PrintPreview_ShowDataStyle
                Get
                    Return (IntCls_PreviewShowDataStyle)
                End Get
            End Property

            ''' <summary>
            ''' 現在表示中のプレビュー画像番号
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public ReadOnly Property PriviewPictureNo() As Integer
                Get
                    Return (IntCls_PriviewPictureNo)
                End Get
            End Property

            ''' <summary>
            ''' プリンタ情報など
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property PrinterPrintInfo() As NSDPrinterPrintInfo.NSD_P_LayoutInfo
                Get
                    Return (Cls_PrinterPrintInfo)
                End Get
                Set(value As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
                    Cls_PrinterPrintInfo = value
                End Set
            End Property

            ''' <summary>
            ''' プリンタ情報および業務設定
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property PrinterSetting() As NSDPrinterInfo.SettingInfo
                Get
                    Return (Cls_PrinterSetting)
                End Get
                Set(value As NSDPrinterInfo.SettingInfo)
                    Cls_PrinterSetting = value
                End Set
            End Property

            ''' <summary>
            ''' データセットでエラーを検知しイベント処理を止めたときに立てる
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property SettingCheckErr() As Boolean
                Get
                    Return (BlnCls_SettingCheckErr)
                End Get
                Set(value As Boolean)
                    BlnCls_SettingCheckErr = value
                End Set
            End Property

            ''' <summary>
            ''' データセットでエラーが発生した場合そのエラー項目名を設定しておく
            ''' </summary>
            ''' <value></value>
            ''' <returns></returns>
            ''' <remarks></remarks>
            Public Property SettingCheckErrItem() As String
                Get
                    Return (StrCls_SettingCheckErrItem)
                End Get
                Set(value As String)
                    StrCls_SettingCheckErrItem = value
                End Set
            End Property

        End Class

        ''' <summary>
        ''' プレビュー表示時の呼び出しデリゲート
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        ''' <remarks></remarks>
        Public Delegate Sub NSDPrintPreviewShow(ByVal sender As Object, ByRef e As NSDPrintPreviewEventArgs)

    End Class
End Class
