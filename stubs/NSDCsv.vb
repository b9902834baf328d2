' Stand-in for the maker's CSV library NSDCsv: reads delimited text line by line into fields
' (quotes and quoted line breaks handled) and writes CSV files, in the encoding the caller sets.
' Written from the callers (002 Form1.ButtonEventsAndDataRead, Dialog_SettingReadDataStyle;
' 003 Dialog_ReadOtherSystemData); only the members they use.

''' <summary>
''' CSVファイルの読み書きクラス
''' </summary>
Public Class NSDCsv
    Implements IDisposable

    Private Const CstStr_Quote As String = """"
    Private Const CstStr_WriteDelimiter As String = ","

    Private StmCls_Read As IO.StreamReader = Nothing
    Private StmCls_Write As IO.StreamWriter = Nothing
    Private StrCls_Delimiter As String = ","
    Private StrCls_Title() As String = Nothing

    ''' <summary>読み書きの文字コード</summary>
    Public Property Encode As Text.Encoding = Text.Encoding.Default
    ''' <summary>読み書きするファイルのパス</summary>
    Public Property Path As String = Nothing
    ''' <summary>Trueなら数値も""で囲んで書く</summary>
    Public Property NumericAddQuote As Boolean = False
    ''' <summary>Trueなら0で始まる数値（"007"など）を""で囲んで書く</summary>
    Public Property BeforeZeroNumericAddQuote As Boolean = False

#Region "読込"
    ''' <summary>ファイルを開いて読込を始める</summary>
    ''' <param name="StrVal_Delimiters">区切り文字（Nothingか空ならカンマ）</param>
    Public Function DataRead_Init(ByVal StrVal_Path As String, ByVal StrVal_Delimiters As String) As Boolean
        DataRead_End()
        StrCls_Delimiter = If(String.IsNullOrEmpty(StrVal_Delimiters), ",", StrVal_Delimiters)
        StmCls_Read = New IO.StreamReader(StrVal_Path, Encode, True)
        Me.Path = StrVal_Path
        Return True
    End Function

    ''' <summary>
    ''' 1件（""で囲んだ中の改行は続けて読む）を項目に分けて読む。
    ''' 空行は要素0の配列。ファイルの終わりならStrRef_DataをNothingにしてFalseを返す。
    ''' </summary>
    Public Function DataRead_OnwLine(ByRef StrRef_Data() As String) As Boolean
        StrRef_Data = Nothing
        If StmCls_Read Is Nothing Then Return False
        Dim StrLine As String = StmCls_Read.ReadLine()
        If StrLine Is Nothing Then Return False

        Dim Cls_Fields As New List(Of String)
        If StrLine.Length = 0 Then
            StrRef_Data = Cls_Fields.ToArray
            Return True
        End If

        Dim Cls_Field As New Text.StringBuilder
        Dim BlnQuoted As Boolean = False
        Dim IntPos As Integer = 0
        Do
            If IntPos >= StrLine.Length Then
                If BlnQuoted Then
                    '囲みの中の改行：次の行へ続ける
                    Dim StrNext As String = StmCls_Read.ReadLine()
                    If StrNext IsNot Nothing Then
                        Cls_Field.Append(vbCrLf)
                        StrLine = StrNext
                        IntPos = 0
                        Continue Do
                    End If
                End If
                Cls_Fields.Add(Cls_Field.ToString)
                Exit Do
            End If

            Dim ChrNow As Char = StrLine(IntPos)
            If BlnQuoted Then
                If ChrNow = """"c Then
                    If IntPos + 1 < StrLine.Length AndAlso StrLine(IntPos + 1) = """"c Then
                        Cls_Field.Append(""""c)
                        IntPos += 1
                    Else
                        BlnQuoted = False
                    End If
                Else
                    Cls_Field.Append(ChrNow)
                End If
                IntPos += 1
            ElseIf String.CompareOrdinal(StrLine, IntPos, StrCls_Delimiter, 0, StrCls_Delimiter.Length) = 0 Then
                Cls_Fields.Add(Cls_Field.ToString)
                Cls_Field.Clear()
                IntPos += StrCls_Delimiter.Length
            Else
                If ChrNow = """"c AndAlso Cls_Field.ToString.Trim.Length = 0 Then
                    Cls_Field.Clear()
                    BlnQuoted = True
                Else
                    Cls_Field.Append(ChrNow)
                End If
                IntPos += 1
            End If
        Loop

        StrRef_Data = Cls_Fields.ToArray
        Return True
    End Function

    ''' <summary>読込を終える</summary>
    Public Sub DataRead_End()
        If StmCls_Read IsNot Nothing Then
            StmCls_Read.Dispose()
            StmCls_Read = Nothing
        End If
    End Sub
