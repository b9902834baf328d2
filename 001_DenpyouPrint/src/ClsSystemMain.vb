' Defines the settings types that the program stores as XML through XmlSerializer, with short
' element codes such as PI000 or SCI01 standing in for field names. NSDPgInfo is the root: it
' holds folder paths and one NSDPgSystemInfo. That object in turn owns the key bindings and the
' client settings, and the client settings own the display-size and color settings. Each nested
' object is created by its field initializer, so a new root already carries a full tree of
' defaults. NSDDenpyouStyleInfo keeps three parallel arrays that are looked up by style number and
' grown together by AddItem.
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization

''' <summary>
''' Holds only nested types, so the enclosing class adds no state of its own; code elsewhere reaches
''' the settings as ClsSystemMain.NSDPgInfo and so on.
''' </summary>
Public Class ClsSystemMain

    '-----------------------------PGINFO----------------------------------------------
    '-----------------------------PGINFO----------------------------------------------
    '-----------------------------PGINFO----------------------------------------------
    <System.Xml.Serialization.XmlRoot("PI")> Public Class NSDPgInfo
        Implements ICloneable
        ''' <summary>
        ''' The string fields start as Nothing, and XmlSerializer writes no element for a Nothing
        ''' string, so an unset folder is simply missing from the file.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("PI000")> Public Str_SystemDataFolder As String = Nothing            'データフォルダ
        <System.Xml.Serialization.XmlElement("PI001")> Public Str_SystemClientDataFolder As String = Nothing     'クライアントデータフォルダ
        <System.Xml.Serialization.XmlElement("PI001-1")> Public Str_SystemPrinterInfoFolder As String = Nothing   '伝票印刷情報フォルダ
        ''' <summary>
        ''' Created eagerly so that the tree exists before any XML is read; XmlSerializer builds
        ''' objects through their default constructors, so any element missing from a file keeps
        ''' this initializer's value.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("PI002")> Public Cls_SystemInfo As NSDPgSystemInfo = New NSDPgSystemInfo  'システム情報
        <System.Xml.Serialization.XmlElement("PI_00")> Public Str_CommandLineBat_DataLayoutFileName As String = Nothing  'バッチファイルのレイアウトファイル
        <System.Xml.Serialization.XmlElement("PI_01")> Public Str_CommandLineBat_DataFile As String = Nothing  'バッチファイルのデータファイル名

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy: the strings are immutable, but Cls_SystemInfo is
        ''' the same object in the clone and the original, so a change to nested settings through
        ''' either one is seen by both.
        ''' </summary>
        Public Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function
    End Class

    <System.Xml.Serialization.XmlRoot("SI")> Public Class NSDPgSystemInfo
        ''' <summary>
        ''' All of these flags default to True, so an element missing from an older XML file reads
        ''' back as True rather than False.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SI100")> Public Bln_WriteAfterNewData As Boolean = True    'New後で、Write
        <System.Xml.Serialization.XmlElement("SI101")> Public Bln_LastDataInputWrite As Boolean = True    '最後データ入力でWrite
        <System.Xml.Serialization.XmlElement("SI102")> Public Bln_BeforeWriteMsg As Boolean = True        'Write前でメッセージ
        <System.Xml.Serialization.XmlElement("SI103")> Public Bln_SetAutoNo As Boolean = True            '新規で、自動番号セット
        <System.Xml.Serialization.XmlElement("SI104")> Public Bln_CheckNewDataUseReadData As Boolean = True  '新規で、読込データが新規が矛盾チェック
        ''' <summary>
        ''' An array marked with XmlElement is written as repeated SI300 elements with no wrapper
        ''' element; when the array is Nothing, nothing is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SI300")> Public Int_MasterTable_MasterCountNo() As Integer = Nothing    'マスター系で、自動番号で使用
        <System.Xml.Serialization.XmlElement("SI301")> Public Bln_MasterTable_MasterCountNo() As Boolean = Nothing    'マスター系で、自動番号で使用
        <System.Xml.Serialization.XmlElement("SI500")> Public Cls_SystemKeyInfo As NSDPgSystemKeyInfo = New NSDPgSystemKeyInfo
        <System.Xml.Serialization.XmlElement("SI600")> Public Bln_PgEndMsg As Boolean = True
        <System.Xml.Serialization.XmlElement("SI700")> Public Bln_WriteAfterPrintData As Boolean = True    'Write後で、印刷データ作成
        <System.Xml.Serialization.XmlElement("SI701")> Public Bln_ChangeWriteNewPrintData As Boolean = True    '印刷データ変更時、新しい印刷データ作成
        <System.Xml.Serialization.XmlElement("SI702")> Public Bln_DayPcDateTime As Boolean = True    '入力日付、PC日付
        <System.Xml.Serialization.XmlElement("SI900")> Public Cls_SystemCliantInfo As NSDPgSystemCliantInfo = New NSDPgSystemCliantInfo  'クライアント情報
    End Class

    <System.Xml.Serialization.XmlRoot("SKI")> Public Class NSDPgSystemKeyInfo
        ''' <summary>
        ''' Bindings are stored as Keys values, so a user can rebind a command by editing the XML
        ''' and leaving the code unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SKI01")> Public Int_Key_Delete As System.Windows.Forms.Keys = Keys.F2    '削除
        <System.Xml.Serialization.XmlElement("SKI02")> Public Int_Key_HELPList As System.Windows.Forms.Keys = Keys.F3    'ヘルプ・リスト
        <System.Xml.Serialization.XmlElement("SKI03")> Public Int_Key_Print As System.Windows.Forms.Keys = Keys.F4        '印刷
        <System.Xml.Serialization.XmlElement("SKI04")> Public Int_Key_NEWData As System.Windows.Forms.Keys = Keys.F6      '新規
        <System.Xml.Serialization.XmlElement("SKI05")> Public Int_Key_Write As System.Windows.Forms.Keys = Keys.F7        '登録
        <System.Xml.Serialization.XmlElement("SKI06")> Public Int_Key_LookFolder As System.Windows.Forms.Keys = Keys.F8  'フォルダ参照
        <System.Xml.Serialization.XmlElement("SKI07")> Public Int_Key_BeforeData As System.Windows.Forms.Keys = Keys.F9  '前で検出
        <System.Xml.Serialization.XmlElement("SKI08")> Public Int_Key_AfterData As System.Windows.Forms.Keys = Keys.F10  '次で検出
        <System.Xml.Serialization.XmlElement("SKI09")> Public Int_Key_INSERT As System.Windows.Forms.Keys = Keys.F12  '挿入
        <System.Xml.Serialization.XmlElement("SKI10")> Public Int_Key_END As System.Windows.Forms.Keys = Keys.Escape     '終了
        ''' <summary>
        ''' Or combines the key code with the Shift modifier bit into one Keys value, so this
        ''' binding is not equal to the plain F9 used for Int_Key_BeforeData.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SKI11")> Public Int_Key_FirstData As System.Windows.Forms.Keys = Keys.F9 Or Keys.Shift   '先頭検索
        <System.Xml.Serialization.XmlElement("SKI12")> Public Int_Key_LastData As System.Windows.Forms.Keys = Keys.F10 Or Keys.Shift  '終端検索
        <System.Xml.Serialization.XmlElement("SKI13")> Public Int_Key_ShowWritePg As System.Windows.Forms.Keys = Keys.F3 Or Keys.Shift  'ヘルプWrite
    End Class

    <System.Xml.Serialization.XmlRoot("SCLI")> Public Class NSDPgSystemCliantInfo
        <System.Xml.Serialization.XmlElement("CI001")> Public Cls_DispSize As NSDPgSystemDispSizeInfo = New NSDPgSystemDispSizeInfo  '表示サイズ情報
        <System.Xml.Serialization.XmlElement("CI002")> Public Cls_SystemColorInfo As NSDPgSystemColorInfo = New NSDPgSystemColorInfo    '色情報
        <System.Xml.Serialization.XmlElement("CI003")> Public Int_OutStyle As NSD_PG_OutStyle = NSD_PG_OutStyle.Out_Display
        ''' <summary>
        ''' The default is xlWorkbookNormal, whose XmlEnum text is "-4143", so that string is what
        ''' appears in the file.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("CI004")> Public Int_OutExcelStyle As XlFileFormat = XlFileFormat.xlWorkbookNormal
        <System.Xml.Serialization.XmlElement("CI005")> Public Int_OutExcel_Ornament As NSD_EXCEL_ORNAMENT_STYLE = NSD_EXCEL_ORNAMENT_STYLE.Style_Nothing
        ''' <summary>
        ''' The element name uses the SI prefix even though its neighbours use CI; renaming it would
        ''' make existing files stop supplying this value, and it would fall back to 200.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SI006")> Public Int_GetSearchCount As Integer = 200
        <System.Xml.Serialization.XmlElement("CI007")> Public Int_DispOut_OutCount As Integer = 200
        <System.Xml.Serialization.XmlElement("CI008")> Public Int_GetWriteTableSearchCount As Integer = 50
        <System.Xml.Serialization.XmlElement("CI009")> Public Int_StartDenpyouKind As Integer = 0
        <System.Xml.Serialization.XmlElement("CI010")> Public Int_PrintPatternNo As Integer = 0
        '-------------------------------------------------------------
        '-------------------------------------------------------------
        <System.Xml.Serialization.XmlElement("CI101")> Public Int_Help_SearchKeyNo() As Integer = Nothing       'ヘルプデータ
        <System.Xml.Serialization.XmlElement("CI102")> Public Str_Help_SearchStringNo() As String = Nothing     'ヘルプデータ
        <System.Xml.Serialization.XmlElement("CI103")> Public Bln_Help_AutoStringCheck() As Boolean = Nothing   'ヘルプデータ
        '-------------------------------------------------------------
        <System.Xml.Serialization.XmlElement("CI201")> Public Int_Print_DenpyouKind As Integer = 0              '印刷情報
        <System.Xml.Serialization.XmlElement("CI202")> Public Int_Print_SearchKind As Integer = 1               '印刷情報
        <System.Xml.Serialization.XmlElement("CI203")> Public Bln_Print_AutoStringCheck As Boolean = True       '印刷情報
        <System.Xml.Serialization.XmlElement("CI204")> Public Int_Print_CheckNo As Integer = 0                   '印刷情報
        <System.Xml.Serialization.XmlElement("CI205")> Public Int_Preview_X As Integer = 0                       '印刷情報
        <System.Xml.Serialization.XmlElement("CI206")> Public Int_Preview_Y As Integer = 0                       '印刷情報
        <System.Xml.Serialization.XmlElement("CI207")> Public Int_Preview_Width As Integer = 0                   '印刷情報
        <System.Xml.Serialization.XmlElement("CI208")> Public Int_Preview_Height As Integer = 0                 '印刷情報
        <System.Xml.Serialization.XmlElement("CI209")> Public Int_Preview_ZoomNo As Integer = 0                  '印刷情報
        '-------------------------------------------------------------
        <System.Xml.Serialization.XmlElement("OP_ROOTFOLDER_MYCOMPUTER")> Public Bln_RootFolder_MyComputer As Boolean = False     'PCルートを表示するか
        '-------------------------------------------------------------
    End Class


    <System.Xml.Serialization.XmlRoot("SDSI")> Public Class NSDPgSystemDispSizeInfo
        ''' <summary>
        ''' Both defaults are enum members defined in NSDClass and NSDTextBox, so the saved text
        ''' depends on how those enums serialize.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SDSI01")> Public Int_DispSize As NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE = NSDClass.NSD_ControlStateInfo.NSD_CONTROL_STATE_STYLE.STATE_NORMAL           '表示サイズ
        <System.Xml.Serialization.XmlElement("SDSI02")> Public Int_InputTextSize As NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE = NSDTextBox.NSD_TEXT_INPUT_TEXT_SIZE.SIZE_NORMAL  '表示サイズ(テキスト入力)
    End Class


    <System.Xml.Serialization.XmlRoot("SCI")> Public Class NSDPgSystemColorInfo
        ''' <summary>
        ''' Only the color name string is persisted, and a name such as "lightyellow" goes to the
        ''' file as written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("SCI01")> Public Str_InputTextBackColor As String = "lightyellow"                 '入力項目Backcolor
        ''' <summary>
        ''' XmlIgnore keeps this field out of the XML, so after loading it holds the default Color
        ''' (Color.Empty) until some code assigns it from the matching string.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> Public Color_InputTextBackColor As Color                                         'NONXML
        <System.Xml.Serialization.XmlElement("SCI02")> Public Str_TextForColor As String = "Black"                             '入力項目Forecolor
        <System.Xml.Serialization.XmlIgnore()> Public Color_TextForColor As Color                                               'NONXML
        <System.Xml.Serialization.XmlElement("SCI03")> Public Str_TitleForColor As String = "Blue"                             'タイトルFOrecolor
        <System.Xml.Serialization.XmlIgnore()> Public Color_TitleForColor As Color                                             'NONXML
        <System.Xml.Serialization.XmlElement("SCI04")> Public Str_ChangeBackColor As String = "gold"                           '書換え入力項目BackColor
        <System.Xml.Serialization.XmlIgnore()> Public Color_ChangeBackColor As Color                                           'NONXML
    End Class

    ''' <summary>
    ''' XmlType fixes the XML type name, and each XmlEnum maps a member to its numeric text, so the
    ''' file holds "0" to "9" instead of member names.
    ''' </summary>
    <XmlType("E_NSD_PG_KI")>
    Public Enum NSD_PG_KeyInfo
        <System.Xml.Serialization.XmlEnum("0")> Key_Delete = 0      '削除
        <System.Xml.Serialization.XmlEnum("1")> Key_HELPList = 1    'ヘルプ・リスト
        <System.Xml.Serialization.XmlEnum("2")> Key_Print = 2       '印刷
        <System.Xml.Serialization.XmlEnum("3")> Key_NEWData = 3     '新規
        <System.Xml.Serialization.XmlEnum("4")> Key_Write = 4       '登録
        <System.Xml.Serialization.XmlEnum("5")> Key_LookFolder = 5  'フォルダ参照
        <System.Xml.Serialization.XmlEnum("6")> Key_BeforeData = 6  '前で検出
        <System.Xml.Serialization.XmlEnum("7")> Key_AfterData = 7   '次で検出
        <System.Xml.Serialization.XmlEnum("8")> Key_INSERT = 8      '挿入
        <System.Xml.Serialization.XmlEnum("9")> Key_END = 9         '終了
    End Enum

    <XmlType("E_NSD_PG_OS")>
    Public Enum NSD_PG_OutStyle
        <System.Xml.Serialization.XmlEnum("0")> Out_Display = 0     '画面表示
        <System.Xml.Serialization.XmlEnum("1")> Out_Excel = 1       'エクセル書込み
    End Enum

    ''' <summary>
    ''' Without XmlEnum attributes, XmlSerializer writes this enum by member name, for example
    ''' Style_Nothing.
    ''' </summary>
    Public Enum NSD_EXCEL_ORNAMENT_STYLE
        Style_Nothing = 0        ''飾りなし
        Style_Print = 1          ''印刷飾り
    End Enum

    ''' <summary>
    ''' The XmlEnum text of each member matches its numeric value, so the XML stores numbers such as
    ''' "51" or "-4143".
    ''' </summary>
    <XmlType("E_NSD_PG_XFF")>
    Public Enum XlFileFormat
        <XmlEnum("18")> xlAddIn = 18
        <XmlEnum("6")> xlCSV = 6
        <XmlEnum("22")> xlCSVMac = 22
        <XmlEnum("24")> xlCSVMSDOS = 24
        <XmlEnum("23")> xlCSVWindows = 23
        <XmlEnum("-4158")> xlCurrentPlatformText = -4158
        <XmlEnum("7")> xlDBF2 = 7
        <XmlEnum("8")> xlDBF3 = 8
        <XmlEnum("11")> xlDBF4 = 11
        <XmlEnum("9")> xlDIF = 9
        <XmlEnum("16")> xlExcel2 = 16
        <XmlEnum("27")> xlExcel2FarEast = 27
        <XmlEnum("29")> xlExcel3 = 29
        <XmlEnum("33")> xlExcel4 = 33
        <XmlEnum("35")> xlExcel4Workbook = 35
        <XmlEnum("39")> xlExcel5 = 39
        ''' <summary>
        ''' xlExcel7 shares the value 39 with xlExcel5, and the distinct text "39-1" keeps the XML
        ''' names unique; reading "39-1" still yields the value 39.
        ''' </summary>
        <XmlEnum("39-1")> xlExcel7 = 39
        <XmlEnum("56")> xlExcel8 = 56
        <XmlEnum("43")> xlExcel9795 = 43
        <XmlEnum("44")> xlHtml = 44
        <XmlEnum("26")> xlIntlAddIn = 26
        <XmlEnum("25")> xlIntlMacro = 25
        <XmlEnum("2")> xlSYLK = 2
        <XmlEnum("17")> xlTemplate = 17
        <XmlEnum("19")> xlTextMac = 19
        <XmlEnum("21")> xlTextMSDOS = 21
        <XmlEnum("36")> xlTextPrinter = 36
        <XmlEnum("20")> xlTextWindows = 20
        <XmlEnum("42")> xlUnicodeText = 42
        <XmlEnum("45")> xlWebArchive = 45
        <XmlEnum("14")> xlWJ2WD1 = 14
        <XmlEnum("40")> xlWJ3 = 40
        <XmlEnum("41")> xlWJ3FJ3 = 41
        <XmlEnum("5")> xlWK1 = 5
        <XmlEnum("31")> xlWK1ALL = 31
        <XmlEnum("30")> xlWK1FMT = 30
        <XmlEnum("15")> xlWK3 = 15
        <XmlEnum("32")> xlWK3FM3 = 32
        <XmlEnum("38")> xlWK4 = 38
        <XmlEnum("4")> xlWKS = 4
        <XmlEnum("51")> xlWorkbookDefault = 51
        <XmlEnum("-4143")> xlWorkbookNormal = -4143
        <XmlEnum("28")> xlWorks2FarEast = 28
        <XmlEnum("34")> xlWQ1 = 34
        <XmlEnum("47")> xlXMLData = 47
        <XmlEnum("46")> xlXMLSpreadsheet = 46
    End Enum


    '--------------------------------------伝票印刷スタイル情報------------------------------------
    '--------------------------------------伝票印刷スタイル情報------------------------------------
    <System.Xml.Serialization.XmlRoot("DSI")> Public Class NSDDenpyouStyleInfo
        ''' <summary>
        ''' Index i of each of the three arrays describes one entry: a folder, a style number and a
        ''' flag. AddItem is the only code here that grows them, and it grows all three together.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("IT000")> Public StrCls_DenpyouPrinterInfoFolder() As String = Nothing
        <System.Xml.Serialization.XmlElement("IT001")> Public IntCls_DenpyouStyleNo() As Integer = Nothing
        <System.Xml.Serialization.XmlElement("IT002")> Public BlnCls_CommonApplicationData() As Boolean = Nothing
        ''' <summary>
        ''' A linear scan of the style-number array that stops at the first match; it returns False
        ''' when the array is Nothing or no element matches. Example: with styles {3, 5},
        ''' IsStyleNo(5) finds index 1 and returns True.
        ''' </summary>
        Public Function IsStyleNo(IntVal_StyleNo As Integer) As Boolean
            Dim RtnBln_Ret As Boolean = False
            Try
                If IntCls_DenpyouStyleNo IsNot Nothing Then
                    For II = 0 To IntCls_DenpyouStyleNo.Length - 1
                        If IntCls_DenpyouStyleNo(II) = IntVal_StyleNo Then
                            RtnBln_Ret = True
                            Exit For
                        End If
                    Next
                End If
            Catch ex As Exception
            End Try
            Return RtnBln_Ret
        End Function
        ''' <summary>
        ''' Finds the first index whose style number matches and returns the folder at that same
        ''' index. It returns Nothing when there is no match, when the array is Nothing, or when an
        ''' exception is caught. Example: with styles {3, 5} and folders {"A", "B"}, style 5 gives
        ''' "B".
        ''' </summary>
        Public Function GetPrinterInfoFolder(IntVal_StyleNo As Integer) As String
            Dim RtnStr_Ret As String = Nothing
            Try
                If IntCls_DenpyouStyleNo IsNot Nothing Then
                    For II = 0 To IntCls_DenpyouStyleNo.Length - 1
                        If IntCls_DenpyouStyleNo(II) = IntVal_StyleNo Then
                            ' Relies on the folder array being at least as long as the style
                            ' array; an index past its end throws, the catch swallows it, and the
                            ' result stays Nothing.
                            RtnStr_Ret = StrCls_DenpyouPrinterInfoFolder(II)
                            Exit For
                        End If
                    Next
                End If
            Catch ex As Exception
            End Try
            Return RtnStr_Ret
        End Function
        ''' <summary>
        ''' Appends one entry at the end of all three arrays. There is no duplicate check: a second
        ''' entry with an existing style number is stored, but both lookups return the first match,
        ''' so they never reach it.
        ''' </summary>
        Public Sub AddItem(StrVal_PrinterInfoFolder As String, IntVal_StyleNo As Integer, BlnVal_CommonApplicationData As Boolean)
            Try
                Dim Int_I As Integer = 0
                ' The new index is the current length of the folder array, taken as the new upper
                ' bound. Example: with no entries, Int_I is 0 and ReDim (0) makes one slot; with
                ' two entries, Int_I is 2 and each array grows to length 3.
                If StrCls_DenpyouPrinterInfoFolder IsNot Nothing Then Int_I = StrCls_DenpyouPrinterInfoFolder.Length
                ' ReDim Preserve on a Nothing array creates a new array, so the first call works
                ' without any prior setup.
                ReDim Preserve StrCls_DenpyouPrinterInfoFolder(Int_I)
                ReDim Preserve IntCls_DenpyouStyleNo(Int_I)
                ReDim Preserve BlnCls_CommonApplicationData(Int_I)
                StrCls_DenpyouPrinterInfoFolder(Int_I) = StrVal_PrinterInfoFolder
                IntCls_DenpyouStyleNo(Int_I) = IntVal_StyleNo
                BlnCls_CommonApplicationData(Int_I) = BlnVal_CommonApplicationData
            Catch ex As Exception
            End Try
        End Sub
    End Class



End Class
