' Lets the user edit, pattern by pattern, the printer settings used to print a slip: the printer,
' paper source, paper size, orientation, resolution and a few print flags. The caller sets the
' properties before showing the form, above all the setting list and the pattern number. Load
' fills the printer and pattern combo boxes, and selecting a pattern makes its list entry the
' working entry, then pushes its values into the controls through SetPrinter. SetPrinter points
' one PrintDocument at the chosen printer and rebuilds the source, paper and resolution lists from
' it. SetInputData copies the controls back into the working entry on a pattern switch, before the
' layout dialog opens and on OK. The paper search button looks for a printer form that fits the
' run information and adds a user form when none fits; Disposed drops the references the form
' holds.
Imports DenpyouPrint.NSDClass.NSD_PrinterInfo

Public Class Dialog_SetPrinter

#Region " プリンター選択時のシステムフォルダー"
    <System.Runtime.InteropServices.DllImport("shell32.dll")> _
    Public Shared Function SHInvokePrinterCommand( _
        ByVal hwnd As IntPtr, _
        ByVal uAction As Integer, _
        ByVal lpBuf1 As String, _
        ByVal lpBuf2 As String, _
        ByVal fModal As Integer) As Integer
    End Function

    ''' <summary>
    ''' Wraps one printer resolution for the resolution combo box. ToString returns Name, so the box
    ''' shows the label that SetPrinterResolutionsComboBox builds, while Kind, X and Y keep the
    ''' values copied from the printer's PrinterResolution. A new instance is Draft at 0 by 0 with
    ''' no name until that routine fills it.
    ''' </summary>
    Public Class NSD_PrinterResolution
        Public Kind As System.Drawing.Printing.PrinterResolutionKind = Printing.PrinterResolutionKind.Draft
        Public X As Integer = 0
        Public Y As Integer = 0
        Public Name As String = Nothing
        Public Overrides Function ToString() As String
            Return Me.Name
        End Function
    End Class
#End Region

#Region " ユーザー宣言変数 "

    ''' <summary>伝票の名称</summary>
    Private StrCls_DenpyouName As String = Nothing

    ''' <summary>印刷するための調整情報</summary>
    Private Cls_NSDPrinterPrintLayoutInfoList As NSDPrinterPrintInfo.NSD_P_LayoutInfo() = Nothing

    ''' <summary>印刷するための初期調整情報</summary>
    Private Cls_InitPrinterPrintLayoutInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo = Nothing

    ''' <summary>印刷するための設定情報</summary>
    Private Cls_NSDPrinterSettingInfoList As NSDPrinterInfo.SettingInfo() = Nothing

    ''' <summary>選択された設定情報</summary>
    Private Cls_SelectPrinterSettingInfoList As NSDPrinterInfo.SettingInfo = Nothing

    ''' <summary>実行情報 "PrinterInfo.vb"</summary>
    Private Cls_NSDRunInfo As NSDPrinterInfo.RunInfo = Nothing

    ''' <summary>選択されたパターン番号</summary>
    Private IntCls_PatternNo As Integer = 0

    ''' <summary>パターン番号変更不可</summary>
    Private BlnCls_PatternNoLock As Boolean = False

    ''' <summary>起動判定</summary>
    Private Bln_Start As Boolean = False

    ''' <summary>印刷ドキュメント</summary>
    Private Cls_PD As System.Drawing.Printing.PrintDocument = Nothing

    ''' <summary>動的生成用の紙の名称</summary>
    Private StrCls_Create_PaperName As String = Nothing
    ''' <summary>動的生成用の紙の高さ</summary>
    Private SngCls_Create_PaperHeight As Single = 0
    ''' <summary>動的生成用の紙の幅</summary>
    Private SngCls_Create_PaperWidth As Single = 0

    ''' <summary>選択できる最小値</summary>
    Private SngCls_SelectStartValue As Single = 0
    ''' <summary>選択できる最大値</summary>
    Private SngCls_SelectEndValue As Single = 0
    ''' <summary>プリンターの設定中か</summary>
    Private BlnCls_SetPrinterOnOff As Boolean = False

    ''' <summary>情報格納フォルダー 呼出元より受け取る "</summary>
    ''' <remarks>呼出元で「Event_CommandSend」が発生したときに「この呼出元」は"情報格納フォルダー"をセットする必要があります</remarks>
    Private StrCls_InformationFolder As String = Nothing

#End Region

