' Converts between byte arrays and numeric values by staging the bytes in a small unmanaged block
' from Marshal.AllocHGlobal, then reading or writing the value there in the machine's native byte
' order. ChangeByteToSelectDataType asks GetDataTypeSize how many bytes a type ID needs, copies
' that many bytes from the given offset and returns the value boxed as an Object. The Int16 and
' Int32 helpers do the same for one fixed type, either reading into a ByRef variable or writing
' into a caller's array. Every method swallows its exceptions, so failure shows only as Nothing,
' an untouched argument or an unchanged array, and each unmanaged block is freed in a Finally.
' CopyClass stands apart and makes a deep copy through binary serialization.
Imports System.Runtime.InteropServices

''' <summary>
''' バイト配列とデータ型の相互変換などに用いるクラス
''' </summary>
''' <remarks></remarks>
Public Class NSDMemory

    ''' <summary>
    ''' OffsetIDから、該当するデータをバイト配列から取得します
    ''' </summary>
    ''' <param name="ByteVal_Data">バイト配列</param>
    ''' <param name="IntVal_StartOffset">取得開始位置</param>
    ''' <param name="IntVal_DataStyle">取得するデータのタイプID</param>
    ''' <returns></returns>
    ''' <remarks>failed・・・false  返り値NOTHING</remarks>
    Friend Function ChangeByteToSelectDataType(ByVal ByteVal_Data() As Byte, _
                                               ByVal IntVal_StartOffset As Integer, _
                                               ByVal IntVal_DataStyle As NSDData.NSD_DATA_STYLE) As Object
        ' Allows up to five attempts. The loop repeats only while this stays above zero, and a
        ' successful pass sets it to zero.
        Dim RetryCount As Integer = 5
        Dim ReturnObj As Object = Nothing

        Try
            Dim UsingPointer As IntPtr = IntPtr.Zero
            ' The size decides how many bytes leave the array. ENUM, STRING and IDs that
            ' GetDataTypeSize does not list give 0, so nothing is copied and those IDs return
            ' Nothing.
            Dim datasize As Integer = GetDataTypeSize(IntVal_DataStyle)

            Do
                Try
                    UsingPointer = Marshal.AllocHGlobal(datasize)
                    ' Marshal.Copy checks that StartOffset plus the size fits inside the array. A
                    ' short array throws here, and so does Nothing. The attempt then counts as a
                    ' failure, and after five failures the method returns Nothing. Example: a
                    ' 4-byte array with offset 2 cannot supply a 4-byte INTEGER.
                    Marshal.Copy(ByteVal_Data, IntVal_StartOffset, UsingPointer, datasize)

                    Select Case IntVal_DataStyle
                        ' ENUM, STRING, DATE, DATETIME and DECIMAL have empty cases, so they
                        ' return Nothing even when the copy succeeds.
                        Case NSDData.NSD_DATA_STYLE.STYLE_ENUM

                        Case NSDData.NSD_DATA_STYLE.STYLE_BYTE
                            ' Single-byte types are read straight from the array, and the
                            ' unmanaged copy is not used for them.
                            ReturnObj = ByteVal_Data(IntVal_StartOffset)

                        Case NSDData.NSD_DATA_STYLE.STYLE_SBYTE
                            ' The byte's top bit is the sign, so &HFF reads as -1.
                            ReturnObj = CSByte((CInt(ByteVal_Data(IntVal_StartOffset)) << 24) >> 24)

                        Case NSDData.NSD_DATA_STYLE.STYLE_SHORT, NSDData.NSD_DATA_STYLE.STYLE_USHORT
                            Dim tmpval As Short() = {0S}
                            ' The two bytes are read in native byte order. On a little-endian
                            ' machine, bytes &H34, &H12 give &H1234.
                            Marshal.Copy(UsingPointer, tmpval, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_USHORT
                                    ' The mask widens the Short to Integer and keeps the low 16
                                    ' bits. So -1 (bytes &HFF, &HFF) becomes 65535 instead of
                                    ' making CUShort overflow.
                                    ReturnObj = CUShort(tmpval(0) And &HFFFF)

                                Case NSDData.NSD_DATA_STYLE.STYLE_SHORT
                                    ReturnObj = tmpval(0)
                            End Select

                        Case NSDData.NSD_DATA_STYLE.STYLE_INTEGER, NSDData.NSD_DATA_STYLE.STYLE_UINTEGER
                            Dim tmpval As Integer() = {0I}
                            Marshal.Copy(UsingPointer, tmpval, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_UINTEGER
                                    ' The Long mask &HFFFFFFFFL turns a negative Int32 into its
                                    ' unsigned value, which then fits CUInt. Example: -1 becomes
                                    ' 4294967295.
                                    ReturnObj = CUInt(tmpval(0) And &HFFFFFFFFL)

                                Case NSDData.NSD_DATA_STYLE.STYLE_INTEGER
                                    ReturnObj = tmpval(0)
                            End Select

                        Case NSDData.NSD_DATA_STYLE.STYLE_LONG, NSDData.NSD_DATA_STYLE.STYLE_ULONG
                            Dim tmpval As Long() = {0L}
                            Marshal.Copy(UsingPointer, tmpval, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_ULONG
                                    ' No wider type can hold the mask for a UInt64, so the eight
                                    ' bytes are reinterpreted through BitConverter. Example: -1
                                    ' becomes 18446744073709551615.
                                    ReturnObj = BitConverter.ToUInt64(BitConverter.GetBytes(tmpval(0)), 0)

                                Case NSDData.NSD_DATA_STYLE.STYLE_LONG
                                    ReturnObj = tmpval(0)
                            End Select

                        Case NSDData.NSD_DATA_STYLE.STYLE_SINGLE
                            Dim tmpval As Single() = {0.0F}
                            Marshal.Copy(UsingPointer, tmpval, 0, 1)
                            ReturnObj = tmpval(0)

                        Case NSDData.NSD_DATA_STYLE.STYLE_DOUBLE
                            Dim tmpval As Double() = {0.0}
                            Marshal.Copy(UsingPointer, tmpval, 0, 1)
                            ReturnObj = tmpval(0)

                        Case NSDData.NSD_DATA_STYLE.STYLE_CHAR
                            ' Only one byte is read, and its value becomes the character code.
                            ' Example: &H41 gives "A".
                            ReturnObj = Convert.ToChar(ByteVal_Data(IntVal_StartOffset))

                        Case NSDData.NSD_DATA_STYLE.STYLE_STRING

                        Case NSDData.NSD_DATA_STYLE.STYLE_BOOLEAN
                            Dim tmpval As Integer() = {0I}
                            ' Four bytes are read as an Int32, and any non-zero value is True.
                            ' Example: bytes 0, 1, 0, 0 read as True.
                            Marshal.Copy(UsingPointer, tmpval, 0, 1)
                            ReturnObj = (tmpval(0) <> 0)

                        Case NSDData.NSD_DATA_STYLE.STYLE_DATE

                        Case NSDData.NSD_DATA_STYLE.STYLE_DATETIME

                        Case NSDData.NSD_DATA_STYLE.STYLE_DECIMAL

                        ' These IDs repeat the SHORT, INTEGER and LONG conversions, including the
                        ' same unsigned masking, under separate type IDs.
                        Case NSDData.NSD_DATA_STYLE.STYLE_INT16, NSDData.NSD_DATA_STYLE.STYLE_UINT16
                            Dim tmp As Int16() = {0S}
                            Marshal.Copy(UsingPointer, tmp, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_INT16
                                    ReturnObj = tmp(0)

                                Case NSDData.NSD_DATA_STYLE.STYLE_UINT16
                                    ReturnObj = CUShort(tmp(0) And &HFFFF)
                            End Select
                        Case NSDData.NSD_DATA_STYLE.STYLE_INT32, NSDData.NSD_DATA_STYLE.STYLE_UINT32
                            Dim tmp As Int32() = {0I}
                            Marshal.Copy(UsingPointer, tmp, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_INT32
                                    ReturnObj = tmp(0)

                                Case NSDData.NSD_DATA_STYLE.STYLE_UINT32
                                    ReturnObj = CUInt(tmp(0) And &HFFFFFFFFL)
                            End Select
                        Case NSDData.NSD_DATA_STYLE.STYLE_INT64, NSDData.NSD_DATA_STYLE.STYLE_UINT64
                            Dim tmp As Int64() = {0L}
                            Marshal.Copy(UsingPointer, tmp, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_INT64
                                    ReturnObj = tmp(0)

                                Case NSDData.NSD_DATA_STYLE.STYLE_UINT64
                                    ReturnObj = BitConverter.ToUInt64(BitConverter.GetBytes(tmp(0)), 0)
                            End Select

                        Case NSDData.NSD_DATA_STYLE.STYLE_INTPTR, NSDData.NSD_DATA_STYLE.STYLE_UINTPTR
                            Dim tmp As IntPtr() = {IntPtr.Zero}
                            ' Reads IntPtr.Size bytes. The same data therefore yields a 4-byte
                            ' value in a 32-bit process and an 8-byte value in a 64-bit process.
                            Marshal.Copy(UsingPointer, tmp, 0, 1)
                            Select Case IntVal_DataStyle
                                Case NSDData.NSD_DATA_STYLE.STYLE_INTPTR
                                    ReturnObj = tmp(0)

                                Case NSDData.NSD_DATA_STYLE.STYLE_UINTPTR
                                    ' Unsigned at the process's pointer size, as UINT32 and UINT64 above.
                                    If IntPtr.Size = 4 Then
                                        ReturnObj = New UIntPtr(CUInt(tmp(0).ToInt32() And &HFFFFFFFFL))
                                    Else
                                        ReturnObj = New UIntPtr(BitConverter.ToUInt64(BitConverter.GetBytes(tmp(0).ToInt64()), 0))
                                    End If
                            End Select
                    End Select

                    ' Reaching here means the conversion finished without throwing, so the loop
                    ' ends after this pass.
                    RetryCount = 0
                Catch ex As Exception
                    ' A failed attempt repeats the same copy with the same inputs.
                    RetryCount -= 1

                Finally
                    ' Runs on every attempt, whether it succeeded or failed. Resetting to Zero
                    ' keeps the next attempt's Finally from freeing this block again if its own
                    ' allocation throws.
                    If UsingPointer <> IntPtr.Zero Then
                        Marshal.FreeHGlobal(UsingPointer)
                        UsingPointer = IntPtr.Zero
                    End If
                End Try
            Loop While RetryCount > 0
        Catch ex As Exception
        End Try

        ' Nothing covers failure, an empty case and an unlisted type ID alike, and callers cannot
        ' tell these apart.
        Return ReturnObj
    End Function

    ''' <summary>
    ''' データタイプIDより、該当サイズを取得します
    ''' </summary>
    ''' <param name="IntVal_DataStyle"> </param>
    ''' <returns></returns>
    ''' <remarks>該当データが無い場合、0を返します</remarks>
    Private Function GetDataTypeSize(ByVal IntVal_DataStyle As NSDData.NSD_DATA_STYLE) As Integer
        ' Stays 0 for ENUM, STRING, OBJECT and any ID not listed. ChangeByteToSelectDataType then
        ' copies zero bytes for those IDs.
        Dim typesize As Integer = 0
        Try
            Select Case IntVal_DataStyle
                Case NSDData.NSD_DATA_STYLE.STYLE_ENUM

                Case NSDData.NSD_DATA_STYLE.STYLE_BYTE
                    Dim tmp As Byte = 0
                    ' Marshal.SizeOf of a sample value gives the unmanaged byte count that
                    ' ChangeByteToSelectDataType copies out of the array.
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_SBYTE
                    Dim tmp As SByte = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_USHORT
                    Dim tmp As UInt16 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_SHORT
                    Dim tmp As Int16 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_UINTEGER
                    Dim tmp As UInt32 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_INTEGER
                    Dim tmp As Int32 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_ULONG
                    Dim tmp As UInt64 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_LONG
                    Dim tmp As Int64 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_SINGLE
                    Dim tmp As Single = 0.0
                    typesize = Marshal.SizeOf(tmp)
                Case NSDData.NSD_DATA_STYLE.STYLE_DOUBLE
                    Dim tmp As Double = 0.0
                    typesize = Marshal.SizeOf(tmp)
                Case NSDData.NSD_DATA_STYLE.STYLE_CHAR
                    Dim tmp As Char = Chr(0)
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_STRING

                Case NSDData.NSD_DATA_STYLE.STYLE_BOOLEAN
                    Dim tmp As Boolean = False
                    ' Marshal.SizeOf reports 4 for a Boolean, which matches the four-byte integer
                    ' read in the STYLE_BOOLEAN case.
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_DATE
                    ' Only the type matters here; the current time held in the sample does not
                    ' change the size.
                    Dim tmp As DateTime = Now
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_DATETIME
                    Dim tmp As DateTime = Now
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_DECIMAL
                    Dim tmp As Decimal = New Decimal
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_INT16
                    Dim tmp As Int16 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_INT32
                    Dim tmp As Int32 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_INT64
                    Dim tmp As Int64 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_UINT16
                    Dim tmp As UInt16 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_UINT32
                    Dim tmp As UInt32 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_UINT64
                    Dim tmp As UInt64 = 0
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_INTPTR
                    ' Pointer types take the process's pointer size, either 4 or 8.
                    Dim tmp As IntPtr = Nothing
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_UINTPTR
                    Dim tmp As UIntPtr = Nothing
                    typesize = Marshal.SizeOf(tmp)

                Case NSDData.NSD_DATA_STYLE.STYLE_OBJECT
            End Select
        Catch ex As Exception
        End Try

        Return typesize
    End Function



    ''' <summary>
    ''' バイト配列から指定位置のデータを任意型として取得します
    ''' </summary>
    ''' <param name="ByteVal_Data">バイト配列</param>
    ''' <param name="IntVal_StartOffset">取得開始位置</param>
    ''' <param name="IntRef_No">取得データ</param>
    ''' <remarks>取得失敗した場合、値は0となります（エラーとして扱う必要があるため、その点に注意）</remarks>
    Friend Sub SetByteDataToInt16(ByVal ByteVal_Data() As Byte, _
                                  ByVal IntVal_StartOffset As Integer, _
                                  ByRef IntRef_No As Int16)
        ' Reads two bytes at StartOffset into IntRef_No in native byte order. On any failure the
        ' argument keeps the value the caller passed in, so a caller who expects 0 on failure must
        ' set it to 0 first.
        Try
            Dim UsingPointer As IntPtr = IntPtr.Zero
            Dim datasize As Integer = 2
            Try
                UsingPointer = Marshal.AllocHGlobal(datasize)
                ' Throws when fewer than two bytes remain after StartOffset, and also when the
                ' array is Nothing. Either error is swallowed below and leaves IntRef_No
                ' untouched.
                Marshal.Copy(ByteVal_Data, IntVal_StartOffset, UsingPointer, datasize)

                Dim tmpval As Int16() = {0S}
                Marshal.Copy(UsingPointer, tmpval, 0, 1)
                ' The argument is assigned only after both copies have succeeded.
                IntRef_No = tmpval(0)

            Catch ex As Exception
            Finally
                If UsingPointer <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(UsingPointer)
                    UsingPointer = IntPtr.Zero
                End If
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' バイト配列から指定位置のデータを任意型として取得します
    ''' </summary>
    ''' <param name="ByteVal_Data">バイト配列</param>
    ''' <param name="IntVal_StartOffset">取得開始位置</param>
    ''' <param name="IntRef_No">取得データ</param>
    ''' <remarks>取得失敗した場合、値は0となります（エラーとして扱う必要があるため、その点に注意）</remarks>
    Friend Sub SetByteDataToInt32(ByVal ByteVal_Data() As Byte, _
                                  ByVal IntVal_StartOffset As Integer, _
                                  ByRef IntRef_No As Int32)
        ' Works like SetByteDataToInt16 but reads four bytes. On a little-endian machine, bytes
        ' &H78, &H56, &H34, &H12 give &H12345678.
        Try
            Dim UsingPointer As IntPtr = IntPtr.Zero
            Dim datasize As Integer = 4
            Try
                UsingPointer = Marshal.AllocHGlobal(datasize)
                ' Needs StartOffset plus 4 to be within the array. Otherwise IntRef_No keeps its
                ' incoming value.
                Marshal.Copy(ByteVal_Data, IntVal_StartOffset, UsingPointer, datasize)

                Dim tmpval As Int32() = {0I}
                Marshal.Copy(UsingPointer, tmpval, 0, 1)
                IntRef_No = tmpval(0)

            Catch ex As Exception
            Finally
                If UsingPointer <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(UsingPointer)
                    UsingPointer = IntPtr.Zero
                End If
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 2バイト固定長の数値をバイト配列の指定位置に設定します
    ''' </summary>
    ''' <param name="IntVal_SetNo"></param>
    ''' <param name="ByteRef_Data"></param>
    ''' <param name="IntVal_Offset"></param>
    ''' <remarks></remarks>
    Friend Sub SetInt16DataToByteBuff(ByVal IntVal_SetNo As Int16, _
                                      ByRef ByteRef_Data As Byte(), _
                                      ByVal IntVal_Offset As Integer)
        ' Writes the value's two bytes into the caller's existing array at IntVal_Offset. Nothing
        ' outside those two elements changes.
        Try
            Dim UsingPointer As IntPtr = IntPtr.Zero
            Dim datasize As Integer = 2
            Try
                UsingPointer = Marshal.AllocHGlobal(datasize)
                ' WriteInt16 lays out the value in native byte order. On a little-endian machine,
                ' &H1234 at offset 3 puts &H34 in element 3 and &H12 in element 4.
                Marshal.WriteInt16(UsingPointer, 0, IntVal_SetNo)
                ' If offset plus 2 runs past the end of the array, the exception is swallowed and
                ' the array is left unchanged.
                Marshal.Copy(UsingPointer, ByteRef_Data, IntVal_Offset, datasize)

            Catch ex As Exception
            Finally
                If UsingPointer <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(UsingPointer)
                    UsingPointer = IntPtr.Zero
                End If
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' 4バイト固定長の数値をバイト配列の指定位置に設定します
    ''' </summary>
    ''' <param name="IntVal_SetNo"></param>
    ''' <param name="ByteRef_Data"></param>
    ''' <param name="IntVal_Offset"></param>
    ''' <remarks></remarks>
    Friend Sub SetInt32DataToByteBuff(ByVal IntVal_SetNo As Int32, _
                                      ByRef ByteRef_Data As Byte(), _
                                      ByVal IntVal_Offset As Integer)
        Try
            Dim UsingPointer As IntPtr = IntPtr.Zero
            Dim datasize As Integer = 4
            Try
                UsingPointer = Marshal.AllocHGlobal(datasize)
                ' Stores four bytes in native byte order. On a little-endian machine, &H12345678
                ' at offset 0 gives elements &H78, &H56, &H34, &H12.
                Marshal.WriteInt32(UsingPointer, 0, IntVal_SetNo)
                ' Needs IntVal_Offset plus 4 to be within the array. Otherwise the exception is
                ' swallowed and no element is written.
                Marshal.Copy(UsingPointer, ByteRef_Data, IntVal_Offset, datasize)

            Catch ex As Exception
            Finally
                If UsingPointer <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(UsingPointer)
                    UsingPointer = IntPtr.Zero
                End If
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' シリアライズ可能なクラスを複製します
    ''' </summary>
    ''' <param name="ClsVal_Object"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CopyClass(ByVal ClsVal_Object As Object) As Object
        ' Returns a deep copy made by serializing the whole object graph into memory and
        ' deserializing it again. Every object reached must be serializable. If one is not, the
        ' exception is swallowed and Nothing is returned.
        Dim returnobj As Object = Nothing
        Dim binfomat As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter = Nothing

        Try
            binfomat = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

            Using st As New System.IO.MemoryStream
                binfomat.Serialize(st, ClsVal_Object)
                ' Rewinds so that Deserialize reads from the first byte written. Without this the
                ' stream sits at its end and deserialization throws.
                st.Position = 0
                returnobj = binfomat.Deserialize(st)
                ' Closing inside the Using is harmless, because Dispose also runs when the block
                ' exits.
                st.Close()
            End Using
        Catch ex As Exception
        Finally
            If binfomat IsNot Nothing Then
                ' Only clears the local reference; the formatter holds nothing that needs
                ' releasing.
                binfomat = Nothing
            End If
        End Try

        ' Nothing also comes back when ClsVal_Object itself is Nothing or fails to serialize.
        Return returnobj
    End Function

End Class
