' Uses reflection to describe the public fields of an object or structure by their .NET type: each
' field's byte size, its display width, its value converted to the field's type, and its
' NSD_FieldType code. Every method first reduces the field's type to a key: it takes the
' upper-cased full type name, swaps an enum for its base name, drops a trailing "[]", and keeps
' only names that start with "SYSTEM.", with that prefix removed. An enum field is then resolved
' through the first "_"-separated token of its own name, and the type switch runs once more with
' that token. GetOneFieldSize calls GetFileOneDataSize for members it does not recognise, and
' GetFileOneDataSize calls itself on nested values. Every method catches its own exceptions and
' returns whatever it had built up to that point.
Imports System.Runtime.InteropServices


Public Class NSDStrcInfo
  ''' <summary>
  ''' Selects how GetOneFieldSize measures a field: FieldSize gives the marshaled byte size, and
  ''' DataSize gives the number of characters the longest MinValue or MaxValue text needs.
  ''' </summary>
  Enum NSD_Field_Size_Style
    FieldSize
    DataSize
  End Enum
  ''' <summary>
  ''' Codes returned by GetOneFieldType, one for each type key the shared switch recognises;
  ''' Type_Unknown is the starting value and stays as the result for any type key that matches no
  ''' case.
  ''' </summary>
  Enum NSD_FieldType
    Type_Unknown
    Type_Enum
    Type_Byte
    Type_SByte
    Type_UShort
    Type_Short
    Type_UInteger
    Type_Integer
    Type_ULong
    Type_Long
    Type_Single
    Type_Double
    Type_Char
    Type_String
    Type_Boolean
    Type_Date
    Type_Datetime
    Type_Decimal
    Type_Int16
    Type_Int32
    Type_Int64
    Type_UInt16
    Type_UInt32
    Type_UInt64
    Type_Intptr
    Type_UIntptr
  End Enum

#Region "構造体からバイト列に変換"
  ''' <summary>
  ''' 構造体からバイト列に変換
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Friend Function StrcToByte() As Byte()
    Dim ary_byte() As Byte = Nothing
    Try



    Catch ex As Exception

    End Try
    Return ary_byte
  End Function
#End Region
#Region "1データの合計サイズ取得"
  ''' <summary>
  ''' 1データの合計サイズ取得
  ''' </summary>
  ''' <param name="Val_Obj"></param>
  Friend Function GetFileOneDataSize(ByVal Val_Obj As Object) As Integer
    ' Running byte total for all fields; because the Catch is empty, an exception part way through
    ' returns the sum of the fields already counted.
    Dim OneDataSize As Integer = 0
    Try
      ' A Nothing object yields 0 without looking at any field.
      If Val_Obj Is Nothing = False Then
        Dim Field As System.Reflection.FieldInfo
        ' GetFields with no arguments returns public fields only, both instance and Shared, so
        ' private fields never add to the total.
        For Each Field In Val_Obj.GetType.GetFields
          Dim ret As Integer = 0
          Dim bln_StrucFlg As Boolean = False
          ' Example: a field declared as Int32() has FullName "System.Int32[]", which becomes
          ' "SYSTEM.INT32[]", then "SYSTEM.INT32", and finally the key "INT32".
          Dim FieldType As String = Field.FieldType.FullName.ToUpper
          'ENUMの判断
          If Field.FieldType.IsEnum = True Then
            '基底の型をセット
            FieldType = Field.FieldType.BaseType.FullName.ToUpper
          End If
          ' The element type decides the size of one element; the element count is applied after
          ' the loop from VBFixedArrayAttribute.
          If FieldType.EndsWith("[]") = True Then
            '[]を削除
            FieldType = FieldType.Substring(0, FieldType.Length - 2)
          End If
          ' Only types in the System namespace set the flag, so a field whose type is user-defined
          ' skips the switch and adds 0 to the total.
          If FieldType.StartsWith("SYSTEM.") = True Then
            FieldType = FieldType.Substring(7)
            bln_StrucFlg = True
          End If
          If bln_StrucFlg = True Then
            Dim ary_field() As String 'Enumの時区切り用
            Dim bln_Enum As Boolean = False '配列チェック用
            ' The loop repeats only after the ENUM case, because that case sets bln_Enum and every
            ' pass first clears it; a pass for any other key runs exactly once.
            Do
              bln_Enum = False
              Select Case FieldType
                ' An enum's base type key is always "ENUM", so the real size comes from the field
                ' name. Example: a field named "Int16_Kind" splits into "INT16", and the next pass
                ' gives 2. A name without "_" uses the whole upper-cased name.
                Case "ENUM"
                  'ENUM型変数
                  ary_field = Field.Name.ToUpper.Split("_")
                  FieldType = ary_field(0)
                  bln_Enum = True
                ' Marshal.SizeOf reports the unmanaged size of the boxed dummy value, which is the
                ' layout size used for this record.
                Case "BYTE"
                  'BYTE型変数
                  Dim dummy As Byte = 0
                  ret = Marshal.SizeOf(dummy)
                Case "SBYTE"
                  'sbyte型変数
                  Dim dummy As SByte = 0
                  ret = Marshal.SizeOf(dummy)
                Case "USHORT"
                  'ushort型変数
                  Dim dummy As UShort = 0
                  ret = Marshal.SizeOf(dummy)
                Case "SHORT"
                  'Short型変数
                  Dim dummy As Short = 0
                  ret = Marshal.SizeOf(dummy)
                Case "UINTEGER"
                  'uInteger型変数
                  Dim dummy As UInteger = 0
                  ret = Marshal.SizeOf(dummy)
                Case "INTEGER"
                  'Integer型変数
                  Dim dummy As Integer = 0
                  ret = Marshal.SizeOf(dummy)
                Case "ULONG"
                  'ulong型変数
                  Dim dummy As ULong = 0
                  ret = Marshal.SizeOf(dummy)
                Case "LONG"
                  'long型変数
                  Dim dummy As Long = 0
                  ret = Marshal.SizeOf(dummy)
                Case "SINGLE"
                  'single型変数
                  Dim dummy As Single = 0
                  ret = Marshal.SizeOf(dummy)
                Case "DOUBLE"
                  'double型変数
                  Dim dummy As Double = 0
                  ret = Marshal.SizeOf(dummy)
                Case "CHAR"
                  'char型変数
                  Dim dummy As Char = Nothing
                  ret = Marshal.SizeOf(dummy)
                ' A string is sized by its VBFixedString length. Without that attribute it counts
                ' as 0 bytes, so the caller has to add the real string lengths itself.
                Case "STRING"
                  'string型の時
                  Dim attr_str As VBFixedStringAttribute = DirectCast(
                    Attribute.GetCustomAttribute(Field, GetType(VBFixedStringAttribute)),
                    VBFixedStringAttribute)
                  If attr_str Is Nothing = False Then
                    ret = attr_str.Length
                  Else
                    'fileXXXX.Length = ByteLen * ClsField が定義している数だから、後でクラスごと掛けないといけない
                    ret = 0 'NsdFileLenの値が確定していないため定義時のデフォルト長さでオッケー
                  End If
                ' Marshal.SizeOf on a Boolean returns its marshaled size of 4 bytes, not the 1
                ' byte it takes in managed memory.
                Case "BOOLEAN"
                  'bool型変数
                  Dim dummy As Boolean = False
                  ret = Marshal.SizeOf(dummy)
                ' Date and DateTime are counted as a fixed 8 bytes rather than measured; the dummy
                ' value does not affect the result.
                Case "DATE"
                  'date型変数(XP)
                  Dim dummy As Date = Now
                  ret = 8
                Case "DATETIME"
                  'datetime型変数(Vista)
                  Dim dummy As DateTime = Now
                  ret = 8
                Case "DECIMAL"
                  'decimal型変数
                  Dim dummy As Decimal = Nothing
                  ret = Marshal.SizeOf(dummy)
                Case "INT16"
                  'int16型変数
                  Dim dummy As Int16 = 0
                  ret = Marshal.SizeOf(dummy)
                Case "INT32"
                  'int32型変数はIntegerと同じ
                  Dim dummy As Int32 = 0
                  ret = Marshal.SizeOf(dummy)
                Case "INT64"
                  'int64型変数はLongと同じ
                  Dim dummy As Int64 = 0
                  ret = Marshal.SizeOf(dummy)
                Case "UINT16"
                  'uint16型変数
                  Dim dummy As UInt16 = 0
                  ret = Marshal.SizeOf(dummy)
                Case "UINT32"
                  'uint32は変数uIntegerと同じ
                  Dim dummy As UInt32 = 0
                  ret = Marshal.SizeOf(dummy)
                Case "UINT64"
                  'uint64型変数はUlongと同じ
                  Dim dummy As UInt64 = 0
                  ret = Marshal.SizeOf(dummy)
                Case "INTPTR"
                  'INTPTR型変数(非使用)
                  Dim dummy As IntPtr = Nothing
                  ret = Marshal.SizeOf(dummy)
                Case "UINTPTR"
                  'UINTPTR型変数(非使用)
                  Dim dummy As UIntPtr = 0
                  ret = Marshal.SizeOf(dummy)
                ' A System type that is not listed is sized by recursing into the field's current
                ' value. An enum whose name token matches no case leaves ret at 0, because the
                ' IsEnum test blocks the recursion.
                Case Else
                  If Field.FieldType.IsEnum = False Then
                    ret = GetFileOneDataSize(Field.GetValue(Val_Obj))
                  End If
              End Select
            Loop While bln_Enum = True '配列チェック用
            '配列のチェック
            Dim at_v_f As VBFixedArrayAttribute = DirectCast(
              Attribute.GetCustomAttribute(Field, GetType(VBFixedArrayAttribute)),
              VBFixedArrayAttribute)
            ' Example: an Int16 field carrying VBFixedArray with Length 10 adds 2 × 10 = 20 bytes.
            ' A fixed array of strings that have no VBFixedString attribute still adds 0.
            If at_v_f Is Nothing = False Then
              '配列だった！
              ret *= at_v_f.Length
            End If
          End If
          ' Each field's size, already multiplied by its array length, is added once to the record
          ' total.
          OneDataSize += ret
        Next
      End If
    Catch ex As Exception
    Finally

    End Try
    Return OneDataSize
  End Function
#End Region
#Region "オブジェクトの1変数の長さ/データの長さ取得用 "
  ''' <summary>
  ''' オブジェクトの1変数の長さ/データの長さ取得用
  ''' </summary>
  ''' <param name="Val_OneField"> フィールド変数(オブジェクト)</param>
  ''' <param name="IntVal_FieldSize"> 計算方法(FieldSize:フィールドサイズ,DataSize:データサイズ) </param>
  ''' <param name="IntRef_DataStyle"> データの種類のタイプを返す(ない時STYLE_OBJECT) </param>
  ''' <param name="Val_Object"> </param>
  ''' <returns></returns>
  Friend Function GetOneFieldSize(ByVal Val_OneField As System.Reflection.FieldInfo _
                                , ByVal IntVal_FieldSize As NSDStrcInfo.NSD_Field_Size_Style _
                                , ByRef IntRef_DataStyle As NSDData.NSD_DATA_STYLE _
                                , Optional ByVal Val_Object As Object = Nothing) As Integer
    ' The result variable starts at 0, so a non-System type, an unlisted key with no Val_Object,
    ' or an exception before assignment all return 0.
    GetOneFieldSize = 0
    Try
      Dim bln_StrucFlg As Boolean = False
      Dim FieldType As String = Val_OneField.FieldType.FullName.ToUpper
      'ENUMの判断
      If Val_OneField.FieldType.IsEnum = True Then
        '基底の型をセット
        FieldType = Val_OneField.FieldType.BaseType.FullName.ToUpper
      End If
      If FieldType.EndsWith("[]") = True Then
        '[]を削除
        FieldType = FieldType.Substring(0, FieldType.Length - 2)
      End If
      ' When the type is outside the System namespace, the method returns 0 and leaves
      ' IntRef_DataStyle exactly as the caller passed it.
      If FieldType.StartsWith("SYSTEM.") = True Then
        FieldType = FieldType.Substring(7)
        bln_StrucFlg = True
      End If
      If bln_StrucFlg = True Then
        Dim ary_field() As String 'Enumの時区切り用
        Dim bln_Enum As Boolean = False '配列チェック用
        ' Each pass sets IntRef_DataStyle again, so for an enum field the STYLE_ENUM set on the
        ' first pass is replaced by the style of the name token, for example STYLE_INT32 for
        ' "Int32_Kind".
        Do
          ' These are cleared on every pass so that the ENUM pass leaves them empty and the
          ' DataSize step below does nothing for it.
          Dim size_Max As String = Nothing
          Dim size_Min As String = Nothing
          bln_Enum = False
          Select Case FieldType
            ' The enum key is resolved from the field name in the same way as in
            ' GetFileOneDataSize; the ENUM pass itself sets no size.
            Case "ENUM"
              'ENUM型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_ENUM
              ary_field = Val_OneField.Name.ToUpper.Split("_")
              FieldType = ary_field(0)
              bln_Enum = True
            Case "BYTE"
              'BYTE型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_BYTE
              Dim dummy As Byte = 0
              ' FieldSize returns the byte count directly. DataSize only records the text of the
              ' limits, and the step after the switch turns that into a width. Example for Byte:
              ' "255" against "0" gives 3.
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Byte.MaxValue.ToString
                  size_Min = Byte.MinValue.ToString
              End Select
            Case "SBYTE"
              'sbyte型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_SBYTE
              Dim dummy As SByte = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                ' The minus sign makes the minimum the longer text: "-128" (4) against "127" (3)
                ' gives 4.
                Case NSD_Field_Size_Style.DataSize
                  size_Max = SByte.MaxValue.ToString
                  size_Min = SByte.MinValue.ToString
              End Select
            Case "USHORT"
              'ushort型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_USHORT
              Dim dummy As UShort = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = UShort.MaxValue.ToString
                  size_Min = UShort.MinValue.ToString
              End Select
            Case "SHORT"
              'Short型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_SHORT
              Dim dummy As Short = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Short.MaxValue.ToString
                  size_Min = Short.MinValue.ToString
              End Select
            Case "UINTEGER"
              'uInteger型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_UINTEGER
              Dim dummy As UInteger = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = UInteger.MaxValue.ToString
                  size_Min = UInteger.MinValue.ToString
              End Select
            Case "INTEGER"
              'Integer型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_INTEGER
              Dim dummy As Integer = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                ' For a 32-bit integer, "-2147483648" (11 characters) is longer than "2147483647"
                ' (10), so DataSize returns 11.
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Integer.MaxValue.ToString
                  size_Min = Integer.MinValue.ToString
              End Select
            Case "ULONG"
              'ulong型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_ULONG
              Dim dummy As ULong = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = ULong.MaxValue.ToString
                  size_Min = ULong.MinValue.ToString
              End Select
            Case "LONG"
              'long型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_LONG
              Dim dummy As Long = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Long.MaxValue.ToString
                  size_Min = Long.MinValue.ToString
              End Select
            Case "SINGLE"
              'single型
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_SINGLE
              Dim dummy As Single = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Single.MaxValue.ToString
                  size_Min = Single.MinValue.ToString
              End Select
            Case "DOUBLE"
              'double型
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_DOUBLE
              Dim dummy As Double = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Double.MaxValue.ToString
                  size_Min = Double.MinValue.ToString
              End Select
            Case "CHAR"
              'char型
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_CHAR
              Dim dummy As Char = Nothing
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                ' Char sets no limit text, so both modes return the marshaled byte size.
                Case NSD_Field_Size_Style.DataSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
              End Select
            Case "STRING"
              'string型の時
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_STRING
              Dim attr_str As VBFixedStringAttribute = DirectCast(
                Attribute.GetCustomAttribute(Val_OneField, GetType(VBFixedStringAttribute)),
                VBFixedStringAttribute)
              ' String sizing is the same in both modes, and the limit variables stay empty, so
              ' the step after the switch never overrides this value.
              If attr_str Is Nothing = False Then
                GetOneFieldSize = attr_str.Length
              Else
                'クラスのデフォルト長さを0に設定する
                GetOneFieldSize = 0
              End If
              'fileXXXX.Length = ByteLen * ClsField が定義している数だから、後でクラスごと掛けないといけない

            Case "BOOLEAN"
              'bool型
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_BOOLEAN
              Dim dummy As Boolean = False
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                ' The width comes from the longer of "False" (5) and "True" (4), which gives 5.
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Boolean.FalseString
                  size_Min = Boolean.TrueString
              End Select
            Case "DATE"
              'date型変数(XP)
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_DATE
              Dim dummy As Date = Now
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = 8
                ' Both limits are the same pattern, so the width is its length, 10; the DateTime
                ' case below gives 19 in the same way.
                Case NSD_Field_Size_Style.DataSize
                  size_Max = "9999/99/99"
                  size_Min = "9999/99/99"
              End Select
            Case "DATETIME"
              'datetime型変数(Vista~)
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_DATETIME
              Dim dummy As DateTime = Now
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = 8
                Case NSD_Field_Size_Style.DataSize
                  size_Max = "9999/99/99 99:99:99"
                  size_Min = "9999/99/99 99:99:99"
              End Select
            Case "DECIMAL"
              'decimal型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_DECIMAL
              Dim dummy As Decimal = Nothing
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                ' "-79228162514264337593543950335" has 30 characters, one more than the maximum,
                ' so DataSize returns 30.
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Decimal.MaxValue.ToString
                  size_Min = Decimal.MinValue.ToString
              End Select
            Case "INT16"
              'int16型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_INT16
              Dim dummy As Int16 = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Short.MaxValue.ToString
                  size_Min = Short.MinValue.ToString
              End Select
            Case "INT32"
              'int32型変数はIntegerと同じ
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_INT32
              Dim dummy As Int32 = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Int32.MaxValue.ToString
                  size_Min = Int32.MinValue.ToString
              End Select
            Case "INT64"
              'int64型変数はLongと同じ
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_INT64
              Dim dummy As Int64 = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = Int64.MaxValue.ToString
                  size_Min = Int64.MinValue.ToString
              End Select
            Case "UINT16"
              'uint16型変数
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_UINT16
              Dim dummy As UInt16 = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = UInt16.MaxValue.ToString
                  size_Min = UInt16.MinValue.ToString
              End Select
            Case "UINT32"
              'uint32は変数uIntegerと同じ
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_UINT32
              Dim dummy As UInt32 = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = UInt32.MaxValue.ToString
                  size_Min = UInt32.MinValue.ToString
              End Select
            Case "UINT64"
              'uint64型変数はUlongと同じ
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_UINT64
              Dim dummy As UInt64 = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  size_Max = UInt64.MaxValue.ToString
                  size_Min = UInt64.MinValue.ToString
              End Select
            Case "INTPTR"
              'INTPTR型変数(非使用)
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_INTPTR
              Dim dummy As IntPtr = Nothing
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  ' In DataSize mode a pointer returns its byte size (IntPtr.Size), not a
                  ' character width, because no limit text is set.
                  GetOneFieldSize = IntPtr.Size
              End Select
            Case "UINTPTR"
              'UINTPTR型変数(非使用)
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_UINTPTR
              Dim dummy As UIntPtr = 0
              Select Case IntVal_FieldSize
                Case NSD_Field_Size_Style.FieldSize
                  GetOneFieldSize = Marshal.SizeOf(dummy)
                Case NSD_Field_Size_Style.DataSize
                  GetOneFieldSize = UIntPtr.Size
              End Select
            ' Any other System key, including an enum token that matches no case, is reported as
            ' STYLE_OBJECT. It is measured in marshaled bytes through GetFileOneDataSize even in
            ' DataSize mode, and only when Val_Object is supplied; otherwise the size is 0.
            Case Else
              IntRef_DataStyle = NSDData.NSD_DATA_STYLE.STYLE_OBJECT
              If Val_Object Is Nothing = False Then
                GetOneFieldSize = GetFileOneDataSize(Val_OneField.GetValue(Val_Object))
              End If
          End Select
          ' Runs on every pass, but it only changes the result when a case set both limit texts.
          Select Case IntVal_FieldSize
            Case NSD_Field_Size_Style.DataSize
              If Not String.IsNullOrEmpty(size_Max) AndAlso Not String.IsNullOrEmpty(size_Min) Then
                ' The longer of the two texts wins, and a tie takes the maximum; for example
                ' UInt16 "65535" against "0" gives 5.
                If size_Max.Length >= size_Min.Length Then
                  GetOneFieldSize = size_Max.Length
                Else
                  GetOneFieldSize = size_Min.Length
                End If
              End If
          End Select
        Loop While bln_Enum = True '配列チェック用
        '配列のチェック
        Dim at_v_f As VBFixedArrayAttribute = DirectCast(
          Attribute.GetCustomAttribute(Val_OneField, GetType(VBFixedArrayAttribute)),
          VBFixedArrayAttribute)
        ' The fixed-array count multiplies the result in both modes, so a DataSize width also
        ' becomes per element × element count.
        If at_v_f Is Nothing = False Then
          '配列だった！
          GetOneFieldSize *= at_v_f.Length
        End If
      End If
    Catch ex As Exception
    Finally

    End Try
  End Function
#End Region
#Region "オブジェクトの1項目の値を取得する"
  ''' <summary>
  ''' オブジェクトの1項目の値を取得する
  ''' </summary>
  ''' <param name="Val_OneField"></param>
  ''' <param name="ObjVal_Data"></param>
  Friend Function GetOneFieldValue(ByVal Val_OneField As System.Reflection.FieldInfo _
                                 , ByVal ObjVal_Data As Object) As Object
    ' Starts as Nothing. That value is returned for non-System field types and whenever a
    ' conversion throws, since the Catch is empty.
    GetOneFieldValue = Nothing
    Try
      Dim bln_StrucFlg As Boolean = False
      Dim FieldType As String = Val_OneField.FieldType.FullName.ToUpper
      'ENUMの判断
      If Val_OneField.FieldType.IsEnum = True Then
        '基底の型をセット
        FieldType = Val_OneField.FieldType.BaseType.FullName.ToUpper
      End If
      If FieldType.EndsWith("[]") = True Then
        '[]を削除
        FieldType = FieldType.Substring(0, FieldType.Length - 2)
      End If
      If FieldType.StartsWith("SYSTEM.") = True Then
        FieldType = FieldType.Substring(7)
        bln_StrucFlg = True
      End If
      ' For a field outside the System namespace the data is not returned unchanged; the result
      ' stays Nothing.
      If bln_StrucFlg = True Then
        Dim ary_field() As String 'Enumの時区切り用
        Dim bln_Enum As Boolean = False '配列チェック用
        Do
          bln_Enum = False
          Select Case FieldType
            ' The converted value takes the type of the name token, not the enum type. For
            ' example, "Byte_Mode" returns a Byte.
            Case "ENUM"
              'ENUM型変数
              ary_field = Val_OneField.Name.ToUpper.Split("_")
              FieldType = ary_field(0)
              bln_Enum = True
            ' Each Convert call throws on data it cannot represent, for example
            ' Convert.ToByte("300") overflows. The exception is caught and Nothing is returned, so
            ' callers cannot tell a failed conversion from a missing value.
            Case "BYTE"
              'BYTE型変数
              GetOneFieldValue = Convert.ToByte(ObjVal_Data)
            Case "SBYTE"
              'SByte型変数
              GetOneFieldValue = Convert.ToSByte(ObjVal_Data)
            Case "USHORT"
              'UShort型変数
              GetOneFieldValue = Convert.ToUInt16(ObjVal_Data)
            Case "SHORT"
              'Short型変数
              GetOneFieldValue = Convert.ToInt16(ObjVal_Data)
            Case "UINTEGER"
              'uInteger型変数
              GetOneFieldValue = Convert.ToUInt32(ObjVal_Data)
            Case "INTEGER"
              'Integer型変数
              GetOneFieldValue = Convert.ToInt32(ObjVal_Data)
            Case "ULONG"
              'ULong型変数
              GetOneFieldValue = Convert.ToUInt64(ObjVal_Data)
            Case "LONG"
              'Long型変数
              GetOneFieldValue = Convert.ToInt64(ObjVal_Data)
            Case "SINGLE"
              'Single型
              GetOneFieldValue = Convert.ToSingle(ObjVal_Data)
            Case "DOUBLE"
              'double型
              GetOneFieldValue = Convert.ToDouble(ObjVal_Data)
            Case "CHAR"
              'char型
              GetOneFieldValue = Convert.ToChar(ObjVal_Data)
            ' For a string field, any value is turned into text, with no fixed-length padding or
            ' trimming.
            Case "STRING"
              'string型
              GetOneFieldValue = Convert.ToString(ObjVal_Data)
            Case "BOOLEAN"
              'boolean型
              GetOneFieldValue = Convert.ToBoolean(ObjVal_Data)
            ' Date and DateTime both come back as a DateTime value from Convert.ToDateTime.
            Case "DATE"
              'date型(2000/1/1 00:00:00)
              GetOneFieldValue = Convert.ToDateTime(ObjVal_Data)
            Case "DATETIME"
              'datetime型(2000/1/1 00:00:00/999)
              GetOneFieldValue = Convert.ToDateTime(ObjVal_Data)
            Case "DECIMAL"
              'decimal型(値)
              GetOneFieldValue = Convert.ToDecimal(ObjVal_Data)
            Case "INT16"
              'INT16型
              GetOneFieldValue = Convert.ToInt16(ObjVal_Data)
            Case "INT32"
              'INT32型
              GetOneFieldValue = Convert.ToInt32(ObjVal_Data)
            Case "INT64"
              'INT64型
              GetOneFieldValue = Convert.ToInt64(ObjVal_Data)
            Case "UINT16"
              'UINT16型
              GetOneFieldValue = Convert.ToUInt16(ObjVal_Data)
            Case "UINT32"
              'UINT32型
              GetOneFieldValue = Convert.ToUInt32(ObjVal_Data)
            Case "UINT64"
              'UINT64型
              GetOneFieldValue = Convert.ToUInt64(ObjVal_Data)
            ' Pointer-sized fields are returned as Int64 or UInt64 values, not as IntPtr or
            ' UIntPtr.
            Case "INTPTR"
              'INTPTR型(非使用)
              GetOneFieldValue = Convert.ToInt64(ObjVal_Data)
            Case "UINTPTR"
              'UINTPTR型(非使用)
              GetOneFieldValue = Convert.ToUInt64(ObjVal_Data)
            ' An unlisted System type is passed through as the original object, with no
            ' conversion.
            Case Else
              '構造体
              GetOneFieldValue = ObjVal_Data
          End Select
        Loop While bln_Enum = True '配列チェック用
      End If
    Catch ex As Exception
    Finally

    End Try
  End Function
