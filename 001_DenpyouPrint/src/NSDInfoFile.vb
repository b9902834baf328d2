''' <summary>
''' 情報ファイル（ライセンスファイルの .NAME など）の読み込み
''' </summary>
''' <remarks>
''' 暗号化された情報ファイルとライセンスファイルの復号は行わない。暗号化されたファイルは読めないものとして扱う。
''' </remarks>
Public Class NSDInfoFile
    Implements IDisposable

    ''' <summary>
    ''' True = 暗号化された情報ファイル
    ''' </summary>
    Public Property Cryptography As Boolean = False

    ''' <summary>
    ''' 情報ファイルを読み込む。暗号化された情報ファイルは復号しないので、読み込めない
    ''' </summary>
    ''' <param name="StrVal_FileName">ファイル名</param>
    ''' <param name="ObjRef_Info">読み込んだ情報</param>
    ''' <param name="ClsVal_Type">情報の型</param>
    ''' <param name="ObjVal_Option">未使用</param>
    ''' <returns>常に False</returns>
    Public Function ReadInfoFile(ByVal StrVal_FileName As String, ByRef ObjRef_Info As Object, ByVal ClsVal_Type As Type, ByVal ObjVal_Option As Object) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' 後処理
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

    ''' <summary>
    ''' ファイルヘッダの値の変換
    ''' </summary>
    Public Class CDataHeaderMake
        ''' <summary>
        ''' ビッグエンディアンの４バイトを UInt32 にする
        ''' </summary>
        ''' <param name="BytVal_Buff">バイト列</param>
        ''' <param name="UIntRef_Value">変換した値</param>
        ''' <param name="IntVal_Index">バイト列の開始位置</param>
        Public Sub SetBigEndianByteToUInt32DataBuff(ByVal BytVal_Buff() As Byte, ByRef UIntRef_Value As UInteger, ByVal IntVal_Index As Integer)
            UIntRef_Value = (CUInt(BytVal_Buff(IntVal_Index)) << 24) Or (CUInt(BytVal_Buff(IntVal_Index + 1)) << 16) Or
                            (CUInt(BytVal_Buff(IntVal_Index + 2)) << 8) Or CUInt(BytVal_Buff(IntVal_Index + 3))
        End Sub
    End Class

    ''' <summary>
    ''' ライセンスファイルの変換表
    ''' </summary>
    Public Class NSD_ChangeCodeTable
        ''' <summary>
        ''' 変換表を返す。ライセンスファイルの復号は行わないので、常に例外になる
        ''' </summary>
        ''' <param name="UIntVal_Seed">変換表の番号</param>
        Public Function GetCode(ByVal UIntVal_Seed As UInteger) As Byte()
            Throw New NotSupportedException("ライセンスファイルの取り込みはできません。")
        End Function
    End Class

End Class
