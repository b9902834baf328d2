' Holds the form's per-instance state (print page counters, the current setting-file info, print
' selection-count flag and count, and two sets of window bounds), builds the controls through
' InitializeComponent, and releases the components container when the form is disposed.
Imports System.Security.Cryptography
Imports NSD_DenpyoDataInfo

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private CstIntCls_ConditionsCheck As Integer = 1            '制約チェック・符丁マスタ区分の会社名称チェック
    ''' <summary>
    ''' Defaults to the manifest-wastes denpyou kind until code changes it.
    ''' </summary>
    Private IntCls_DenpyouKind As NSD_DENPYOU_KIND = NSD_DENPYOU_KIND.D_Manifest_Wastes
    Private IntCls_PrintPageNo As Integer = 0                   '印刷用ページ番号
    Private IntCls_PrintEndPageNo As Integer = 0                   '印刷EndPage用ページ番号
    Private Cls_NowSettingInfo As New NSD_DenpyoDataInfo.NSD_DenpyouSettingFileInfo
    Private BlnCls_Cmb_SettingFile_SelectedIndexChanged As Boolean = False
    Private BlnCls_DenpyouPrint_SelectCount As Boolean = False  '　伝票印刷時の選択中伝票数情報更新フラグ
    Private IntCls_DenpyouPrint_SelectCount As Integer = 0      '　伝票印刷時の選択中伝票数
    Private BlnCls_Restart As Boolean = False

#Region "フォームの位置・座標"
    Private Form_Top As Integer = 0
    Private Form_Left As Integer = 0
    Private Form_Height As Integer = 0
    Private Form_Width As Integer = 0

    Private Form_Before_Top As Integer = 0
    Private Form_Before_Left As Integer = 0
    Private Form_Before_Height As Integer = 0
    Private Form_Before_Width As Integer = 0

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed cleanup runs only when disposing is True and the container exists; with
            ' disposing False it is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so the base Dispose still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
