' Prepares the printing setup for one slip type by creating a new NSDManifest and loading printer
' and slip-read definitions keyed by StrCstCls_MyName. The constructor also registers style number
' 4 in ClsPub_DenpyouStyleInfo when that number is missing. Callers set the definition folders
' through the two properties, which pass values straight to the loaded definition objects. Dispose
' drops the two definition references, so the folder properties must not be used after it.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Partial Public Class NSDManifest : Implements ICloneable

    Partial Public Class NSDManifest_IndustrialWaste_Construction_Relation_Waste
        Implements IDisposable

        ''' <summary>クラス名保持用変数</summary>
        Const StrCstCls_MyName As String = "ManifestIndustrialWaste_Construction_Relation_Waste"

        ''' <summary>
        ''' プリンター情報ファイルの操作オブジェクト
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_PrinterInfo As NSDClass.NSD_PrinterInfo

        ''' <summary>
        ''' 伝票情報取得定義の操作オブジェクト
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_DenpyoReadStructureInfo As NSDClass.NSD_DenpyoReadStructureInfo

        ''' <summary>
        ''' 管理票情報を束ねるオブジェクト
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_Manifest As NSDManifest

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            Cls_Manifest = New NSDManifest

            ' Any failure below is passed on to the caller, so construction does not
            ' succeed with Cls_DenpyoReadStructureInfo still Nothing.
            Try
                'プリンター情報定義の初期化
                If Cls_PrinterInfo Is Nothing Then
                    ' On a new instance this field is still Nothing, so the object is always
                    ' created here before SetInfomation is called.
                    Cls_PrinterInfo = New NSDClass.NSD_PrinterInfo
                End If
                'プリンター情報定義に情報のセット
                Cls_PrinterInfo.SetInfomation(StrCstCls_MyName, True)

                '現クラスのスタイル№がサポートされているか確認する
                If ClsPub_DenpyouStyleInfo.IsStyleNo(4) = False Then
                    ' The IsStyleNo check keeps the list from getting a second entry for style 4
                    ' when more instances are constructed.
                    ClsPub_DenpyouStyleInfo.AddItem(StrCstCls_MyName, 4, True)
                End If

                '伝票読取定義の初期化
                If Cls_DenpyoReadStructureInfo Is Nothing Then
                    ' The same class-name key is used for the printer information, the style entry
                    ' and the read definition.
                    Cls_DenpyoReadStructureInfo = New NSDClass.NSD_DenpyoReadStructureInfo
                End If
                '伝票読取定義に情報のセット
                Cls_DenpyoReadStructureInfo.SetInfomation(StrCstCls_MyName, True)

            Catch ex As Exception
                'エラー時は、呼び出し元へ通知する
                Throw
            End Try

        End Sub

#Region "IDisposable Support"
        ' IDisposable
        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            ' Each step checks for Nothing, so a second call does nothing, and any exception is
            ' swallowed.
            Try
                'プリンター情報定義の破棄
                If Cls_PrinterInfo IsNot Nothing Then
                    ' Only the reference is cleared; no method is called on the object.
                    Cls_PrinterInfo = Nothing
                End If

                '伝票読取定義の破棄
                If Cls_DenpyoReadStructureInfo IsNot Nothing Then
                    Cls_DenpyoReadStructureInfo = Nothing
                End If
            Catch ex As Exception
                'エラー時は、何もしない
            End Try
        End Sub


#End Region
        ''' <summary>
        ''' プリンター情報定義の格納されているフォルダのセット
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property PrinterInformationFolder() As String
            Get
                ' There is no Nothing check: after Dispose this
                ' throws NullReferenceException.
                Return Cls_PrinterInfo.InformationFolder
            End Get
            Set(ByVal value As String)
                ' No value is kept in this class, so the getter returns whatever Cls_PrinterInfo
                ' holds at that moment.
                Cls_PrinterInfo.InformationFolder = value
            End Set
        End Property

        ''' <summary>
        ''' 伝票読取定義の格納されているフォルダのセット
        ''' </summary>
        ''' <value></value>
        ''' <remarks></remarks>
        Public Property DenpyoReadStructureInfoInformationFolder() As String
            Get
                ' Maps to StdInformationFolder, not a member named InformationFolder.
                Return Cls_DenpyoReadStructureInfo.StdInformationFolder
            End Get
            Set(ByVal value As String)
                ' Like the printer folder setter, this fails after Dispose because the reference
                ' is then Nothing.
                Cls_DenpyoReadStructureInfo.StdInformationFolder = value
            End Set
        End Property

    End Class

End Class
