''' <summary>テストの共通部品：Private メンバーのリフレクション、モーダル画面への応答、002 Form1 の用意</summary>
Public Module TestSupport

    ''' <summary>
    ''' Includes public and non-public instance members, and excludes shared ones.
    ''' </summary>
    Public Const BF As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic

    ''' <summary>Private メソッドを呼ぶ</summary>
    Public Function Run(ByVal Obj As Object, ByVal StrName As String, ParamArray Args() As Object) As Object
        ' Looks up the method by name alone, so an overloaded name is ambiguous and a missing one
        ' throws.
        Return Obj.GetType().GetMethod(StrName, BF).Invoke(Obj, Args)
    End Function

    ''' <summary>Private のプロパティ（コントロール）またはフィールドの値を取得する</summary>
    Public Function Member(Of T)(ByVal Obj As Object, ByVal StrName As String) As T
        ' A property with this name is tried first; only when there is none is a field read.
        Dim P = Obj.GetType().GetProperty(StrName, BF)
        Return CType(If(P IsNot Nothing, P.GetValue(Obj), Obj.GetType().GetField(StrName, BF).GetValue(Obj)), T)
    End Function

    ''' <summary>開いたモーダル画面（他のスレッドの画面は除く）に Act で答えながら Fnc を実行する</summary>
    Public Sub Answering(ByVal Act As Action(Of Form), ByVal Fnc As Action, Optional ByVal IntInterval As Integer = 200)
        ' The WinForms timer ticks on this thread's message loop, so Act runs while Fnc pumps
        ' messages, such as inside ShowDialog. Disposing the timer stops it once Fnc returns.
        Using Tmr As New Timer With {.Interval = IntInterval}
            ' ToArray takes a snapshot because Act may close forms while the list is being walked.
            AddHandler Tmr.Tick, Sub() Array.ForEach(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso Not f.InvokeRequired).ToArray, Act)
            Tmr.Start()
            Fnc()
        End Using
    End Sub

    ''' <summary>Form1_Load と同じ手順で 002 の一般廃棄物管理票 (種類0) を用意する。</summary>
    Public Function NewForm1Kind0() As DInput3.Form1
        Dim F As New DInput3.Form1
        Run(F, "Init_DenpyouComboBox")
        ' Item 0 of the kind combo is kind 0.
        Dim Kind = CType(Member(Of ComboBox)(F, "Cmb_DenpyouKind").Items(0), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' The shared table writer is created only once and reused by later calls.
        If ClsPub_SystemTableWrite Is Nothing Then
            ClsPub_SystemTableWrite = New NSDSystemTableWrite
            ClsPub_SystemTableWrite.Init_InputInfo(Nothing, -1, -1)
        End If
        ' New String(99) {} is an array of 100 Nothing entries.
        Init_ManifestWastes(Kind, New String(99) {}, True, False)
        Run(F, "InitControl_ManifestWastes", Kind)
        ' The current kind is a private field, so it is set through reflection.
        F.GetType().GetField("Cls_NowDenpyouKind", BF).SetValue(F, Kind)
        Return F
    End Function

End Module

''' <summary>新しいデータ用フォルダを Cls_Main_Init.InitDataFileInfo で登録して始め、データエンジンを閉じてフォルダを消して終わるテスト</summary>
Public MustInherit Class DataFolderTest
    Implements IDisposable

    Protected ReadOnly StrFolder As String

    ''' <param name="BlnDataOut">True: クライアントデータを下位の ClientData に置き、出力プログラム (PG_DataOut) として登録する</param>
    Protected Sub New(Optional ByVal BlnDataOut As Boolean = False)
        ' The type name plus a GUID without hyphens gives each test instance its own folder.
        StrFolder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Me.GetType().Name & "_" & Guid.NewGuid().ToString("N"))).FullName
        Dim StrClient As String = If(BlnDataOut, IO.Directory.CreateDirectory(IO.Path.Combine(StrFolder, "ClientData")).FullName, StrFolder)
        ' The shared program info and table are replaced before InitDataFileInfo registers the
        ' files.
        ClsPub_PgInfo = New ClsSystemMain.NSDPgInfo With {.Str_SystemDataFolder = StrFolder, .Str_SystemClientDataFolder = StrClient}
        ClsPub_Table = New NSDSystemTable
        Using ClsInit As New Cls_Main_Init
            Assert.True(ClsInit.InitDataFileInfo(StrFolder, StrClient, If(BlnDataOut, Cls_Main_Init.NSD_Program_Style.PG_DataOut, Cls_Main_Init.NSD_Program_Style.PG_DataWrite)))
        End Using
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' The data engine is closed before its folder is deleted recursively.
        If ClsPub_DataFile IsNot Nothing Then ClsPub_DataFile.Dispose()
        ' Clearing the reference keeps the next Dispose from closing the same engine again.
        ClsPub_DataFile = Nothing
        IO.Directory.Delete(StrFolder, True)
    End Sub

End Class
