' Groups small holder classes used by the forms. There are list entries shown when a text box is
' clicked, data kind choices, and a text box's link to a system table field. There are also
' records of an opened form, a button or a write-button text box tied to a table number. The two
' list entry classes return Name from ToString, so list controls that display items through
' ToString show that text. Constructors wrap their assignments in Try blocks that discard any
' exception, so a failing step leaves the remaining fields at their declared defaults.
Option Explicit On
Option Strict On

''' <summary>
''' プログラムコントロール時に利用する共通クラス
''' </summary>
''' <remarks></remarks>
Public Class NSD_PG_CtrlInfo
    ''' <summary>
    ''' テキストボックスクリック時にリスト表示するリストに対する情報を格納するクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_HelpList_UseKindInfo
        Public Name As String = Nothing                                             'リストアイテム
        ''' <summary>
        ''' The only constructor overwrites this default, so USE_OK is seen only if the value passed
        ''' is USE_OK.
        ''' </summary>
        Public Int_UseKind As NSDDataFile.NSD_DATA_USE_KIND = _
            NSDDataFile.NSD_DATA_USE_KIND.USE_OK                                    '使用判断種別

        ''' <summary>
        ''' 使用可否コンストラクタ
        ''' </summary>
        ''' <param name="StrVal_Name"></param>
        ''' <param name="IntVal_UseKind"></param>
        ''' <remarks></remarks>
        Public Sub New(StrVal_Name As String, IntVal_UseKind As NSDDataFile.NSD_DATA_USE_KIND)
            Try
                Name = StrVal_Name
                Int_UseKind = IntVal_UseKind
            Catch ex As Exception
            End Try
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function

    End Class

    ''' <summary>
    ''' データ種別を格納
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_Denpyou_DataKindInfo
        Public Name As String = Nothing
        ''' <summary>
        ''' KIND_ALL is 0, and the kinds after it take 1 and 2 in order.
        ''' </summary>
        Public Int_DataKind As NSD_DENPYOU_DATA_KIND = NSD_DENPYOU_DATA_KIND.KIND_ALL

        ''' <summary>
        ''' データの種類
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum NSD_DENPYOU_DATA_KIND As Integer
            ''' <summary>すべてのデータ</summary>
            ''' <remarks></remarks>
            KIND_ALL = 0

            ''' <summary>入力用伝票データ</summary>
            ''' <remarks></remarks>
            KIND_DENPYOU_INPUT

            ''' <summary>他データ取り込み専用データ</summary>
            ''' <remarks></remarks>
            KIND_DENPYOU_GET_OTHERDATA

        End Enum

        ''' <summary>
        ''' 使用可否コンストラクタ
        ''' </summary>
        ''' <param name="StrVal_Name"></param>
        ''' <param name="IntVal_DataKind"></param>
        ''' <remarks></remarks>
        Public Sub New(StrVal_Name As String, IntVal_DataKind As NSD_DENPYOU_DATA_KIND)
            Try
                Name = StrVal_Name
                Int_DataKind = IntVal_DataKind
            Catch ex As Exception
            End Try
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function

    End Class

    ''' <summary>
    ''' テキストボックスの結合状態を表すクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_Text_LinkInfo
        'Tixtbox結合表記
        Public IntCls_LinkTableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri
        ''' <summary>
        ''' A link made with the default constructor points at Tbl_ServerKanri, field 0, with no
        ''' field name and with auto search on.
        ''' </summary>
        Public IntCls_LinkFieldNo As Integer = 0
        Public StrCls_LinkFieldName As String = Nothing
        Public BlnCls_AutoSearch As Boolean = True

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Try
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="IntVal_TableNo">リンクするテーブル生成番号</param>
        ''' <param name="IntVal_FieldNo">リンクするテーブルのフィールドNo</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal IntVal_TableNo As NSDSystemTable.TableNo, _
                       ByVal IntVal_FieldNo As Integer)
            Try
                IntCls_LinkTableNo = IntVal_TableNo
                IntCls_LinkFieldNo = IntVal_FieldNo
                ' The field name is looked up only when the shared system table writer exists.
                ' Table and field numbers are assigned first, so they are kept even when the name
                ' stays Nothing or the lookup throws.
                If ClsPub_SystemTableWrite IsNot Nothing Then
                    StrCls_LinkFieldName = ClsPub_SystemTableWrite.GetTableFieldName(IntVal_TableNo, IntVal_FieldNo, -1)
                End If
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="IntVal_TableNo">リンクするテーブル生成番号</param>
        ''' <param name="IntVal_FieldNo">リンクするテーブルのフィールドNo</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal IntVal_TableNo As NSDSystemTable.TableNo, _
                       ByVal IntVal_FieldNo As Integer, _
                       ByVal BlnVal_AutoSearch As Boolean)
            Try
                IntCls_LinkTableNo = IntVal_TableNo
                IntCls_LinkFieldNo = IntVal_FieldNo
                If ClsPub_SystemTableWrite IsNot Nothing Then
                    StrCls_LinkFieldName = ClsPub_SystemTableWrite.GetTableFieldName(IntVal_TableNo, IntVal_FieldNo, -1)
                End If
                ' This is assigned after the lookup, so if GetTableFieldName throws, the catch
                ' skips this line and BlnCls_AutoSearch keeps its default True.
                BlnCls_AutoSearch = BlnVal_AutoSearch
            Catch ex As Exception
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' 処理を行う際の画面再描画処理用,処理を行う画面に表示している画面情報を格納するクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_OtherFormRunInfo
        Implements IDisposable
        Public Int_Form_TableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri
        Public Cls_Button As Button = Nothing

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="IntVal_Form_TableNo">開かれたフォームのテーブル番号</param>
        ''' <param name="ClsRef_Button">開かれたボタン</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal IntVal_Form_TableNo As NSDSystemTable.TableNo, _
                       ByRef ClsRef_Button As Button)
            Try
                Int_Form_TableNo = IntVal_Form_TableNo
                ' Only the reference is stored, so this object and the caller point at the same
                ' button, and ByRef leaves the caller's variable unchanged here.
                Cls_Button = ClsRef_Button
            Catch ex As Exception
            End Try
        End Sub
        ''' <summary>
        ''' Dispose
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
            Try
                ' Dispose only drops this object's reference; the button itself is not disposed
                ' and stays with its form.
                If Cls_Button IsNot Nothing Then
                    Cls_Button = Nothing
                End If
            Catch ex As Exception
            End Try
        End Sub
    End Class
    ''' <summary>
    ''' プログラムが利用するフォーム情報格納クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_OtherFormInfo
        Public Int_Form_TableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri
        ''' <summary>
        ''' There is no constructor, so callers set these public fields after New, and
        ''' Int_Form_TableNo reads Tbl_ServerKanri until then.
        ''' </summary>
        Public Cls_Form As Form = Nothing
    End Class

    ''' <summary>
    ''' 書込みボタンがクリックされた場合に格納されているデータの情報格納クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_PG_WriteButtonInfo
        Public Int_TableNo As NSDSystemTable.TableNo = NSDSystemTable.TableNo.Tbl_ServerKanri
        ''' <summary>
        ''' As in the form record, Int_TableNo stays Tbl_ServerKanri and Cls_TextBox stays Nothing
        ''' until the caller assigns them.
        ''' </summary>
        Public Cls_TextBox As NSDTextBox = Nothing
    End Class

End Class