#End Region

#Region "書込"
    ''' <summary>書込ファイルを作る（同名のファイルは上書き）</summary>
    ''' <param name="StrVal_Path">空でなければPathに設定してから開く</param>
    Public Function CsvFileOpen(ByVal StrVal_Path As String) As Boolean
        CsvFileClose()
        If Not String.IsNullOrEmpty(StrVal_Path) Then Me.Path = StrVal_Path
        StmCls_Write = New IO.StreamWriter(Me.Path, False, Encode)
        StmCls_Write.NewLine = vbCrLf
        Return True
    End Function

    ''' <summary>タイトル行の項目（ObjVal_Keyは呼出し元ではNothing：CSVでは使わない）</summary>
    Public Property Title(ByVal ObjVal_Key As Object) As String()
        Get
            Return StrCls_Title
        End Get
        Set(value As String())
            StrCls_Title = value
        End Set
    End Property

    ''' <summary>タイトル行を書く</summary>
    Public Function WriteTitel() As Boolean
        Return WriteData(Nothing, StrCls_Title, Nothing, 0)
    End Function

    ''' <summary>
    ''' 1行書く。StrVal_DataのIntVal_StartIndex番目からを書き、BlnVal_Quote(i)がTrueの項目は必ず""で囲む。
    ''' 文字列は""で囲み、数値はNumericAddQuote/BeforeZeroNumericAddQuoteに従う。
    ''' （ObjVal_Keyは呼出し元ではNothing：CSVでは使わない）
    ''' </summary>
    Public Function WriteData(ByVal ObjVal_Key As Object, ByVal StrVal_Data() As String,
                              ByVal BlnVal_Quote() As Boolean, ByVal IntVal_StartIndex As Integer) As Boolean
        If StmCls_Write Is Nothing OrElse StrVal_Data Is Nothing Then Return False
        Dim Cls_Line As New Text.StringBuilder
        For IntI As Integer = IntVal_StartIndex To StrVal_Data.Length - 1
            If IntI > IntVal_StartIndex Then Cls_Line.Append(CstStr_WriteDelimiter)
            Dim BlnQuote As Boolean = BlnVal_Quote IsNot Nothing AndAlso IntI < BlnVal_Quote.Length AndAlso BlnVal_Quote(IntI)
            Cls_Line.Append(GetCsvField(StrVal_Data(IntI), BlnQuote))
        Next
        StmCls_Write.WriteLine(Cls_Line.ToString)
        Return True
    End Function

    ''' <summary>1項目をCSVの書式にする</summary>
    Private Function GetCsvField(ByVal StrVal_Value As String, ByVal BlnVal_Quote As Boolean) As String
        If StrVal_Value Is Nothing Then StrVal_Value = ""
        Dim BlnNumeric As Boolean = Text.RegularExpressions.Regex.IsMatch(StrVal_Value, "^[+-]?[0-9]+(\.[0-9]+)?$")
        If Not BlnVal_Quote Then
            If Not BlnNumeric Then
                BlnVal_Quote = StrVal_Value.Length > 0
            ElseIf NumericAddQuote Then
                BlnVal_Quote = True
            ElseIf BeforeZeroNumericAddQuote Then
                BlnVal_Quote = Text.RegularExpressions.Regex.IsMatch(StrVal_Value, "^[+-]?0[0-9]")
            End If
        End If
        If Not BlnVal_Quote Then Return StrVal_Value
        Return CstStr_Quote & StrVal_Value.Replace(CstStr_Quote, CstStr_Quote & CstStr_Quote) & CstStr_Quote
    End Function

    ''' <summary>書込ファイルを閉じる</summary>
    Public Sub CsvFileClose()
        If StmCls_Write IsNot Nothing Then
            StmCls_Write.Dispose()
            StmCls_Write = Nothing
        End If
    End Sub
#End Region

    Public Sub Dispose() Implements IDisposable.Dispose
        DataRead_End()
        CsvFileClose()
    End Sub

End Class