#Region " イベント定義 "

    ''' <summary>プリントページイベント用 "印刷用設定時に使用します"</summary>
    ''' <remarks>
    ''' 　※注意　このコントロールが印刷時に本当にイベント発生へキャストして欲しい場合、
    ''' 　　　　　このコントロールへ表示するフォームの宣言時で[WithEvents]宣言しないとイベント発生へキャストしない
    ''' </remarks>
    Private IntCls_Event_PrintPage As System.Drawing.Printing.PrintPageEventHandler = Nothing

    ''' <summary>プレビューイベント "印刷用設定時に使用します"</summary>
    Private Shared IntCls_Event_PrintPreviewShow As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow = Nothing

    ''' <summary>プレビューイベント "印刷用設定時に使用します"</summary>
    ''' <remarks>
    ''' 　※注意　このコントロールが印刷時に本当にイベント発生へキャストして欲しい場合、
    ''' 　　　　　このコントロールへ表示するフォームの宣言時で[WithEvents]宣言しないとイベント発生へキャストしない
    ''' </remarks>
    Public Shared Event Event_PrintPreviewShow As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow

#End Region

#Region " 伝票の種類 "

    ''' <summary>伝票の種類</summary>
    ''' <remarks>伝票入力からの既定値を取得するのに利用します</remarks>
    Private Int_Kind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND

#End Region

    ''' <summary>
    ''' OK、キャンセルボタンは共通処理です。
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' SetInputData writes the controls into the working entry, which after a pattern switch is
        ' the same object as the list entry at the selected index. When no pattern is selected or
        ' the list is Nothing, the exception is caught here and the dialog still closes with OK.
        Try
            SetInputData(Cls_SelectPrinterSettingInfoList)

            ' Stores a copy of the working entry at the same index, so the list no longer shares
            ' that object with Cls_SelectPrinterSettingInfoList.
            Cls_NSDPrinterSettingInfoList(Cmb_Pattern.SelectedIndex) = CType(Cls_SelectPrinterSettingInfoList.Clone, NSDPrinterInfo.SettingInfo)

        Catch ex As Exception

        End Try

        ' DialogResult is set before Close, so the caller's ShowDialog returns OK whatever
        ' happened in the Try block above.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Cancel writes the controls back nowhere. An entry that SetInputData already updated when
        ' the user switched away from its pattern keeps those values in the list.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "■入力設定項目"

    ''' <summary>伝票の名称 "呼出元より受け取る"</summary>
    Public Property DenpyouName As String
        Get
            Return StrCls_DenpyouName
        End Get
        Set(ByVal value As String)
            StrCls_DenpyouName = value
        End Set
    End Property

    ''' <summary>印刷するためのプリンター印刷調整情報 "PrinterInfo.vb"</summary>
    Public Property PrintLayoutInfoList As NSDPrinterPrintInfo.NSD_P_LayoutInfo()
        Get
            Return Cls_NSDPrinterPrintLayoutInfoList
        End Get
        Set(ByVal value As NSDPrinterPrintInfo.NSD_P_LayoutInfo())
            ' The array is kept by reference. Btn_LayOut_Click replaces it with a copy when the
            ' layout dialog returns OK.
            Cls_NSDPrinterPrintLayoutInfoList = value
        End Set
    End Property

    ''' <summary>印刷するための初期調整情報 "PrinterInfo.vb"</summary>
    Public Property InitPrintLayOutInfo As NSDPrinterPrintInfo.NSD_P_LayoutInfo
        Get
            Return Cls_InitPrinterPrintLayoutInfo
        End Get
        Set(ByVal value As NSDPrinterPrintInfo.NSD_P_LayoutInfo)
            ' Must be set before the layout button is used, because Btn_LayOut_Click clones it.
            ' When it is Nothing the click ends in the catch block without opening the layout
            ' dialog.
            Cls_InitPrinterPrintLayoutInfo = value
        End Set
    End Property

    ''' <summary>印刷するための設定情報 "PrinterInfo.vb"</summary>
    Public Property PrintSettingInfoList As NSDPrinterInfo.SettingInfo()
        Get
            Return Cls_NSDPrinterSettingInfoList
        End Get
        Set(ByVal value As NSDPrinterInfo.SettingInfo())
            ' The array is kept by reference, so elements replaced during editing also show in the
            ' array the caller passed in. Load needs it set to list any pattern at all.
            Cls_NSDPrinterSettingInfoList = value
        End Set
    End Property

    ''' <summary>選択すべきパターン番号</summary>
    Public Property PatternNo As Integer
        Get
            ' Load uses this as the pattern combo's SelectedIndex, so it must lie between 0 and
            ' the setting list's length minus one.
            Return IntCls_PatternNo
        End Get
        Set(ByVal value As Integer)
            IntCls_PatternNo = value
        End Set
    End Property

    ''' <summary>パターン番号を変えられなくする。</summary>
    Public Property PatternNoLock As Boolean
        Get
            ' When True, Load disables the pattern combo after selecting PatternNo, so only that
            ' pattern can be edited.
            Return BlnCls_PatternNoLock
        End Get
        Set(ByVal value As Boolean)
            BlnCls_PatternNoLock = value
        End Set
    End Property

    ''' <summary>情報格納フォルダー "呼出元より受け取る"</summary>
    ''' <remarks>呼出元で「Event_CommandSend」が発生したときに「この呼出元」は"情報格納フォルダー"をセットする必要があります</remarks>
    Public Property InformationFolder As String
        Get
            ' Passed on to the layout dialog, and used as the folder when the layout list returned
            ' from that dialog is written.
            Return StrCls_InformationFolder
        End Get
        Set(ByVal value As String)
            StrCls_InformationFolder = value
        End Set
    End Property

    ''' <summary>プレビューイベント "印刷用設定時に使用します"</summary>
    ''' <remarks>
    ''' 　※注意　このコントロールが印刷時に本当にイベント発生へキャストして欲しい場合、
    ''' 　　　　　このコントロールへ表示するフォームの宣言時で[WithEvents]宣言しないとイベント発生へキャストしない
    ''' </remarks>
    Public Property Event_P_PrintPreviewShow As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow
        Get
            ' The property reads and writes a Shared field. Every instance of this dialog
            ' therefore sees the last value set, and closing any instance clears it through
            ' RemoveHandler_PrintPreviewShow.
            Return IntCls_Event_PrintPreviewShow
        End Get
        Set(ByVal value As NSDClass.NSD_PrinterInfo.NSDPrintPreviewShow)
            IntCls_Event_PrintPreviewShow = value
        End Set
    End Property

    ''' <summary>実行情報 "PrinterInfo.vb"</summary>
    Public Property RunInfo As NSDPrinterInfo.RunInfo
        Get
            ' Load copies the paper name and the inch height and width from this object.
            ' Btn_LayOut_Click passes the same object on to the layout dialog.
            Return Cls_NSDRunInfo
        End Get
        Set(ByVal value As NSDPrinterInfo.RunInfo)
            Cls_NSDRunInfo = value
        End Set
    End Property

    ''' <summary>伝票の種類</summary>
    ''' <remarks>伝票入力からの既定値を取得するのに利用します</remarks>
    Public Property DenpyouKind As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND
        Get
            ' Only forwarded to the layout dialog in Btn_LayOut_Click.
            Return Int_Kind
        End Get
        Set(ByVal value As NSD_DenpyoDataInfo.NSD_DENPYOU_KIND)
            Int_Kind = value
        End Set
    End Property

#End Region

#Region "■フォームのイベント関連"

    ''' <summary>フォームロード</summary>
    Private Sub Dialog_SetPrinter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim IntLoop As Integer

        Try
            ' Appends the slip name in square brackets to the designer caption. An empty or
            ' Nothing name leaves the caption unchanged.
            If Not String.IsNullOrEmpty(Me.StrCls_DenpyouName) Then
                Me.Text = Me.Text & " [" & Me.StrCls_DenpyouName & "]"
            End If

            ' Without layout information the layout button is hidden and disabled, because
            ' Btn_LayOut_Click clones this list to hand to the layout dialog.
            If (Me.Cls_NSDPrinterPrintLayoutInfoList Is Nothing) OrElse (Me.Cls_NSDPrinterPrintLayoutInfoList.Length = 0) Then
                With Me.Btn_LayOut
                    .Visible = False
                    .Enabled = False
                End With
            End If

            Dim StrPrinterName As String = Nothing
            ' プリンタをコンボボックスに追加する
            With Me.Cmb_PrinterName
                .Items.Clear()

                ' The blank first item stands for no printer. SetPrinter treats SelectedIndex 0 or
                ' -1 as no printer and disables every setting control, and SetInputData then
                ' stores the blank text as the printer name.
                .Items.Add("")
                ' Items follow the order of PrinterSettings.InstalledPrinters. A pattern's stored
                ' printer name is later matched against these strings to reselect its printer.
                For Each StrPrinterName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                    .Items.Add(StrPrinterName)
                Next
            End With

            If (Me.Cls_NSDPrinterSettingInfoList IsNot Nothing) Then
                With Me.Cmb_Pattern
                    .Items.Clear()

                    ' Combo item i is the name of setting list entry i. Every later use of
                    ' Cmb_Pattern.SelectedIndex as a list index depends on this one-to-one order.
                    For IntLoop = 0 To Me.Cls_NSDPrinterSettingInfoList.Length - 1
                        .Items.Add(Me.Cls_NSDPrinterSettingInfoList(IntLoop).Str_Name)
                    Next

                    ' Setting the index raises Cmb_Pattern_SelectedIndexChanged, which loads that
                    ' entry into the controls before the run information below is read. An index
                    ' outside the list throws, and the catch then skips the lock, the run
                    ' information and the range defaults.
                    .SelectedIndex = Me.PatternNo
                End With

                ' The lock is applied after the selection, so PatternNo is still loaded into the
                ' controls.
                If Me.BlnCls_PatternNoLock Then
                    Me.Cmb_Pattern.Enabled = False
                End If
            End If

            If (Me.Cls_NSDRunInfo IsNot Nothing) Then
                With Me.Cls_NSDRunInfo
                    ' These three values are the target for the paper search. IsOkPaperSize
                    ' compares form sizes with the height and width, and a form created by the
                    ' search takes the paper name as its base name.
                    Me.StrCls_Create_PaperName = .Str_DenpyouPaperName

                    Me.SngCls_Create_PaperHeight = .Sng_PaperSize_Inch_Height
                    Me.SngCls_Create_PaperWidth = .Sng_PaperSize_Inch_Width
                End With
            End If

            ' The range for the width dialog is filled only while it is still 0. It starts at the
            ' run information width and ends at 15, so a width of 8.5 gives a range of 8.5 to 15.
            ' If RunInfo was not set, the start stays 0.
            If Me.SngCls_SelectStartValue = 0 Then
                Me.SngCls_SelectStartValue = Me.SngCls_Create_PaperWidth
            End If
            If Me.SngCls_SelectEndValue = 0 Then
                Me.SngCls_SelectEndValue = 15
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>フォームの終了</summary>
    Private Sub Dialog_SetPrinter_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Dim IntLoop As Integer

        Try
            ' Clears the Shared preview delegate, which also clears it for any other instance of
            ' this dialog.
            RemoveHandler_PrintPreviewShow()

            If (Me.Cls_NSDPrinterPrintLayoutInfoList IsNot Nothing) Then
                For IntLoop = 0 To Me.Cls_NSDPrinterPrintLayoutInfoList.Length - 1
                    Me.Cls_NSDPrinterPrintLayoutInfoList(IntLoop) = Nothing
                Next

                Me.Cls_NSDPrinterPrintLayoutInfoList = Nothing
            End If

            If (Me.Cls_NSDPrinterSettingInfoList IsNot Nothing) Then
                For IntLoop = 0 To Me.Cls_NSDPrinterSettingInfoList.Length - 1
                    Me.Cls_NSDPrinterSettingInfoList(IntLoop) = Nothing
                Next
                Me.Cls_NSDPrinterSettingInfoList = Nothing
            End If

            If (Me.Cls_SelectPrinterSettingInfoList IsNot Nothing) Then
                Me.Cls_SelectPrinterSettingInfoList = Nothing
            End If

            If Me.Cls_NSDRunInfo IsNot Nothing Then
                Me.Cls_NSDRunInfo = Nothing
            End If

            ' SetPrinter creates the PrintDocument on first use, so there is one to dispose only
            ' if SetPrinter ran.
            If (Me.Cls_PD IsNot Nothing) Then
                Me.Cls_PD.Dispose()
                Me.Cls_PD = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " ルーチン "