#End Region
#Region "オブジェクトの1項目の値の種類[NSD_FieldType]を取得する"
  ''' <summary>
  ''' オブジェクトの1項目の値の種類[NSD_FieldType]を取得する
  ''' </summary>
  ''' <param name="Val_OneField"></param>
  Friend Function GetOneFieldType(ByVal Val_OneField As System.Reflection.FieldInfo) As NSD_FieldType
    ' Type_Unknown is the result for non-System types, for unlisted System types (the switch has
    ' no Case Else), and when an exception occurs first.
    GetOneFieldType = NSD_FieldType.Type_Unknown
    Try
      Dim bln_StrucFlg As Boolean = False
      Dim FieldType As String = Val_OneField.FieldType.FullName.ToUpper
      'ENUMの判断
      If Val_OneField.FieldType.IsEnum = True Then
        '基底の型をセット
        FieldType = Val_OneField.FieldType.BaseType.FullName.ToUpper
      End If
      If FieldType.EndsWith("[]") = True Then
        '[]を削除
        FieldType = FieldType.Substring(0, FieldType.Length - 2)
      End If
      If FieldType.StartsWith("SYSTEM.") = True Then
        FieldType = FieldType.Substring(7)
        bln_StrucFlg = True
      End If
      If bln_StrucFlg = True Then
        Dim ary_field() As String 'Enumの時区切り用
        Dim bln_Enum As Boolean = False '配列チェック用
        Do
          bln_Enum = False
          Select Case FieldType
            ' Type_Enum is replaced on the next pass by the code for the name token. It remains
            ' only when that token matches no case, for example a name whose first part is not a
            ' type key.
            Case "ENUM"
              'ENUM型変数
              ary_field = Val_OneField.Name.ToUpper.Split("_")
              FieldType = ary_field(0)
              GetOneFieldType = NSD_FieldType.Type_Enum
              bln_Enum = True
            Case "BYTE"
              'BYTE型変数
              GetOneFieldType = NSD_FieldType.Type_Byte
            Case "SBYTE"
              GetOneFieldType = NSD_FieldType.Type_SByte
            Case "USHORT"
              'ushort型変数
              GetOneFieldType = NSD_FieldType.Type_UShort
            Case "SHORT"
              'Short型変数
              GetOneFieldType = NSD_FieldType.Type_Short
            Case "UINTEGER"
              'uInteger型変数
              GetOneFieldType = NSD_FieldType.Type_UInteger
            Case "INTEGER"
              'Integer型変数
              GetOneFieldType = NSD_FieldType.Type_Integer
            Case "ULONG"
              'ULONG型変数
              GetOneFieldType = NSD_FieldType.Type_ULong
            Case "LONG"
              'LONG型変数
              GetOneFieldType = NSD_FieldType.Type_Long
            Case "SINGLE"
              'single型変数
              GetOneFieldType = NSD_FieldType.Type_Single
            Case "DOUBLE"
              'double型変数
              GetOneFieldType = NSD_FieldType.Type_Double
            Case "CHAR"
              'char型変数
              GetOneFieldType = NSD_FieldType.Type_Char
            Case "STRING"
              'string型変数
              GetOneFieldType = NSD_FieldType.Type_String
            Case "BOOLEAN"
              'boolean型変数
              GetOneFieldType = NSD_FieldType.Type_Boolean
            Case "DATE"
              'date型変数
              GetOneFieldType = NSD_FieldType.Type_Date
            Case "DATETIME"
              GetOneFieldType = NSD_FieldType.Type_Datetime
            Case "DECIMAL"
              'decimal型変数
              GetOneFieldType = NSD_FieldType.Type_Decimal
            Case "INT16"
              'int16型変数
              GetOneFieldType = NSD_FieldType.Type_Int16
            Case "INT32"
              'int32型変数はIntegerと同じ
              GetOneFieldType = NSD_FieldType.Type_Int32
            Case "INT64"
              'int64型変数はLongと同じ
              GetOneFieldType = NSD_FieldType.Type_Int64
            Case "UINT16"
              'uint16型変数
              GetOneFieldType = NSD_FieldType.Type_UInt16
            Case "UINT32"
              'uint32は変数uIntegerと同じ
              GetOneFieldType = NSD_FieldType.Type_UInt32
            Case "UINT64"
              'uint64型変数はUlongと同じ
              GetOneFieldType = NSD_FieldType.Type_UInt64
            Case "INTPTR"
              'INTPTR型変数(非使用)
              GetOneFieldType = NSD_FieldType.Type_Intptr
            Case "UINTPTR"
              'UINTPTR型変数(非使用)
              GetOneFieldType = NSD_FieldType.Type_UIntptr
          End Select
        Loop While bln_Enum = True '配列チェック用
      End If
    Catch ex As Exception
    Finally

    End Try
  End Function
#End Region
End Class
