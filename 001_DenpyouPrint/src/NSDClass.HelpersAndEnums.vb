' Small shared helpers plus enums for saved settings. NSD_CalcInfo converts strings to Integer or
' Boolean leniently, returning a default instead of throwing. NSD_StringInfo splits on a delimiter
' string. NSD_DataFolderInfo builds application data folder paths without creating them.
' NSD_Combobox_Info bundles a combo box with two related objects. Each enum member carries an
' XmlEnum digit equal to its value, so saved files hold those numbers; renaming a member keeps old
' files readable, but renumbering one does not.
Option Strict On
Option Explicit On
Imports System
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class NSDClass
    Public Class NSD_CalcInfo

        Public Sub New()

        End Sub

        ''' <summary>
        ''' 規定の計算方法にてCNumber関数を実行し、計算値を返す。
        ''' </summary>
        ''' <param name="StrVal_Data">計算値</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CNumberInt(ByVal StrVal_Data As String) As Integer
            ' Nothing, empty or non-numeric text gives 0. Numeric text is rounded by CInt, so
            ' "12.6" gives 13. A number outside the Integer range overflows, and the Catch leaves
            ' 0.
            Dim ChkNum As Integer = 0
            Try
                If IsNumeric(StrVal_Data) Then
                    ChkNum = CInt(StrVal_Data)
                End If
            Catch ex As Exception

            End Try
            Return (ChkNum)
        End Function

        ''' <summary>
        ''' 規定の計算方法にてCBoolean関数を実行し、計算値を返す
        ''' </summary>
        ''' <param name="StrVal_Data">計算値</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CBoolean(ByVal StrVal_Data As String) As Boolean
            ' Nothing or empty text is False. "0" and "-1" and the words true and false in any
            ' case are fixed. Other numeric text goes through CBool, so "2" is True and "0.0" is
            ' False. Any other text, such as "abc", is True.
            Dim RtnBln As Boolean = False
            Try
                If String.IsNullOrEmpty(StrVal_Data) = True Then
                    RtnBln = False
                    Exit Function
                End If
                '   文字列の判定を行う
                Dim ChkStr As String = StrVal_Data.ToUpper
                If ChkStr = "0" OrElse ChkStr = "FALSE" Then
                    '   0 = "False" または ""False"は必ず偽
                    RtnBln = False
                ElseIf ChkStr = "-1" OrElse ChkStr = "TRUE" Then
                    '   -1 = "True" または ""True"は必ず真
                    RtnBln = True
                ElseIf IsNumeric(StrVal_Data) Then
                    RtnBln = CBool(StrVal_Data)
                Else
                    '   決まってない文字列は無条件に真扱い
                    RtnBln = True
                End If
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function
    End Class

    ''' <summary>
    ''' Only NSDSplit does any work. The constructor and Dispose hold and release nothing.
    ''' </summary>
    Public Class NSD_StringInfo
        Implements IDisposable

        Public Sub New()
            Try

            Catch ex As Exception

            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try

            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 文字列を分割する文字で分割する　結果は文字列配列で返す
        ''' </summary>
        ''' <param name="StrVal_Source">分割する文字列</param>
        ''' <param name="StrVal_Division">分割する文字</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function NSDSplit(ByVal StrVal_Source As String, ByVal StrVal_Division As String) As String()
            ' Returns Nothing, not an empty array, when either argument is Nothing or empty;
            ' otherwise at least one element is returned. Each pass cuts off the text before the
            ' next delimiter and drops the whole delimiter, however long. For example, "a,,b" with
            ' "," gives {"a","","b"}, and "a," gives {"a",""}. IndexOf(String) compares using the
            ' current culture.
            Dim StrRtn() As String = Nothing

            Try
                If String.IsNullOrEmpty(StrVal_Source) = False AndAlso String.IsNullOrEmpty(StrVal_Division) = False Then

                    Dim Int_Count As Integer = 0
                    Dim Int_StartCharIndex As Integer = 0
                    Dim Work_Str As String = StrVal_Source

                    Do
                        Int_StartCharIndex = Work_Str.IndexOf(StrVal_Division)
                        ReDim Preserve StrRtn(Int_Count)
                        If Int_StartCharIndex = -1 Then
                            StrRtn(Int_Count) = Work_Str
                            '   抜ける前に最後の一回を追加
                            Exit Do
                        End If
                        ReDim Preserve StrRtn(Int_Count)
                        StrRtn(Int_Count) = Work_Str.Substring(0, Int_StartCharIndex)
                        Work_Str = Work_Str.Substring(Int_StartCharIndex + StrVal_Division.Length)
                        Int_Count += 1
                    Loop

                End If
            Catch ex As Exception

            End Try
            Return (StrRtn)
        End Function
    End Class

    ''' <summary>
    ''' データフォルダ情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_DataFolderInfo
        Implements IDisposable

        ''' <summary>
        ''' The constructor and Dispose hold nothing; they exist so the class can be used in a Using
        ''' block.
        ''' </summary>
        Public Sub New()
            Try

            Catch ex As Exception

            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try

            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' データフォルダのパスを取得する
        ''' </summary>
        ''' <param name="BlnVal_CommonApplicationData">True = 全ユーザー共通のアプリケーションデータ</param>
        ''' <param name="BlnVal_UserFloder">True = ユーザー名のフォルダを付加する</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
        Public Function GetDataFolder(Optional ByVal BlnVal_CommonApplicationData As Boolean = True, Optional ByVal BlnVal_UserFloder As Boolean = True) As String
            Dim RtnStr As String = Nothing
            Dim StrCompanyName As String
            Dim StrSystemName As String
            Dim StrUserName As String

            Try
                StrSystemName = Mdl_NSDSystemCommonInformation.StrPub_SystemName
                If String.IsNullOrEmpty(StrSystemName) Then
                    StrSystemName = Mdl_FileFolder.GetAppName()
                End If
                StrCompanyName = My.Application.Info.CompanyName
                If String.IsNullOrEmpty(StrCompanyName) Then
                    StrCompanyName = My.Application.Info.AssemblyName
                End If
                If BlnVal_CommonApplicationData Then
                    RtnStr = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
                Else
                    RtnStr = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                End If
                RtnStr = RtnStr & IO.Path.DirectorySeparatorChar & StrCompanyName & IO.Path.DirectorySeparatorChar & StrSystemName
                If BlnVal_UserFloder Then
                    '   ユーザー名のフォルダ
                    StrUserName = Environment.UserName
                    If String.IsNullOrEmpty(StrUserName) = False Then
                        RtnStr &= IO.Path.DirectorySeparatorChar
                        RtnStr &= StrUserName
                    End If
                End If
            Catch ex As Exception

            End Try
            Return (RtnStr)
        End Function

        ''' <summary>
        ''' 会社のデータフォルダのパスを取得する
        ''' </summary>
        ''' <param name="BlnVal_CommonApplicationData">True = 全ユーザー共通のアプリケーションデータ</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
        Public Function GetMyCompanyDataFolder(Optional ByVal BlnVal_CommonApplicationData As Boolean = True) As String
            ' The same base and company as GetDataFolder, but the path stops at the company
            ' folder. GetDataFolder with the same first argument and False for the user part
            ' returns this path plus the system name.
            Dim RtnStr As String = Nothing

            Try
                Dim StrCompanyName As String
                Dim StrSystemName As String = Mdl_NSDSystemCommonInformation.StrPub_SystemName
                If String.IsNullOrEmpty(StrSystemName) Then
                    StrSystemName = Mdl_FileFolder.GetAppName()
                End If
                StrCompanyName = My.Application.Info.CompanyName
                If String.IsNullOrEmpty(StrCompanyName) Then
                    StrCompanyName = My.Application.Info.AssemblyName
                End If
                If BlnVal_CommonApplicationData Then
                    RtnStr = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
                Else
                    RtnStr = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                End If
                RtnStr = RtnStr & IO.Path.DirectorySeparatorChar & StrCompanyName
            Catch ex As Exception

            End Try
            Return (RtnStr)
        End Function
    End Class

    ''' <summary>
    ''' コンボボックス情報
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_Combobox_Info
        Implements IDisposable

        ''' <summary>
        ''' Holds references only, typed Object for the two related controls. Both selected indexes
        ''' start at -1. Dispose clears the references but does not dispose the controls, which
        ''' belong to their forms.
        ''' </summary>
        Public Cls_Cmb As ComboBox = Nothing
        Public Cls_BColorChangeCtrl As Object = Nothing
        Public Cls_TabControl As Object = Nothing
        Public Int_BeforeSelectedIndex As Integer = -1
        Public Int_SelectedIndex As Integer = -1

        ''' <summary>
        ''' The arguments are ByRef, but only their current values are stored; later changes to the
        ''' caller's variables do not reach these fields.
        ''' </summary>
        Public Sub New(ByRef ClsRef_Cmb As ComboBox, ByRef ClsRef_Ctrl As Object, ByRef ClsRef_TabCtrl As Object)
            Try
                Cls_Cmb = ClsRef_Cmb
                Cls_BColorChangeCtrl = ClsRef_Ctrl
                Cls_TabControl = ClsRef_TabCtrl
            Catch ex As Exception

            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                Cls_Cmb = Nothing
                Cls_BColorChangeCtrl = Nothing
                Cls_TabControl = Nothing
            Catch ex As Exception

            End Try
        End Sub
    End Class

    ''' <summary>
    ''' The numbers match the System.Drawing.GraphicsUnit members of the same names (Display 1 to
    ''' Millimeter 6), so a conversion between the two keeps the meaning. GraphicsUnit.World (0) has
    ''' no member here.
    ''' </summary>
    <XmlType("E_CYRIBEX_G_U")>
    Public Enum NSD_GRAPHICS_UNIT As Integer
        <XmlEnum("1")> Display = 1
        <XmlEnum("2")> Pixel = 2
        <XmlEnum("3")> Point = 3
        <XmlEnum("4")> Inch = 4
        <XmlEnum("5")> Document = 5
        <XmlEnum("6")> Millimeter = 6
    End Enum

    ''' <summary>
    ''' The numbers match System.Windows.Forms.HorizontalAlignment's Left, Right and Center.
    ''' </summary>
    <XmlType("E_CYRIBEX_HA")>
    Public Enum NSD_HorizontalAlignment As Integer
        <XmlEnum("0")> Left = 0
        <XmlEnum("1")> Right = 1
        <XmlEnum("2")> Center = 2
    End Enum

    ''' <summary>
    ''' Selects which record to look for: first, previous, next, last, or a given number.
    ''' </summary>
    <XmlType("E_CYRIBEX_PG_SDNS")>
    Public Enum NSD_PG_SearchDataNoStyle As Integer
        <XmlEnum("0")> Data_First = 0
        <XmlEnum("1")> Data_Before = 1
        <XmlEnum("2")> Data_Next = 2
        <XmlEnum("3")> Data_Last = 3
        <XmlEnum("4")> Data_SelectNo = 4
    End Enum

    ''' <summary>
    ''' The last three members are aliases without XmlEnum. SCBM_DataToCtrl and Sys_CtrlToBuffer
    ''' both equal BufferToCtrl (0), not CtrlToBuffer (1), and CONTROL_CLEAR_BUFF equals ClearCtrl
    ''' (3). Comparisons with = cannot tell an alias from the member it equals.
    ''' </summary>
    <XmlType("E_CYRIBEX_PG_SCBS")>
    Public Enum NSD_PG_SetCtrlBuffStyle As Integer
        <XmlEnum("0")> BufferToCtrl = 0
        <XmlEnum("1")> CtrlToBuffer = 1
        <XmlEnum("2")> ClearBuffer = 2
        <XmlEnum("3")> ClearCtrl = 3
        <XmlEnum("4")> ClearBufferCtrl = 4
        ''' <summary>読込んだデータをコントロールに表示する(BufferToCtrlと同じ)</summary>
        SCBM_DataToCtrl = BufferToCtrl
        ''' <summary>読込んだデータをコントロールに表示する(BufferToCtrlと同じ)</summary>
        Sys_CtrlToBuffer = BufferToCtrl
        ''' <summary>コントロールをクリアする(ClearCtrlと同じ)</summary>
        CONTROL_CLEAR_BUFF = ClearCtrl
    End Enum

    <XmlType("E_CYRIBEX_PO_S")>
    Public Enum NSD_PrintOutItem_Style As Integer
        <XmlEnum("0")> Style_Name = 0
        <XmlEnum("1")> Style_Data = 1
        <XmlEnum("2")> Style_PrintCircle = 2
        <XmlEnum("3")> Style_PrintCheckMark = 3
        <XmlEnum("4")> Style_PrintX_Mark = 4
    End Enum

    ''' <summary>
    ''' Values 3 to 6 combine one full diagonal with a half or quarter of the other, as their names
    ''' state.
    ''' </summary>
    <XmlType("E_CYRIBEX_PO_XM_S")>
    Public Enum NSD_PrintOutItem_XMark_Style As Integer
        <XmlEnum("0")> Style_X = 0
        <XmlEnum("1")> Style_UpRight = 1
        <XmlEnum("2")> Style_DownRight = 2
        <XmlEnum("3")> Style_UpRight_HalfDownRight = 3
        <XmlEnum("4")> Style_DownRight_HalfUpRight = 4
        <XmlEnum("5")> Style_UpRight_QuarterDownRight = 5
        <XmlEnum("6")> Style_DownRight_QuarterUpRight = 6
    End Enum

    <XmlType("E_CYRIBEX_PP_SDS")>
    Public Enum NSD_PrintPreview_ShowDataStyle As Integer
        <XmlEnum("0")> Data_Sample = 0
        <XmlEnum("1")> Data_Input = 1
        <XmlEnum("2")> Data_SampleCheck = 2
    End Enum

    <XmlType("E_CYRIBEX_PHSS")>
    Public Enum NSD_Print_Horizontal_Setting_Style As Integer
        <XmlEnum("0")> Style_Width = 0
        <XmlEnum("1")> Style_FixInputCount = 1
    End Enum

    ''' <summary>
    ''' The order differs from NSD_HorizontalAlignment: here 1 is Bottom and 2 is Center.
    ''' </summary>
    <XmlType("E_CYRIBEX_VA")>
    Public Enum NSD_VerticalAlignment As Integer
        <XmlEnum("0")> Top = 0
        <XmlEnum("1")> Bottom = 1
        <XmlEnum("2")> Center = 2
    End Enum

End Class
