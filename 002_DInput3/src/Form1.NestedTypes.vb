' Declares data holders and enumerations nested in Form1 that carry control state between the
' form's other code: text item control info, the chosen setting, slip control placement, item tag
' rectangles, a saved window position structure, and fixed option values. The classes expose only
' public fields, and their constructors just put those fields into a starting state, so callers
' fill them in and read them back directly. Unset indices start at -1 or 0 and references at
' Nothing, which callers must check before use.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''PG制御用テキスト項目情報クラス
    Public Class NSD_PG_Text_DenpyoInfo
        Public Int_CtrlStyle As NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE    'テキスト項目のコントロール種別
        Public Int_ItemIndex As Integer                                         '項目インデックス
        Public Int_TextIndex As Integer                                         'テキストインデックス
        Public Cls_TextList As ArrayList                                        'テキストリスト
        Public Cls_CtrlList As ArrayList                                        'コントロールリスト
        Public Cls_Item As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item                 'テキスト項目情報

        ''' <summary>
        ''' Starts with no control style and both indices at -1, so a holder not yet bound to a text
        ''' item can be recognized; the two lists stay Nothing until a caller assigns them.
        ''' </summary>
        Public Sub New()
            Int_CtrlStyle = NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_CTRL_STYLE.Style_Nothing
            Int_ItemIndex = -1
            Int_TextIndex = -1
            Cls_TextList = Nothing
            Cls_CtrlList = Nothing
            Cls_Item = Nothing
        End Sub
    End Class
    ''PG制御用設定情報クラス
    Public Class NSD_PG_SettingInfo
        Public Int_SelectNo As Integer                                          '設定No.
        Public Int_DataFileStyle As NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo.NSD_DENPYOU_READ_DATA_FILE_STYLE '設定するデータの種類

        ''' <summary>
        ''' Only the setting number is set here; Int_DataFileStyle keeps its enum type's zero value.
        ''' </summary>
        Public Sub New()
            Int_SelectNo = 0
        End Sub
    End Class
    ''PG制御用伝票コントロール設定情報クラス
    Public Class NSD_PG_DenpyouCtrlSettingInfo
        Public Int_CStyle As NSDControlMove.NSD_CM_Ctrl_Style                 'コントロールの種類
        Public Cls_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo        '伝票種類コントロールへのポインター
        Public Ctrl_TabPage As TabPage                                        'タブページコントロールへのポインター
        Public Int_MIndex As Integer                                          'タブページコントロールへのインデックス
        Public Int_TxtBoxIndex As Integer                                     'テキストボックスコントロールへのインデックス
        Public Int_CheckBoxIndex As Integer                                   'チェックボックスコントロールへのインデックス
        Public Int_CmbBoxIndex As Integer                                     'コンボボックスコントロールへのインデックス

        ''' <summary>
        ''' Every index starts at 0, which is also a valid index, so a new instance looks the same
        ''' as one that points at the first tab page or control; the style defaults to text box.
        ''' </summary>
        Public Sub New()
            Int_CStyle = NSDControlMove.NSD_CM_Ctrl_Style.Style_TextBox
            Cls_DKind = Nothing
            Ctrl_TabPage = Nothing
            Int_MIndex = 0
            Int_TxtBoxIndex = 0
            Int_CheckBoxIndex = 0
            Int_CmbBoxIndex = 0
        End Sub
    End Class
    ''PG制御用項目タグサイズ情報クラス
    Public Class NSD_PG_TagItemSize
        ''' <summary>
        ''' Stays False until a caller marks the tag size setup as done.
        ''' </summary>
        Public Bln_SetOk As Boolean             '設定処理結果
        ''' <summary>
        ''' Neither array is created here, so a caller must create SetBound and Bounds before
        ''' indexing them.
        ''' </summary>
        Public SetBound() As Boolean            '項目タグサイズ設定結果
        Public Bounds() As Rectangle            '項目タグの矩形

        'タグサイズ指定が無い場合のデフォルト値
        Public Int_TabWakuWidth As Integer      '枠の幅
        Public Int_AfterSpaceX As Integer       'タグ間スペースの開始位置
        Public Int_AfterSpaceWidth As Integer   'タグ間スペースの幅
        Public Sng_Height As Single             '高さ

        ''' <summary>
        ''' Each default tag size field is set to -1 to mark that no default value has been supplied
        ''' yet.
        ''' </summary>
        Public Sub New()
            Bln_SetOk = False
            Int_TabWakuWidth = -1
            Int_AfterSpaceX = -1
            Int_AfterSpaceWidth = -1
            Sng_Height = -1
        End Sub
    End Class
    ''Windows Form 表示位置ファイル用クラス
    Public Class myInfoData
        ''' <summary>
        ''' Has no constructor, so every field starts at 0 until a caller sets it.
        ''' </summary>
        Public Class WindowState
            Public a As Integer    '通常時座標(0)/最大化時座標(1)
            Public Top As Integer    '位置 
            Public Left As Integer    '位置
            Public Height As Integer  '大きさ
            Public Width As Integer   '大きさ
        End Class

        Public Class Info
            ''' <summary>
            ''' Stays Nothing until a caller assigns a WindowState, because Info has no constructor.
            ''' </summary>
            Public State As WindowState 'フォームの状態
        End Class
    End Class
    Private Enum NSD_PG_Denpyou_Location As Integer
        X = 8
        Y = 109
    End Enum

    ''プリント記載方法(全体出力券(1t))設定
    Private Enum NSD_PG_PrinterPrintType As Integer
        ''' <summary>
        ''' Type_Nothing has the value 0, the enum's default, so an unassigned print type field
        ''' reads as Type_Nothing.
        ''' </summary>
        Type_Nothing = 0
        Type_OneUnit = 1
        Type_AllUnit = 2
    End Enum

    ''伝票種類用コンボボックス列挙
    ''２次処理の場合は結合伝票（Ｂ＋Ｄ＋マニ）には「再交付」の項目が存在しないため「再交付」を除外
    Private Enum NSD_PG_DenpyouKind_Cmb_Style As Integer
        ''' <summary>
        ''' The values run consecutively from 0, so each one can match a zero-based item position in
        ''' the slip kind combo box.
        ''' </summary>
        D_Manifest_Wastes = 0                                             '1.廃棄物マニフェスト（マニフェストのみ）
        D_Manifest_IndustrialWaste_A_Nonstop = 1                          '2.産業廃棄物Ａ票（マニフェストのみ）唯一の１次処理票  
        D_Manifest_IndustrialWaste_A_Transshipment = 2                    '3.産業廃棄物Ａ票（積替または保管有）
        D_Manifest_IndustrialWaste_Construction_Relation_Waste = 3        '4.建設系廃棄物マニフェスト
        D_Manifest_IndustrialWaste_A_Nonstop2 = 4                         '6.産業廃棄物Ａ票（マニフェスト＋Ｂ＋Ｄ）
        D_Manifest_ClericalWastes = 5                                     '7.事務処理用（受渡確認票）
    End Enum

End Class
