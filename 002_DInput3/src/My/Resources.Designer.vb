Option Strict On
Option Explicit On


Namespace My.Resources

    ''' <summary>
    '''   ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        ''' <summary>
        '''   このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DInput3.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        '''   すべてについて、現在のスレッドの CurrentUICulture プロパティをオーバーライドします
        '''   現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        '''   System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property T3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''   System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property T3U() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T3U", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''   System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property T_LEFT3_T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T_LEFT3_T", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        '''   System.Drawing.Bitmap 型のローカライズされたリソースを検索します。
        ''' </summary>
        Friend ReadOnly Property T_RIGHT3_T() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("T_RIGHT3_T", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
