' Windows Forms print main form that declares its menu items, help buttons, radio buttons, group
' box and wait animation as WithEvents fields, next to private state for a data file, search info,
' voucher lists, search-item layout spacing, focus colors and search and restart flags. The
' constructor runs InitializeComponent before anything else, and Dispose releases the components
' container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SFrm_PrnMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets Handles clauses elsewhere in the partial class bind to
    ''' their events; assigning a new object to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents TSMI_HELP_HP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_HELP_Version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_PrintOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_End As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WA_01 As WaitAnime.WaitAnime
    Friend WithEvents Cmb_DataType As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Start_Help_05 As System.Windows.Forms.Button
    Friend WithEvents Btn_Start_Help_04 As System.Windows.Forms.Button
    Friend WithEvents Btn_Start_Help_03 As System.Windows.Forms.Button
    Friend WithEvents Btn_Start_Help_02 As System.Windows.Forms.Button
    Friend WithEvents Btn_Start_Help_01 As System.Windows.Forms.Button
    Friend WithEvents Btn_End_Help_05 As System.Windows.Forms.Button
    Friend WithEvents Btn_End_Help_04 As System.Windows.Forms.Button
    Friend WithEvents Btn_End_Help_03 As System.Windows.Forms.Button
    Friend WithEvents Btn_End_Help_02 As System.Windows.Forms.Button
    Friend WithEvents Btn_End_Help_01 As System.Windows.Forms.Button
    Friend WithEvents Lbl_DataStyle As System.Windows.Forms.Label
    Friend WithEvents TSMI_PrintLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_SerPrinter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RB_PrintStyle03 As System.Windows.Forms.RadioButton
    Friend WithEvents GB_PrintCheck As NSDGroupBox.NSDGroupBox
    Friend WithEvents RB_Check1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Check2 As System.Windows.Forms.RadioButton

    '//データファイルクラス
    Private ClsPrv_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing
    ''' <summary>
    ''' Starts as Nothing, so code that reads it must first check that it has been set.
    ''' </summary>
    Private ClsPrv_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Nothing

    ''' <summary>
    ''' Starts at -1 rather than 0 so that it does not match any zero-based index until it is
    ''' assigned; 0 would look like the first entry.
    ''' </summary>
    Private IntCls_TableNo As Integer = -1
    Private Cls_CtrlInfo As NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo

    '//区分入力テキスト
    Private Cls_DataKindTextBox As NSDTextBox = Nothing
    Private BlnCls_DataKind As Boolean = False

    '//フォント倍率
    Private SngCls_FontRate() As Single = Nothing

    '//自動採番チェックボックス
    Private Cls_AutoCheck As NSDCheckBox

    '税込・税別ラジオボタン格納コントロール配列
    Private Cls_RadioButton() As NSDRadioButton

    '//ラベルのGot/LostFocus時カラー
    Private Cls_GotFocus_LabelColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 255))
    ''' <summary>
    ''' RGB yields an OLE color integer, which FromOle turns into a Color; labels turn blue on got
    ''' focus and go back to black on lost focus.
    ''' </summary>
    Private Cls_LostFocus_LabelColor As System.Drawing.Color = System.Drawing.Color.Black

    '//コンボボックスのGot/LostFocus時カラー
    Private Cls_ComboboxGotFocusColor As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 128))
    ''' <summary>
    ''' Lost focus returns to the system Window color instead of a fixed white, so the combo box
    ''' follows the user's color scheme.
    ''' </summary>
    Private Cls_ComboboxLostFocusColor As System.Drawing.Color = System.Drawing.SystemColors.Window

    '//ドロップダウンコンボボタン表示画像
    Private Cls_DropDownComboButtonImage As System.Drawing.Bitmap = Nothing

    '//伝票情報リスト
    Private Cls_DenpyouInfoList As ArrayList = Nothing

    ''' <summary>
    ''' Declared without bounds, the array is Nothing until it is sized with ReDim or assigned.
    ''' </summary>
    Private IntCls_ReadDenpyouMaxCount() As Integer

    '//選択伝票情報リスト
    Private Cls_Select_DenpyouInfoList As ArrayList = Nothing

    '//伝票情報リスト配列番号
    Private IntCls_DenpyouKind As Integer = 0

    '//伝票種類情報制御クラス
    Private Cls_NowDenpyouKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo = Nothing

    '//検索情報格納クラス
    Private Cls_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Nothing

    Private IntCls_SearchInfoNo As Integer = -1

    '//初期表示時各検索条件項目の高さ
    Private IntCls_FirstCtrlTop As Integer = 15
    Private IntCls_OneTextVerticalSpace As Integer = 5
    Private IntCls_OneTexthorizontalSpace As Integer = 5
    Private IntCls_SearchItemLineHeight As Integer = 20

    Private SngCls_DayWidth() As Single
    Private SngCls_DayHeight() As Single

    Private StrCls_OutInfoFolder As String = Nothing

    ''' <summary>
    ''' The searching flag and the stop-request flags all start False, so no search counts as
    ''' running when the form opens.
    ''' </summary>
    Private BlnCls_Searching As Boolean = False
    Private BlnCls_SearchStopCheck As Boolean = False

    Private BlnCls_SearchStop As Boolean = False

    '//出力データ
    Private IntCls_OutDataIndexMax As Integer = 5

    Private BlnCls_Restart As Boolean = False

    Private BlnCls_WriteProgramIni_NotSave As Boolean = False

    ''' <summary>
    ''' Defaults to True, unlike the other Boolean flags of this form, which all start False.
    ''' </summary>
    Private BlnCls_PrintCheck As Boolean = True

    ''' <summary>
    ''' The control fields have no initializer and hold Nothing until InitializeComponent runs, so
    ''' it must come first in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form's Dispose run even if disposing the container throws.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing True), and only
            ' when a container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
