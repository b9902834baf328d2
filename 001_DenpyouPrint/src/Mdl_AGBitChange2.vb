''' <summary>
''' Scrambles a byte array into ByteRef_retData. Every byte is inverted with Xor 255, and each full
''' pair before the key byte or bytes is also turned into a 16-character bit string, permuted by a
''' two-digit key taken from one trailing byte, and converted back. strBit2 turns a pair into the
''' bit string, strBitChange2 swaps and rotates it, and byteBit2 turns it back into two bytes.
''' </summary>
Module Mdl_AGBitChange2


    Public Function AGBitChange2(ByRef ByteRef_Data() As Byte, ByRef ByteRef_retData() As Byte) As Boolean
        Dim blRet As Boolean
        Dim btRef_Data1 As Byte
        Dim btRef_Data2 As Byte
        Dim intMAX_CD As Short
        Dim shortWk1 As Short
        Dim StringWk1 As String
        Dim StringWk2 As String
        ' With an odd UBound (even length) the key comes from the second-to-last byte and the last
        ' two bytes are only inverted; with an even UBound the last byte alone supplies the key.
        ' An empty array has UBound -1, takes the even branch and throws at index -1.
        intMAX_CD = CShort(UBound(ByteRef_Data))
        ReDim ByteRef_retData(intMAX_CD)
        shortWk1 = 0
        Dim i As Short
        If intMAX_CD Mod 2 = 1 Then
            ' The key reads the byte's low six bits as two octal digits: a byte of 29 gives (29\8
            ' mod 8)*10 + 29 mod 8 = 3*10+5 = 35, so each digit is 0 to 7.
            shortWk1 = CShort((ByteRef_Data(intMAX_CD - 1) \ 8 Mod 8) * 10 + ByteRef_Data(intMAX_CD - 1) Mod 8)
            ByteRef_retData(intMAX_CD - 1) = CByte(ByteRef_Data(intMAX_CD - 1) Xor 255)
            ByteRef_retData(intMAX_CD) = CByte(ByteRef_Data(intMAX_CD) Xor 255)
            intMAX_CD = CShort(intMAX_CD - 2)
        Else
            shortWk1 = CShort((ByteRef_Data(intMAX_CD) \ 8 Mod 8) * 10 + ByteRef_Data(intMAX_CD) Mod 8)
            ByteRef_retData(intMAX_CD) = CByte(ByteRef_Data(intMAX_CD) Xor 255)
            intMAX_CD = CShort(intMAX_CD - 1)
        End If
        ' Key 77 would swap the same two bits twice and rotate by 8*8 mod 16 = 0, leaving every
        ' pair unchanged; it and 0 are replaced by 35.
        If shortWk1 = 0 Or shortWk1 = 77 Then
            shortWk1 = 35
        End If

        ' Stops at the lowered intMAX_CD, so only whole pairs are permuted and the key bytes stay
        ' merely inverted; a one-byte array skips the loop.
        For i = 0 To intMAX_CD - 1 Step 2
            btRef_Data1 = CByte(ByteRef_Data(i) Xor 255)
            btRef_Data2 = CByte(ByteRef_Data(i + 1) Xor 255)
            StringWk1 = strBit2(btRef_Data1, btRef_Data2)
            StringWk2 = strBitChange2(StringWk1, shortWk1)
            Call byteBit2(StringWk2, btRef_Data1, btRef_Data2)
            ByteRef_retData(i) = btRef_Data1
            ByteRef_retData(i + 1) = btRef_Data2
        Next
        blRet = True
        Return blRet
    End Function


    ''' <summary>
    ''' With key digits d1 and d2, swaps 1-based positions d1+1 and 9+d2, then d2+1 and 9+d1, then
    ''' rotates left by ((d1+1)*(d2+1)) mod 16. For key 35 that swaps 4/14 and 6/12, then rotates by
    ''' 24 mod 16 = 8, exchanging the two bytes. For a one-digit key such as 5, Left also yields 5,
    ''' so both digits read as 5.
    ''' </summary>
    Private Function strBitChange2(ByRef strPara_Data As String, ByRef intpara_Data As Short) As String
        Dim shortWk1 As Short
        Dim shortWk2 As Short
        Dim strWk1 As String
        Dim strWk2 As String
        Dim strRetData As String
        strRetData = strPara_Data
        shortWk1 = CShort(Left(intpara_Data, 1)) + 1
        shortWk2 = CShort(8 + intpara_Data Mod 10) + 1
        strWk1 = Mid(strRetData, shortWk1, 1)
        strWk2 = Mid(strRetData, shortWk2, 1)
        Mid(strRetData, shortWk1, 1) = strWk2
        Mid(strRetData, shortWk2, 1) = strWk1
        shortWk1 = CShort(intpara_Data Mod 10) + 1
        shortWk2 = CShort(8 + CShort(Left(intpara_Data, 1)) + 1)
        strWk1 = Mid(strRetData, shortWk1, 1)
        strWk2 = Mid(strRetData, shortWk2, 1)
        Mid(strRetData, shortWk1, 1) = strWk2
        Mid(strRetData, shortWk2, 1) = strWk1
        shortWk1 = CShort(CShort(Left(intpara_Data, 1)) + 1)
        shortWk2 = CShort(intpara_Data Mod 10 + 1)
        shortWk1 = CShort((shortWk1 * shortWk2) Mod 16)
        strRetData = Mid(strRetData, shortWk1 + 1) & Left(strRetData, shortWk1)
        strBitChange2 = strRetData
    End Function

    ''' <summary>
    ''' Builds each byte's binary digits most significant first by repeated halving, then left-pads
    ''' each to eight characters, so bytes 5 and 0 give 0000010100000000.
    ''' </summary>
    Private Function strBit2(ByRef ByteRef_Data As Byte, ByRef ByteRef_Data2 As Byte) As String
        Dim btWk1 As Byte
        btWk1 = ByteRef_Data
        Dim btWk2 As Byte
        Dim strWk1 As String
        Dim strWk2 As String
        Dim strRet1 As String
        strWk1 = ""
        Do Until btWk1 = 0
            If btWk1 Mod 2 = 1 Then
                strWk1 = "1" & strWk1
                btWk1 = CByte(btWk1 - btWk1 Mod 2)
                btWk1 = CByte(btWk1 \ 2)
            Else
                strWk1 = "0" & strWk1
                btWk1 = CByte(btWk1 \ 2)
            End If
        Loop
        btWk2 = ByteRef_Data2
        strWk2 = ""
        Do Until btWk2 = 0
            If btWk2 Mod 2 = 1 Then
                strWk2 = "1" & strWk2
                btWk2 = CByte(btWk2 - btWk2 Mod 2)
                btWk2 = CByte(btWk2 \ 2)
            Else
                strWk2 = "0" & strWk2
                btWk2 = CByte(btWk2 \ 2)
            End If
        Loop
        strRet1 = Right("00000000" & strWk1, 8) & Right("00000000" & strWk2, 8)
        Return strRet1
    End Function

    ''' <summary>
    ''' Undoes strBit2: reads each eight-character half from its rightmost character upward as bits
    ''' 2^0 to 2^7, so 00000101 becomes 5.
    ''' </summary>
    Private Function byteBit2(ByRef strPara_bitdata As String, _
                        ByRef ByteRef_retData As Byte, _
                        ByRef ByteRef_retData2 As Byte) As Boolean
        Dim strWk1 As String
        Dim strWk2 As String
        Dim strWk3 As String
        Dim lngWk1 As Byte
        Dim lngWk2 As Byte
        Dim i As Short
        Dim blRet As Boolean
        strWk1 = Left(strPara_bitdata, 8)
        strWk2 = Right(strPara_bitdata, 8)
        lngWk1 = 0
        i = 1
        Do
            strWk3 = Mid(strWk1, 9 - i, 1)
            lngWk1 = CByte(lngWk1 + ((2 ^ (i - 1)) * CShort(strWk3)))
            i = CShort(i + 1)
        Loop Until i > 8
        lngWk2 = 0
        i = 1
        Do
            strWk3 = Mid(strWk2, 9 - i, 1)
            lngWk2 = CByte(lngWk2 + ((2 ^ (i - 1)) * CShort(strWk3)))
            i = CShort(i + 1)
        Loop Until i > 8
        ByteRef_retData = lngWk1
        ByteRef_retData2 = lngWk2
        blRet = True
        Return blRet
    End Function
End Module