#Region "　プレビュー関連"
    ''' <summary>
    ''' Drops the Shared preview delegate by setting the field to Nothing. Because the field is
    ''' Shared, Event_P_PrintPreviewShow returns Nothing on every instance afterwards.
    ''' </summary>
    Private Sub RemoveHandler_PrintPreviewShow()
        Try
            If IntCls_Event_PrintPreviewShow IsNot Nothing Then
                '     消去
                IntCls_Event_PrintPreviewShow = Nothing
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Switches the working entry to the chosen pattern. It saves the controls into the previous
    ''' entry, empties the lists whose selection would otherwise carry over, then shows the new
    ''' entry through the printer combo and SetPrinter.
    ''' </summary>
    Private Sub Cmb_Pattern_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Pattern.SelectedIndexChanged
        'イベント相互干渉
        Dim IntSelectedIndex As Integer
        Dim IntSearchIndex As Integer
        Try
            IntSelectedIndex = Me.Cmb_Pattern.SelectedIndex

            ' Index -1 is raised when Load clears the items; there is no entry to load then.
            If IntSelectedIndex = -1 Then
                Exit Sub
            End If

            ' Skipped on the first selection, when no entry is being edited yet.
            If (Me.Cls_SelectPrinterSettingInfoList IsNot Nothing) Then
                '前回選択 保存
                SetInputData(Me.Cls_SelectPrinterSettingInfoList)

                ' Emptying the source and paper boxes matters. SetPrinter and ResetPaperSize keep
                ' the kind selected in a non-empty box and use the entry's stored kind only when
                ' the box is empty, so without this the previous pattern's source and paper would
                ' carry over.
                Me.Cmb_PaperSources.Items.Clear()
                Me.Cmb_PaperKind.Items.Clear()
                Me.Cmb_Resolutions.Items.Clear()
            End If
            Me.Cls_SelectPrinterSettingInfoList = Nothing
            ' The list entry is replaced by a copy, so SetInputData writes into this dialog's list
            ' only and the caller's settings keep their values until the caller takes the list on OK.
            Me.Cls_NSDPrinterSettingInfoList(IntSelectedIndex) = Me.Cls_NSDPrinterSettingInfoList(IntSelectedIndex).Clone
            Me.Cls_SelectPrinterSettingInfoList = Me.Cls_NSDPrinterSettingInfoList(IntSelectedIndex)

            With Me.Cls_NSDPrinterSettingInfoList(IntSelectedIndex)
                ' The flag tells whether SetPrinter ran during the printer selection below.
                ' Setting SelectedIndex raises the printer combo's event only when the index
                ' changes, so when the new pattern uses the printer already selected, SetPrinter
                ' is called explicitly at the end.
                Me.BlnCls_SetPrinterOnOff = False

                ' An empty stored name selects the blank item, which leaves the setting controls
                ' cleared and disabled.
                If String.IsNullOrEmpty(.Str_PrinterName) Then
                    Me.Cmb_PrinterName.SelectedIndex = 0
                Else
                    ' 情報のプリンタが選択できるならプリンタを選択
                    For IntSearchIndex = 0 To Me.Cmb_PrinterName.Items.Count - 1
                        ' When no item matches the stored name, the previously selected printer
                        ' stays selected. SetPrinter then overwrites the entry's printer name with
                        ' that printer.
                        If Me.Cmb_PrinterName.Items(IntSearchIndex) = .Str_PrinterName Then
                            Me.Cmb_PrinterName.SelectedIndex = IntSearchIndex
                            Exit For
                        End If
                    Next IntSearchIndex
                End If

                If Me.BlnCls_SetPrinterOnOff = False Then
                    SetPrinter()
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 入力データの保存
    ''' </summary>
    ''' <param name="ClsRef_SI"></param>
    Private Sub SetInputData(ByRef ClsRef_SI As NSDPrinterInfo.SettingInfo)
        ' Copies the controls into the given entry. Paper source kind, paper kind and paper name
        ' are written into Cls_SelectPrinterSettingInfoList instead of the argument; at each call
        ' site in this form, with a pattern selected, the two are the same object.
        Try
            'イベント相互干渉
            Dim ObjPaperSource As System.Drawing.Printing.PaperSource
            Dim ObjPaperSize As System.Drawing.Printing.PaperSize

            With ClsRef_SI
                ' SelectedItem is the item object itself, so the blank first item stores an empty
                ' string. Later code treats that like Nothing through String.IsNullOrEmpty.
                .Str_PrinterName = Me.Cmb_PrinterName.SelectedItem


                .Bln_PaperSources = Me.Chk_PaperSources.Checked
                With Me.Cmb_PaperSources
                    ' With an empty source list nothing is selected, and the stored source kind
                    ' stays as it was.
                    If .SelectedItem IsNot Nothing Then
                        ObjPaperSource = CType(.SelectedItem, System.Drawing.Printing.PaperSource)
                        Me.Cls_SelectPrinterSettingInfoList.Int_PaperSources = ObjPaperSource.RawKind
                    End If
                End With

                .Bln_PaperKind = Me.Chk_PaperKind.Checked
                ' The paper name is stored along with RawKind because ResetPaperSize needs it to
                ' pick out a size of RawKind 0 again.
                If Me.Cmb_PaperKind.SelectedItem IsNot Nothing Then
                    ObjPaperSize = CType(Me.Cmb_PaperKind.SelectedItem, System.Drawing.Printing.PaperSize)
                    Me.Cls_SelectPrinterSettingInfoList.Int_PaperKind = ObjPaperSize.RawKind
                    Me.Cls_SelectPrinterSettingInfoList.Str_PaperName = ObjPaperSize.PaperName
                End If

                .Bln_PaperLandscape = Me.Chk_Landscape.Checked
                ' The first radio button maps to Paper_Vertical and any other state to
                ' Paper_Horizontal. SetPrinter maps the stored value back the same way.
                If Me.RB_Landscape01.Checked Then
                    .Int_PaperLandscape = NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Vertical
                Else
                    .Int_PaperLandscape = NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Horizontal
                End If

                .Bln_PrinterResolutions = Me.Chk_Resolutions.Checked
                ' The resolution is stored as a position in Cmb_Resolutions, which means something
                ' only for the printer that built the list; SetPrinter resets it to 0 when the
                ' printer differs. With an empty list the stored value becomes -1.
                .Int_PrinterResolutions = Me.Cmb_Resolutions.SelectedIndex


                .Bln_PrintUnitOneData = Me.Chk_PrintUnit.Checked

                '伝票入力からの出力か否か このモードは出力時は使用しないので　一応チェックしていると保存
                .Bln_DenIn_NumberOfPrints = Me.Chk_NumberPrint.Checked
                .Bln_DenIn_ImagePrints = Me.Chk_ImagePrint.Checked

            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Raised by the user, and also by Cmb_Pattern_SelectedIndexChanged when it selects the
    ''' pattern's printer. Either way the controls are rebuilt for the printer now selected.
    ''' </summary>
    Private Sub Cmb_PrinterName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_PrinterName.SelectedIndexChanged
        Try
            SetPrinter()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shows the working entry for the printer selected in Cmb_PrinterName. With no printer it
    ''' clears and disables every setting control. Otherwise it points the PrintDocument at the
    ''' printer, rebuilds the source, paper and resolution lists from it, and copies each stored
    ''' flag into its check box, recording the printer name in the entry.
    ''' </summary>
    Private Sub SetPrinter()
        'イベント相互干渉
        Dim IntIndex As Integer
        Dim IntCurrSelect As Integer
        Dim IntCurrSelectKind As Integer

        Dim ObjPaperSource As System.Drawing.Printing.PaperSource

        Try
            ' Lets Cmb_Pattern_SelectedIndexChanged see that this ran during its printer
            ' selection.
            Me.BlnCls_SetPrinterOnOff = True

            ' One PrintDocument is reused for every printer; only its PrinterName changes, and
            ' Disposed releases it.
            If (Me.Cls_PD Is Nothing) Then
                Me.Cls_PD = New System.Drawing.Printing.PrintDocument
            End If

            ' Index 0 is the blank item and -1 is no selection. Only the stored printer name is
            ' cleared here. The unchecked boxes and emptied lists reach the entry only if
            ' SetInputData runs later, for example as unchecked flags and resolution index -1.
            If Me.Cmb_PrinterName.SelectedIndex <= 0 Then
                If (Me.Cls_SelectPrinterSettingInfoList IsNot Nothing) Then
                    Me.Cls_SelectPrinterSettingInfoList.Str_PrinterName = Nothing
                End If

                Me.Btn_PrinterProperty.Enabled = False

                With Me.Chk_PaperSources
                    .Checked = False
                    .Enabled = False
                End With
                With Me.Cmb_PaperSources
                    .Items.Clear()
                    .Enabled = False
                End With

                With Me.Chk_PaperKind
                    .Checked = False
                    .Enabled = False
                End With
                With Me.Cmb_PaperKind
                    .Items.Clear()
                    .Enabled = False
                End With
                Me.Btn_PaperAutoSearch.Enabled = False

                Me.Lbl_Paper_W_Value.Text = "0"
                Me.Lbl_Paper_H_Value.Text = "0"
                Me.GB_PaperSize.Enabled = False

                With Me.Chk_Landscape
                    .Checked = False
                    .Enabled = False
                End With
                Me.GB_Landscape.Enabled = False

                With Me.Chk_Resolutions
                    .Checked = False
                    .Enabled = False
                End With
                With Me.Cmb_Resolutions
                    .Items.Clear()
                    .Enabled = False
                End With

                With Me.Chk_PrintUnit
                    .Checked = False
                    .Enabled = False
                End With

                With Me.GB_Sub01
                    .Enabled = False
                End With
                With Me.Chk_NumberPrint
                    .Checked = False
                    .Enabled = False
                End With
                With Me.Chk_ImagePrint
                    .Checked = False
                    .Enabled = False
                End With
            Else
                '　小文字大文字比較クリア "クローンで消してしまっているから"
                ' The pattern's printer name is taken before it is overwritten below, so the
                ' resolution check further down compares it with the printer now chosen.
                Dim StrClonePrinterName As String = Nothing
                If (Me.Cls_SelectPrinterSettingInfoList IsNot Nothing) Then
                    StrClonePrinterName = Me.Cls_SelectPrinterSettingInfoList.Str_PrinterName
                End If
                With Me.Cmb_PrinterName
                    ' Setting PrinterName makes PrinterSettings describe that printer, so the
                    ' PaperSources, PaperSizes and PrinterResolutions read below belong to it.
                    Me.Cls_PD.PrinterSettings.PrinterName = .SelectedItem.ToString
                    '　小文字大文字比較クリア "クローンで消してしまっているから"
                    Me.Cls_SelectPrinterSettingInfoList.Str_PrinterName = Me.Cls_PD.PrinterSettings.PrinterName.Clone
                End With

                Me.Btn_PrinterProperty.Enabled = True

                With Me.Chk_PaperSources
                    .Enabled = True
                End With

                With Me.Cmb_PaperSources
                    IntCurrSelect = -1
                    IntCurrSelectKind = -1
                    ' The kind to reselect comes from the box when it still holds a selection,
                    ' which happens when the user changes printer within one pattern. After a
                    ' pattern switch has emptied the box, it comes from the entry instead. Either
                    ' way the tray's RawKind is looked for again among the new printer's sources.
                    If .Items.Count <> 0 AndAlso .SelectedIndex <> -1 Then
                        IntCurrSelectKind = CType(.SelectedItem, System.Drawing.Printing.PaperSource).RawKind
                    Else
                        IntCurrSelectKind = Me.Cls_SelectPrinterSettingInfoList.Int_PaperSources
                    End If
                    .Items.Clear()
                    .DisplayMember = "SourceName"

                    IntIndex = 0
                    For Each ObjPaperSource In Me.Cls_PD.PrinterSettings.PaperSources
                        .Items.Add(ObjPaperSource)
                        ' The last source with a matching RawKind wins. With no match, the first
                        ' source is selected.
                        If IntCurrSelectKind = ObjPaperSource.RawKind Then
                            IntCurrSelect = IntIndex
                        End If
                        IntIndex = IntIndex + 1
                    Next
                    If IntCurrSelect = -1 Then
                        IntCurrSelect = 0
                    End If
                    ' A printer that reports no sources leaves the box empty and unselected.
                    If .Items.Count <> 0 Then
                        .SelectedIndex = IntCurrSelect
                    End If
                End With
                ' The handler is called directly after setting Checked. Setting Checked to the
                ' value it already holds raises no CheckedChanged, and the combo box would then
                ' keep an outdated Enabled state.
                Me.Chk_PaperSources.Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_PaperSources
                Chk_PaperSources_CheckedChanged_Sub()

                ' Rebuilds the paper list for this printer before the paper check box is restored.
                ResetPaperSize()


                Me.Chk_PaperKind.Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_PaperKind
                Chk_PaperKind_CheckedChanged_Sub()

                With Me.Chk_Landscape
                    .Enabled = True
                End With
                Me.GB_Landscape.Enabled = True
                ' The radio buttons get the stored orientation before the check box decides
                ' whether they are enabled.
                If Me.Cls_SelectPrinterSettingInfoList.Int_PaperLandscape = NSDPrinterInfo.NSD_PG_PaperLandscape.Paper_Vertical Then
                    Me.RB_Landscape01.Checked = True
                Else
                    Me.RB_Landscape02.Checked = True
                End If
                Me.Chk_Landscape.Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_PaperLandscape
                Chk_Landscape_CheckedChanged_Sub()

                Me.Chk_Resolutions.Enabled = True
                ' The list is built first so the stored index can be applied to it.
                SetPrinterResolutionsComboBox()
                ' An entry saved with index 2 on one printer keeps 2 when loaded for the same
                ' printer. After switching to another printer, whose list order may differ, it
                ' drops to 0; a stored -1 also becomes 0.
                If Me.Cls_SelectPrinterSettingInfoList.Int_PrinterResolutions <> -1 AndAlso StrClonePrinterName = Me.Cls_PD.PrinterSettings.PrinterName Then
                Else
                    Me.Cls_SelectPrinterSettingInfoList.Int_PrinterResolutions = 0
                End If
                ' An index past the end of the new list throws. The catch then leaves the
                ' resolution check box, the print unit box and the two slip-input flags as they
                ' were.
                Me.Cmb_Resolutions.SelectedIndex = Me.Cls_SelectPrinterSettingInfoList.Int_PrinterResolutions
                Me.Chk_Resolutions.Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_PrinterResolutions
                Chk_Resolutions_CheckedChanged_Sub()

                With Me.Chk_PrintUnit
                    .Enabled = True
                    .Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_PrintUnitOneData
                End With
                With Me.GB_Sub01
                    .Enabled = True
                End With
                With Me.Chk_NumberPrint
                    .Enabled = True
                    .Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_DenIn_NumberOfPrints
                End With
                With Me.Chk_ImagePrint
                    .Enabled = True
                    .Checked = Me.Cls_SelectPrinterSettingInfoList.Bln_DenIn_ImagePrints
                End With
            End If

            Bln_Start = True

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds Cmb_PaperKind from the printer's PaperSizes and reselects a size: the one currently
    ''' selected if the box has a selection, otherwise the working entry's stored kind and name. It
    ''' needs Cls_PD bound to the printer and a working entry. The paper search also calls it, so
    ''' sizes added there appear.
    ''' </summary>
    Private Sub ResetPaperSize()
        Dim IntIndex As Integer
        Dim IntIndexSelectKind As Integer
        Dim ObjPaperSize As System.Drawing.Printing.PaperSize

        Try
            With Me.Chk_PaperKind
                ' The paper check box is enabled whenever a printer is selected; the combo box
                ' itself follows that check box.
                .Enabled = True
            End With
            With Me.Cmb_PaperKind
                IntIndexSelectKind = -1
                Dim StrSelectName As String = Me.Cls_SelectPrinterSettingInfoList.Str_PaperName
                ' A current selection supplies both kind and name. After the box was emptied, the
                ' name still comes from the entry, as read on the line above.
                If .Items.Count <> 0 AndAlso .SelectedIndex <> -1 Then
                    IntIndexSelectKind = CType(.SelectedItem, System.Drawing.Printing.PaperSize).RawKind
                    StrSelectName = CType(.SelectedItem, System.Drawing.Printing.PaperSize).PaperName
                Else
                    IntIndexSelectKind = Me.Cls_SelectPrinterSettingInfoList.Int_PaperKind
                End If

                ' DisplayMember makes the box show each PaperSize by its PaperName.
                .DisplayMember = "PaperName"
                .Items.Clear()
                IntIndex = 0
                Dim IntKind As Integer = -1
                For Each ObjPaperSize In Me.Cls_PD.PrinterSettings.PaperSizes
                    .Items.Add(ObjPaperSize)
                    ' When several sizes share a RawKind, the last one is selected. RawKind 0
                    ' (Custom, as most sizes under CUPS) is told apart by the paper name.
                    If ObjPaperSize.RawKind = IntIndexSelectKind AndAlso (IntIndexSelectKind <> 0 OrElse ObjPaperSize.PaperName = StrSelectName) Then
                        IntKind = IntIndex
                    End If
                    IntIndex = IntIndex + 1
                Next
                ' With no match the first size is selected; an empty list leaves nothing selected.
                If IntKind = -1 Then
                    IntKind = 0
                End If
                If .Items.Count <> 0 Then
                    .SelectedIndex = IntKind
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills Cmb_Resolutions with one labelled entry per resolution the printer reports, in the
    ''' printer's order, and preselects the one matching the default page settings. A first pass
    ''' counts resolutions per kind, so a label gets the X value in parentheses only when its kind
    ''' occurs more than once. Custom resolutions always get it.
    ''' </summary>
    Private Sub SetPrinterResolutionsComboBox()
        Dim ObjRe As System.Drawing.Printing.PrinterResolution
        Dim RetNSDRe As NSD_PrinterResolution
        Dim IntCurdlg As Integer
        Dim IntIndex As Integer

        Dim DblFinePaperSizes As Integer
        Dim DblDefaultPaperSizes As Integer
        Dim DblLowPaperSizes As Integer
        Dim DblDraftPaperSizes As Integer

        Try
            IntCurdlg = -1
            With Me.Cmb_Resolutions
                .Items.Clear()
                DblFinePaperSizes = 0
                DblDefaultPaperSizes = 0
                DblLowPaperSizes = 0
                DblDraftPaperSizes = 0
                '書式ごとの項目数取得
                For Each ObjRe In Me.Cls_PD.PrinterSettings.PrinterResolutions
                    With ObjRe
                        Select Case .Kind
                            Case Printing.PrinterResolutionKind.High
                                '高解像度
                                DblFinePaperSizes = DblFinePaperSizes + 1
                            Case Printing.PrinterResolutionKind.Medium
                                '中解像度
                                DblDefaultPaperSizes = DblDefaultPaperSizes + 1
                            Case Printing.PrinterResolutionKind.Low
                                '低解像度
                                DblLowPaperSizes = DblLowPaperSizes + 1
                            Case Printing.PrinterResolutionKind.Draft
                                'ドラフト品質解像度
                                DblDraftPaperSizes = DblDraftPaperSizes + 1
                            Case Printing.PrinterResolutionKind.Custom
                                'カスタム解像度
                        End Select
                    End With
                Next

                IntIndex = 0
                For Each ObjRe In Me.Cls_PD.PrinterSettings.PrinterResolutions
                    RetNSDRe = New NSD_PrinterResolution
                    With ObjRe
                        RetNSDRe.Kind = .Kind
                        RetNSDRe.X = .X
                        RetNSDRe.Y = .Y
                        ' Two High entries at X 600 and 1200 get the high label with " (600)" and
                        ' " (1200)", while a single Medium entry gets the bare medium label.
                        Select Case .Kind
                            Case Printing.PrinterResolutionKind.High
                                '高解像度
                                If DblFinePaperSizes = 1 Then
                                    RetNSDRe.Name = "高解像度"
                                Else
                                    RetNSDRe.Name = "高解像度 (" & .X.ToString & ")"
                                End If
                            Case Printing.PrinterResolutionKind.Medium
                                '中解像度
                                If DblDefaultPaperSizes = 1 Then
                                    RetNSDRe.Name = "中解像度"
                                Else
                                    RetNSDRe.Name = "中解像度 (" & .X.ToString & ")"
                                End If
                            Case Printing.PrinterResolutionKind.Low
                                '低解像度
                                If DblLowPaperSizes = 1 Then
                                    RetNSDRe.Name = "低解像度"
                                Else
                                    RetNSDRe.Name = "低解像度 (" & .X.ToString & ")"
                                End If
                            Case Printing.PrinterResolutionKind.Draft
                                'ドラフト品質解像度
                                If DblDraftPaperSizes = 1 Then
                                    RetNSDRe.Name = "ドラフト品質解像度"
                                Else
                                    RetNSDRe.Name = "ドラフト品質解像度 (" & .X.ToString & ")"
                                End If
                            Case Printing.PrinterResolutionKind.Custom
                                'カスタム解像度
                                RetNSDRe.Name = "カスタム解像度 (" & .X.ToString & ")"
                        End Select
                    End With
                    .Items.Add(RetNSDRe)

                    ' Kind and X must both match the default resolution; Y is not compared.
                    ' SetPrinter later replaces this preselection with the stored index.
                    If ObjRe.Kind = Me.Cls_PD.DefaultPageSettings.PrinterResolution.Kind AndAlso _
                       ObjRe.X = Me.Cls_PD.DefaultPageSettings.PrinterResolution.X Then
                        IntCurdlg = IntIndex
                    End If
                    IntIndex = IntIndex + 1
                Next
                ' With no match the first entry is selected. On an empty list, setting index 0
                ' throws and the catch leaves the box empty.
                If IntCurdlg = -1 Then
                    IntCurdlg = 0
                End If
                .SelectedIndex = IntCurdlg
            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chk_PaperSources_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PaperSources.CheckedChanged
        Try
            Chk_PaperSources_CheckedChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Kept apart from the event handler so SetPrinter can apply the check box state even when
    ''' Checked did not change.
    ''' </summary>
    Private Sub Chk_PaperSources_CheckedChanged_Sub()
        Try
            Me.Cmb_PaperSources.Enabled = Me.Chk_PaperSources.Checked

        Catch ex As Exception
        End Try

    End Sub
    Private Sub Chk_PaperKind_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_PaperKind.CheckedChanged
        Try
            Chk_PaperKind_CheckedChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The paper check box also drives the search button and the size group, so unchecking it
    ''' disables the whole paper choice.
    ''' </summary>
    Private Sub Chk_PaperKind_CheckedChanged_Sub()
        Try
            Me.Cmb_PaperKind.Enabled = Me.Chk_PaperKind.Checked
            Me.Btn_PaperAutoSearch.Enabled = Me.Chk_PaperKind.Checked
            Me.GB_PaperSize.Enabled = Me.Chk_PaperKind.Checked

        Catch ex As Exception
        End Try

    End Sub

    Private Sub Cmb_PaperKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_PaperKind.SelectedIndexChanged
        Try
            Cmb_PaperKind_SelectedIndexChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows the selected size's width and height in inches or millimetres, depending on the unit
    ''' radio button. PaperSize reports hundredths of an inch: 850 by 1100 shows 8.5 in by 11 in. In
    ''' millimetres, 850 times 25.4 is 21590, which CInt rounds and the division by 100 turns into
    ''' 215.9 mm.
    ''' </summary>
    Private Sub Cmb_PaperKind_SelectedIndexChanged_Sub()
        'イベント相互干渉
        Dim Lng_RetMeasure As Boolean = True
        Dim SngPaperWidth As Single
        Dim SngPaperHeight As Single

        Dim StrUnit As String
        Dim ObjPaperSize As System.Drawing.Printing.PaperSize

        Try
            ' When the box has just been emptied, SelectedItem is Nothing, reading its Width
            ' throws, and the labels keep their previous text.
            ObjPaperSize = CType(Me.Cmb_PaperKind.SelectedItem, System.Drawing.Printing.PaperSize)

            StrUnit = Nothing
            SngPaperWidth = 0
            SngPaperHeight = 0

            ' Select Case on a Boolean: False selects inches, and the True case is matched through
            ' Lng_RetMeasure, which holds True.
            Select Case Me.RB_PaperUnit01.Checked
                Case False
                    '従来(印刷API単位 0.01インチ)
                    StrUnit = " in"
                    SngPaperWidth = ObjPaperSize.Width
                    SngPaperHeight = ObjPaperSize.Height

                Case Lng_RetMeasure
                    'ミリメートル(取得時は0.1ミリメートル 用紙のミリメートル設定時は1ミリメートル) "取得時に漢字化する"
                    StrUnit = " mm"
                    SngPaperWidth = CInt(ObjPaperSize.Width * 25.4)
                    SngPaperHeight = CInt(ObjPaperSize.Height * 25.4)

            End Select
            Me.Lbl_Paper_W_Value.Text = (SngPaperWidth / 100).ToString & StrUnit
            Me.Lbl_Paper_H_Value.Text = (SngPaperHeight / 100).ToString & StrUnit

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Chk_Landscape_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Landscape.CheckedChanged
        Try
            Chk_Landscape_CheckedChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both orientation buttons follow the check box. The stored orientation stays in the buttons
    ''' while they are disabled.
    ''' </summary>
    Private Sub Chk_Landscape_CheckedChanged_Sub()
        Try
            Me.RB_Landscape01.Enabled = Me.Chk_Landscape.Checked
            Me.RB_Landscape02.Enabled = Me.Chk_Landscape.Checked

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Chk_Resolutions_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Resolutions.CheckedChanged
        Try
            Chk_Resolutions_CheckedChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Chk_Resolutions_CheckedChanged_Sub()
        Try
            Me.Cmb_Resolutions.Enabled = Me.Chk_Resolutions.Checked

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Finds a printer form that fits the run information and selects it in Cmb_PaperKind. After
    ''' the width dialog, it searches the printer's sizes, then the printer's user forms. If neither
    ''' fits, it adds a user form sized from the run information and searches once more; when
    ''' nothing fits, the user is asked whether to drop the paper setting.
    ''' </summary>
    Private Sub Btn_PaperAutoSearch_Click(sender As Object, e As EventArgs) Handles Btn_PaperAutoSearch.Click
        Dim Str_DlgErrMsg As String

        Dim StrPrinterName As String
        Dim ObjFormInfo1 As PrinterSetting.FORM_INFO_1
        Dim SizeL As New PrinterSetting.SIZEL
        Dim RecTL As PrinterSetting.RECTL

        Dim Bln_DlgLoopPaperAdd As Boolean
        Dim Lng_DlgLoopCounterPaperAdd As Integer

        Dim Lng_DlgLoopCounter As Integer
        Dim Lng_DlgLoopSearch As Integer
        Dim DblSelectPaperWidth As Single

        Dim Sng_DlgPaperWidth As Single
        Dim Lng_GetSelectPaperSizeIndex As Integer
        Dim Bln_DlgPaperAdd As Boolean
        Dim Lng_DlgPaperAddIndex As Integer
        Dim Lng_DlgPaperAddWorkIndex As Integer

        Dim Sng_DlgAddPaperWidth As Single
        Dim Sng_DlgAddPaperHight As Single
        Try
            With Me.Cmb_PrinterName
                ' Only -1 is refused here. The blank item cannot reach this point, because with no
                ' printer SetPrinter unchecks and disables the paper check box that enables this
                ' button.
                If .SelectedIndex = -1 Then
                    '　「プリンター名(N): combobox」内で選択されていること
                    NSDMsgBox("プリンターが指定されていません。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                    Exit Sub
                End If
            End With

            Using ObjDlg As New Dialog_SelectPaperSize
                With ObjDlg
                    ' The dialog starts in widest mode, with the range from Load and the run
                    ' information width as its value. SelectNo and SelectValue are read back after
                    ' OK.
                    .SelectNo = Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_MaxWidth
                    .SelectStartValue = SngCls_SelectStartValue
                    .SelectEndValue = SngCls_SelectEndValue
                    .SelectValue = SngCls_Create_PaperWidth

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Rebuilds the paper list from the printer so the search sees its current
                        ' sizes, keeping the current selection if it still exists.
                        ResetPaperSize()

                        Str_DlgErrMsg = Nothing
                        Lng_GetSelectPaperSizeIndex = -1

                        StrPrinterName = Me.Cmb_PrinterName.SelectedItem.ToString
                        '定型用紙追加
                        Using ObjNSDPrinterSetting As New PrinterSetting

                            With Me.Cmb_PaperKind
                                ObjFormInfo1 = New PrinterSetting.FORM_INFO_1
                                Sng_DlgPaperWidth = 0
                                DblSelectPaperWidth = 0
                                ' Only width selection mode passes a width. A width of 0 tells
                                ' IsOkPaperSize to accept any form at least as wide as the run
                                ' information.
                                Select Case ObjDlg.SelectNo
                                    Case Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_MaxWidth
                                        '幅最大 "プリンター用紙を選択して幅最大を検索するのでここでは何もしない"
                                    Case Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_SelectWidth
                                        '幅選択
                                        DblSelectPaperWidth = ObjDlg.SelectValue
                                End Select

                                Bln_DlgLoopPaperAdd = False
                                Lng_DlgLoopCounterPaperAdd = 0
                                ' The loop runs at most two passes. The first searches and may add
                                ' a form, which sets the flag; the second searches the rebuilt
                                ' list. The counter check stops a third pass even if a form were
                                ' added again.
                                Do
                                    '3周目には行けない
                                    Bln_DlgLoopPaperAdd = False
                                    If Lng_DlgLoopCounterPaperAdd >= 2 Then
                                        Exit Do
                                    End If
                                    '検索 同選択用紙が取得できた
                                    For Lng_DlgLoopCounter = 0 To .Items.Count - 1
                                        '用紙のサイズを取得します。
                                        If ObjNSDPrinterSetting.GetForm(StrPrinterName, CType(.Items(Lng_DlgLoopCounter), System.Drawing.Printing.PaperSize).PaperName, ObjFormInfo1) Then
                                            If IsOkPaperSize(ObjFormInfo1, ObjNSDPrinterSetting, Str_DlgErrMsg, DblSelectPaperWidth) Then
                                                Select Case ObjDlg.SelectNo
                                                    ' In widest mode every passing form is checked and
                                                    ' the widest is kept, the first of equal widths
                                                    ' winning. In width selection mode, the first
                                                    ' passing form ends the scan.
                                                    Case Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_MaxWidth
                                                        '幅最大
                                                        If Sng_DlgPaperWidth < CType(ObjFormInfo1.Size.cx, Single) Then
                                                            '領域の幅よりサイズが大きい場合
                                                            Sng_DlgPaperWidth = CType(ObjFormInfo1.Size.cx, Single)
                                                            Lng_GetSelectPaperSizeIndex = Lng_DlgLoopCounter
                                                        End If

                                                    Case Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_SelectWidth
                                                        '幅選択
                                                        Sng_DlgPaperWidth = CType(ObjFormInfo1.Size.cx, Single)
                                                        Lng_GetSelectPaperSizeIndex = Lng_DlgLoopCounter
                                                        Exit For
                                                End Select
                                            End If
                                        End If
                                    Next

                                    ' Nothing in the paper list passed, so the printer's user
                                    ' forms are searched next.
                                    If Lng_GetSelectPaperSizeIndex = -1 Then
                                        '定型用紙追加
                                        Dim _FORM_INFO_1() As PrinterSetting.FORM_INFO_1 = Nothing
                                        Bln_DlgPaperAdd = False
                                        Lng_DlgPaperAddIndex = -1

                                        'これは、アプリケーションで定義された定型用紙を検索しています。
                                        If ObjNSDPrinterSetting.GetFormsList(StrPrinterName, _FORM_INFO_1, PrinterSetting.FORM.FORM_USER) Then
                                            ' When the list comes back Nothing, no form is looked
                                            ' at or added, and the search ends.
                                            If _FORM_INFO_1 IsNot Nothing Then
                                                ' The last user form that passes is kept, since this
                                                ' loop does not stop at a match.
                                                For Lng_DlgLoopSearch = 0 To _FORM_INFO_1.Length - 1
                                                    '指定している用紙が有るか確認します
                                                    If IsOkPaperSize(_FORM_INFO_1(Lng_DlgLoopSearch), ObjNSDPrinterSetting, Str_DlgErrMsg, DblSelectPaperWidth) Then
                                                        Lng_DlgPaperAddIndex = Lng_DlgLoopSearch
                                                    End If
                                                Next Lng_DlgLoopSearch

                                                ' The passing user form is selected only if the
                                                ' paper list has a size with the same name.
                                                ' Otherwise nothing is selected, and the loop ends
                                                ' without adding a form.
                                                If Lng_DlgPaperAddIndex <> -1 Then
                                                    For Lng_DlgPaperAddWorkIndex = 0 To Me.Cmb_PaperKind.Items.Count - 1
                                                        If CType(Me.Cmb_PaperKind.Items(Lng_DlgPaperAddWorkIndex), System.Drawing.Printing.PaperSize).PaperName = _FORM_INFO_1(Lng_DlgPaperAddIndex).pName Then
                                                            '一致できるか
                                                            Lng_GetSelectPaperSizeIndex = Lng_DlgPaperAddWorkIndex
                                                            Bln_DlgPaperAdd = True
                                                            Exit For
                                                        End If
                                                    Next
                                                Else
                                                    ' No user form passes, so one is created. Its height
                                                    ' is the run information height, and its width is
                                                    ' the printer's maximum width in widest mode or the
                                                    ' run information width in width selection mode.
                                                    Sng_DlgAddPaperWidth = 0
                                                    Sng_DlgAddPaperHight = 0

                                                    '-------------------------------------------------------------------------
                                                    If ObjNSDPrinterSetting.GetMaxPaperSize(StrPrinterName, False, _
                                                                                            Sng_DlgAddPaperWidth, _
                                                                                            Sng_DlgAddPaperHight) Then

                                                        SizeL.cy = CInt(SngCls_Create_PaperHeight)

                                                        Select Case ObjDlg.SelectNo
                                                            Case Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_MaxWidth
                                                                SizeL.cx = CInt(Sng_DlgAddPaperWidth)
                                                            Case Dialog_SelectPaperSize.NSD_D_SPS_Style.Style_SelectWidth
                                                                SizeL.cx = CInt(SngCls_Create_PaperWidth)
                                                        End Select

                                                        '用紙サイズを作成します。
                                                        RecTL.Left = 0
                                                        RecTL.Top = 0
                                                        RecTL.Right = SizeL.cx
                                                        RecTL.Bottom = SizeL.cy

                                                        ' Makes the new form name unique among the user
                                                        ' forms by appending a counter in parentheses. With
                                                        ' forms named N and N(1), a hit on N moves the name
                                                        ' to N(1), a hit on N(1) moves it to N(2), and a
                                                        ' scan with no hit ends the loop.
                                                        Dim StrBackupPaperName As String = StrCls_Create_PaperName
                                                        Dim IntBackupCounter As Integer = 1
                                                        Dim BlnBackupSame As Boolean = False
                                                        Do
                                                            BlnBackupSame = False
                                                            For Lng_DlgLoopSearch = 0 To _FORM_INFO_1.Length - 1
                                                                If _FORM_INFO_1(Lng_DlgLoopSearch).pName = StrBackupPaperName Then
                                                                    StrBackupPaperName = StrCls_Create_PaperName & "(" & IntBackupCounter.ToString & ")"
                                                                    IntBackupCounter += 1
                                                                    BlnBackupSame = True
                                                                End If
                                                            Next
                                                        Loop While BlnBackupSame

                                                        '追加する用紙名はプリンターの用紙一覧にないです
                                                        If ObjNSDPrinterSetting.AddForm(StrPrinterName, StrBackupPaperName, SizeL, RecTL) Then
                                                            ' Only a successful add sets the flag that allows
                                                            ' the second pass.
                                                            Bln_DlgLoopPaperAdd = True
                                                            ' 追加した用紙を次の周で探せるよう、用紙の一覧をプリンターから作り直す
                                                            ResetPaperSize()
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If

                                    End If
                                    Lng_DlgLoopCounterPaperAdd += 1
                                Loop While Bln_DlgLoopPaperAdd


                                ' Selecting the found index raises the paper combo's event, which
                                ' updates the size labels.
                                If Lng_GetSelectPaperSizeIndex <> -1 Then
                                    .SelectedIndex = Lng_GetSelectPaperSizeIndex
                                Else
                                    ' Yes unchecks the paper check box and disables the paper
                                    ' controls, so SetInputData will store the paper setting as
                                    ' off. No only tells the user to create the form by hand.
                                    If NSDMsgBox("用紙が設定できません。" & vbCrLf & _
                                                 "用紙の指定を外します。" & vbCrLf & _
                                                 "よろしいですか？", MessageBoxButtons.YesNo, Nothing, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, Nothing _
                                                 ) = Windows.Forms.DialogResult.Yes Then
                                        Me.Chk_PaperKind.Checked = False
                                        Chk_PaperKind_CheckedChanged_Sub()
                                    Else
                                        NSDMsgBox("用紙が設定できません。" & vbCrLf & _
                                                  "用紙を手動で作成し、用紙に設定してください。", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, Nothing)
                                    End If
                                End If
                            End With
                        End Using
                    End If
                End With
            End Using

        Catch ex As Exception
        End Try

    End Sub

    '設定ペーパーサイズと一致するか
    Private Function IsOkPaperSize(ByRef StrcRef_FORM_INFO_1 As PrinterSetting.FORM_INFO_1, _
                                   ByRef ClsRef_PS As PrinterSetting, _
                                   ByRef StrRef_ErrMsg As String, _
                                   Optional ByVal SngVal_SelectWidth As Single = 0) As Boolean
        ' Tells whether a printer form fits the run information. Its height must equal the run
        ' information height, and its width must equal the run information width when a selection
        ' width is given or be at least that width when it is 0. All four margins of the imageable
        ' area must be 0. The first failed check writes its message into StrRef_ErrMsg and the
        ' result is False; an exception also yields False.
        Dim B_RetIsOkPaperSize As Boolean = False
        Dim SngVal_Width As Single
        Dim SngVal_Height As Single

        Try
            '用紙サイズを取得します。
            SngVal_Width = ClsRef_PS.GetFormSizeValue(False, StrcRef_FORM_INFO_1.Size.cx)
            SngVal_Height = ClsRef_PS.GetFormSizeValue(False, StrcRef_FORM_INFO_1.Size.cy)

            ' Sizes pass through GetFormSizeValue before an exact comparison. With run information
            ' of 8.5 by 11, a 10 by 11 form passes when the selection width is 0 but fails when a
            ' width is given.
            If SngVal_Height <> Me.SngCls_Create_PaperHeight Then
                StrRef_ErrMsg = "設定用紙の高さが「" & Me.SngCls_Create_PaperHeight.ToString & "インチ」でありません。"
            ElseIf SngVal_SelectWidth <> 0 AndAlso SngVal_Width <> Me.SngCls_Create_PaperWidth Then
                StrRef_ErrMsg = "設定用紙の幅が「" & Me.SngCls_Create_PaperWidth.ToString & "インチ」でありません。"
            ElseIf SngVal_SelectWidth = 0 AndAlso SngVal_Width < Me.SngCls_Create_PaperWidth Then
                StrRef_ErrMsg = "設定用紙の幅が「" & Me.SngCls_Create_PaperWidth.ToString & "インチ以上」でありません。"
            Else
                '用紙の余白を取得します。
                If StrcRef_FORM_INFO_1.ImageableArea.Left <> 0 Then
                    StrRef_ErrMsg = "設定用紙の左余白が「0」でありません。"
                Else
                    If StrcRef_FORM_INFO_1.ImageableArea.Top <> 0 Then
                        StrRef_ErrMsg = "設定用紙の上余白が「0」でありません。"
                    Else
                        ' The right and bottom margins are the distances from the imageable area's
                        ' right and bottom edges to the form's width and height.
                        If StrcRef_FORM_INFO_1.Size.cx - StrcRef_FORM_INFO_1.ImageableArea.Right <> 0 Then
                            StrRef_ErrMsg = "設定用紙の右余白が「0」でありません。"
                        Else
                            If StrcRef_FORM_INFO_1.Size.cy - StrcRef_FORM_INFO_1.ImageableArea.Bottom <> 0 Then
                                StrRef_ErrMsg = "設定用紙の下余白が「0」でありません。"
                            Else
                                B_RetIsOkPaperSize = True
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

        Return B_RetIsOkPaperSize
    End Function

    ''' <summary>
    ''' Fires whenever the first unit button is checked or unchecked, so the size labels are redrawn
    ''' in the unit now chosen.
    ''' </summary>
    Private Sub RB_PaperUnit01_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PaperUnit01.CheckedChanged
        Try
            Cmb_PaperKind_SelectedIndexChanged_Sub()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the layout dialog for the selected pattern with copies of this dialog's data. On OK it
    ''' takes back the layout list and writes it to the information folder. Afterwards the pattern's
    ''' entry is put back to its state before SetInputData wrote the controls into it.
    ''' </summary>
    Private Sub Btn_LayOut_Click(sender As Object, e As EventArgs) Handles Btn_LayOut.Click
        Try
            Using opt As New Dialog_PrnCoord

                'パラメータ設定
                With opt
                    .DenpyouKind = Me.DenpyouKind

                    .PatternNo = Me.Cmb_Pattern.SelectedIndex
                    .DenpyouName = Me.StrCls_DenpyouName
                    ' The pattern is passed locked, so the layout dialog works on this pattern
                    ' only.
                    .PatternNoLock = True
                    ' Array.Clone copies only the array, so the layout objects themselves stay
                    ' shared with this dialog's list.
                    .PrintLayOutInfoList = Me.Cls_NSDPrinterPrintLayoutInfoList.Clone
                    .InitPrintLayOutInfo = Me.InitPrintLayOutInfo.Clone

                    ' Saves the entry before SetInputData writes the controls into it. The layout
                    ' dialog then receives the settings as currently shown, while the list entry
                    ' can be put back afterwards.
                    Dim DialogSave_PrinterSettingInfo As New NSDPrinterInfo.SettingInfo
                    DialogSave_PrinterSettingInfo = Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex).Clone

                    Me.SetInputData(Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex))

                    .PrintSettingInfo = CType(Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex).Clone, NSDPrinterInfo.SettingInfo)
                    .RunInfo = Me.RunInfo
                    .InformationFolder = Me.StrCls_InformationFolder

                    .Event_P_PrintPreviewShow = Me.IntCls_Event_PrintPreviewShow

                    If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' Only an OK from the layout dialog replaces the layout list and writes
                        ' it, using the information folder the caller set.
                        Me.Cls_NSDPrinterPrintLayoutInfoList = .PrintLayOutInfoList.Clone

                        Dim PrinterInfo As NSDPrinterInfo
                        PrinterInfo = New NSDPrinterInfo
                        'あえて全パターン無効にする
                        PrinterInfo.WriteInfo_PrinterLayOut(Me.StrCls_InformationFolder, -1, Me.Cls_NSDPrinterPrintLayoutInfoList)
                        PrinterInfo = Nothing
                    End If

                    ' Runs whether or not the layout dialog returned OK.
                    Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex) = CType(DialogSave_PrinterSettingInfo.Clone, NSDPrinterInfo.SettingInfo)
                    ' The selected pattern follows the restored entry, so the changes still shown in
                    ' the controls are written into the list on a pattern switch or OK.
                    Me.Cls_SelectPrinterSettingInfoList = Me.Cls_NSDPrinterSettingInfoList(Me.Cmb_Pattern.SelectedIndex)

                End With
            End Using

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the printer's property window through PrinterSetting, with this form's handle as
    ''' owner. The button is enabled only when SetPrinter has a printer selected, so the item read
    ''' is a printer name.
    ''' </summary>
    Private Sub Btn_PrinterProperty_Click(sender As Object, e As EventArgs) Handles Btn_PrinterProperty.Click
        Try
            Using opt As New PrinterSetting
                Dim StrPrinterName As String = Nothing

                With Me.Cmb_PrinterName
                    StrPrinterName = .Items(.SelectedIndex)
                End With

                opt.ShowPrinterProperty(StrPrinterName, Me.Handle)
            End Using

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
