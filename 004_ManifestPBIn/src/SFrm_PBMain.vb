' Declares the designer half of a Windows Forms class: the constructor builds the controls through
' InitializeComponent, Dispose frees the designer's component container before the base form
' cleans up, and the fields hold the form's labels, buttons, text boxes, numeric selector and menu
' items plus its table, search, help-list and paging state. The state fields start as Nothing, -1,
' 0 or False, so any code reading them must allow for these start values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SFrm_PBMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Until InitializeComponent runs, every WithEvents control field is Nothing, so no control may
    ''' be touched before this call.
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' AndAlso keeps components untouched when disposing is False or when no container was
            ' ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, the base form's own disposal still runs even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public WithEvents lets code outside the assembly reach these controls, while Handles clauses
    ''' attach their event handlers whenever a control is assigned.
    ''' </summary>
    Public WithEvents Lbl_WriteCount As Label
    Public WithEvents Btn_NextData As Button
    Public WithEvents Lbl_MaxDataCount As Label
    Public WithEvents Btn_BeforeData As Button
    Public WithEvents NUD_DispData As NumericUpDown
    Public WithEvents P_Search As Panel
    Public WithEvents P_NUD As Panel
    ''' <summary>
    ''' Friend limits these menu items and controls to the same assembly.
    ''' </summary>
    Friend WithEvents TSMI_HELP_Contents As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents TSMI_HELP_HP As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents TSMI_HELP_Version As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize_01 As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize_02 As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize_03 As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize_04 As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize_05 As ToolStripMenuItem
    Friend WithEvents TSMI_InputTxtSize_06 As ToolStripMenuItem
    Friend WithEvents Lbl_Collection_No As Label
    Friend WithEvents Lbl_DE_Place_No As Label
    Friend WithEvents Lbl_Gyousyu As Label
    Friend WithEvents Txt_Collection_No As TextBox
    Friend WithEvents Txt_DE_Place_No As TextBox
    Friend WithEvents Txt_Gyousyu As TextBox
    Friend WithEvents Btn_Gyousyu_Write As Button
    Friend WithEvents Btn_Gyousyu As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Txt_LastWriteDay As TextBox
    Friend WithEvents Lbl_LastWriteDay As Label
    Friend WithEvents Lbl_ZipCode As Label

    ''' <summary>
    ''' Despite its prefix this is an ordinary field, not Const, so it can be reassigned.
    ''' </summary>
    Private CstIntCls_ConditionsCheck As Integer = 1   '読込時正常終了

    Private StrCls_MyTableName As String = Nothing                  'フォームのテーブル名
    Private StrCls_MyTableListName As String = Nothing

    Private Cls_FileInfo As NSDDataFile.NSD_DataFileInfo = Nothing                  'データファイル設定クラス
    Private Cls_CtrlInfo As NSD_DenpyoDataInfo.NSD_OneTableCtrlInfo               '画面制御情報

    Private Cls_SystemTableWrite As NSDSystemTableWrite = Nothing                 'システムログ書込クラス

    Private Cls_DropDownComboButtonImage As Bitmap = Nothing                 'ドロップダウンコンボボックスイメージ取得クラス

    Private StrCls_NoInputTextBoxGotFocusText As String = Nothing
    Private Cls_LastInputTextBox As TextBox = Nothing

    Private Cls_SearchTextBox As NSDTextBox() = Nothing
    Private Cls_SearchKeyList As NSDDataFile.NSD_DATA_SearchKeyInfo() = Nothing
    Private StrCls_IME_KanaFilePath As String = Nothing

    Private Cls_SearchInfo As NSDDataFile.NSD_SEARCH_DATA_NAME_INFO = Nothing
    Private IntCls_SearchInfoNo As Integer = -1

    Private Cls_SearchKey As NSDDataFile.NSD_DATA_SearchKeyInfo = Nothing
    Private Cls_SearchFieldInfo As NSDDataFile.NSD_SEARCH_KEY_FIELDS_INFO() = Nothing

    ''' <summary>
    ''' Stays Nothing until an array is assigned, so it must be checked before indexing.
    ''' </summary>
    Private SngCls_FontRate() As Single = Nothing

    Private IntCls64_ReadDataID As Long = 0

    Private BlnCls_NUD_DispData_ValueChanged_Flag As Boolean = False

    Private Cls_HelpComboBoxList() As NSDSearchDataInfo.NSD_HelpSelsectDispInfo = Nothing
    Private Cls_HelpList() As SFrm_HelpList = Nothing

    Private Cls_OtherForm() As NSD_PG_CtrlInfo.NSD_PG_OtherFormInfo = Nothing

    ''' <summary>
    ''' These numbers start at -1, a value outside any zero-based array index, unlike the fields
    ''' that start at 0.
    ''' </summary>
    Private IntCls_MainTableNo As Integer = -1
    Private IntCls_DataStyleNo As Integer = 0
    Private Int32Cls_ChangeCount As Integer = 0

    Private IntCls_TextIndex_NoInput As Integer = 0                          '保存失敗時の入力No.
    Private IntCls_CmbValue_TextIndex As Integer = -1
    Private IntCls_TextIndex_Memo As Integer = 0
    Private Cls_StateInfo As NSDClass.NSD_ControlStateInfo = Nothing

    Private IntCls_DispDataNo As Integer = -1
    Private BlnCls_CallDenpyouInput As Boolean = False
    Private BlnCls_CheckRun_ClearData As Boolean = False
    Private BlnCls_Restart As Boolean = False
    Private BlnCls_WriteProgramIni_NotSave As Boolean = False

    Private BlnCls_Form1_FormClosing As Boolean = False
    ''' <summary>
    ''' All flags start False.
    ''' </summary>
    Private BlnCls_Start As Boolean = False

End Class
