' Declares the designer-side fields of the main Windows Forms window: the selected slip-kind
' state, an array of the form's group boxes, a Single array of font rates, the designer's
' component container, and every control and menu item as a Friend WithEvents field. No methods
' appear here, so these fields act as shared state for any other Partial declaration of Form1,
' which Visual Basic joins with this one into a single class. Because each control field is
' WithEvents, a Handles clause naming it only receives events once a control has been assigned to
' that field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 変数定義 "

    ''' <summary>
    ''' Stays Nothing until something assigns it, so reading its members earlier raises a
    ''' NullReferenceException.
    ''' </summary>
    Private Cls_NowDenpyouKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo        '現在の伝票種類
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until ReDim or an assignment gives it
    ''' elements. Indexes then run from 0 to Length - 1.
    ''' </summary>
    Private Cls_GB_Denpyou() As NSDGroupBox.NSDGroupBox                             'このフォームのGBを配列化

    ''' <summary>
    ''' Like the group box array, this is Nothing until sized. Single holds about seven significant
    ''' digits, so a ratio such as 1/3 is stored as roughly 0.3333333.
    ''' </summary>
    Private SngCls_FontRate As Single()

#End Region

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches any Handles-clause handlers from the
    ''' old instance and attaches them to the new one. This holds for every control field below.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' While nothing is selected, SelectedIndex is -1 and SelectedItem is Nothing, so code reading
    ''' the current choice must check for that case.
    ''' </summary>
    Friend WithEvents Cmb_DenpyouKind As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Pattern As System.Windows.Forms.Label
    Friend WithEvents Cmb_PrintPattern As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_ReadData As System.Windows.Forms.Button
    ''' <summary>
    ''' Value is a Decimal kept between Minimum and Maximum, which default to 0 and 100. Setting
    ''' Value to 150 under those defaults throws ArgumentOutOfRangeException instead of clamping.
    ''' </summary>
    Friend WithEvents NUD_DispData As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lbl_DispData As System.Windows.Forms.Label
    Friend WithEvents Lbl_DispDataCount As System.Windows.Forms.Label
    Friend WithEvents Btn_New As System.Windows.Forms.Button
    Friend WithEvents Btn_ReadDataPrint As System.Windows.Forms.Button
    Friend WithEvents Btn_Print As System.Windows.Forms.Button
    Friend WithEvents Cmb_SettingFile As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' The menu items below are separate fields, so a menu entry and a button that start the same
    ''' action each need their own handler or a shared Handles list.
    ''' </summary>
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents File_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_End As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Row_ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowAdd_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowDelete_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Page_ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageAdd_ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageDelete_ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowPage_ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddItem_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddBarcode_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddString_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNo_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddPicture_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetItem_ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteItem_ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tool_ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_SettingFileList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_ReadDataStructure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Option_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HELP_ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_PrintLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_SerPrinter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_ReadDataLayoutFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_WriteDataLayoutFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_CommandLineBat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMI_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_ReadData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI_ReadDataAndPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, not only Form1
    ''' itself.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Btn_End As System.Windows.Forms.Button
    Friend WithEvents Lbl_ReadFileName As System.Windows.Forms.Label

End Class
