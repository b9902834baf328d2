' Holds the descriptor and record classes nested in NSDSystemTable: output-item definitions,
' value-conversion rules for those items, input-item definitions and XML-serializable master-table
' records. Most descriptors are filled by constructors that read a positional Object() array index
' by index, so a shorter array leaves later fields at their initial values and extra elements are
' ignored. Every such constructor swallows exceptions, so a bad element stops filling at that
' position and leaves a partly initialised object instead of throwing. NSDOut_ItemNameInfo builds
' ready-made NSDOut_ItemName_ValueInfo presets from NSDOut_ItemName_ValueEntry objects. The
' master-table classes share one pattern of short XML element names, a use-kind field, an input
' date and a shallow Clone.
Option Explicit On

Partial Public Class NSDSystemTable : Implements IDisposable
#Region "出力項目名"
    ''' <summary>出力データ情報に出力項目名を付与するクラス</summary>
    Partial Public Class NSDOut_ItemName












        ''' <summary>ToString時の出力文字列を選択</summary>
        Public Overrides Function ToString() As String
            ' The selector comes from position 6 of the constructor; 0 gives OutName, 1
            ' InsideName, 2 DispName, and any other value such as 5 falls back to OutName, so an
            ' out-of-range selector never throws.
            Select Case IntCls_ToStringNo
                Case 0
                    Return OutName
                Case 1
                    Return InsideName
                Case 2
                    Return DispName
                Case Else
                    Return OutName
            End Select
        End Function
        ''' <summary>
        ''' Positions map as 0 OutName, 1 InsideName, 2 OutWidth, 3 ColNo, 4 DispName, 5 RunNo, 6
        ''' ToString selector, 7 Format, 8 ExcelFormat, 9 DefaultOnOff. A Nothing array makes Length
        ''' throw, which the empty Catch absorbs, so every field keeps its initial value; a failed
        ''' conversion at, say, position 2 leaves positions 0 and 1 set and 2 onward untouched.
        ''' </summary>
        Public Sub New(ByVal Obj_Data() As Object)
            Try
                For I_Cnt As Integer = 0 To Obj_Data.Length - 1
                    Select Case I_Cnt
                        Case 0
                            OutName = CType(Obj_Data(I_Cnt), String)
                        Case 1
                            InsideName = CType(Obj_Data(I_Cnt), String)
                        Case 2
                            OutWidth = CType(Obj_Data(I_Cnt), Integer)
                        Case 3
                            ColNo = CType(Obj_Data(I_Cnt), Integer)
                        Case 4
                            DispName = CType(Obj_Data(I_Cnt), String)
                        Case 5
                            ' A non-numeric value is kept only when it matches one of the three
                            ' listed run styles; any other non-numeric value becomes Run_Normal. A
                            ' numeric value is cast straight to the enum with no range check, so a
                            ' number outside the enum is stored as it is.
                            If (IsNumeric(Obj_Data(I_Cnt)) = False) Then
                                Select Case Obj_Data(I_Cnt)
                                    Case NSD_OutItemRunStyle.Run_Normal, _
                                        NSD_OutItemRunStyle.Run_DummyItem, _
                                          NSD_OutItemRunStyle.Run_CountNo
                                        RunNo = CType(Obj_Data(I_Cnt), NSD_OutItemRunStyle)
                                    Case Else
                                        RunNo = NSD_OutItemRunStyle.Run_Normal
                                End Select
                            Else
                                RunNo = CType(Obj_Data(I_Cnt), NSD_OutItemRunStyle)
                            End If
                        Case 6
                            ' A non-numeric selector resets to 0 so ToString returns OutName;
                            ' numeric text such as "1" is converted and selects InsideName.
                            If IsNumeric(Obj_Data(I_Cnt)) = False Then
                                IntCls_ToStringNo = 0
                            Else
                                IntCls_ToStringNo = CType(Obj_Data(I_Cnt), Integer)
                            End If
                        Case 7
                            Format = CStr(Obj_Data(I_Cnt))
                            ' An empty format is turned into Nothing so later code only has to
                            ' test for Nothing, not for both empty and Nothing.
                            If String.IsNullOrEmpty(Format) Then
                                Format = Nothing
                            End If
                        Case 8
                            ExcelFormat = CStr(Obj_Data(I_Cnt))
                            ' A missing or empty Excel format becomes "@", the Excel text format,
                            ' so the column is never left without a format.
                            If String.IsNullOrEmpty(ExcelFormat) Then ExcelFormat = "@"
                        Case 9
                            'DefaultOnOff
                            DefaultOnOff = Mdl_Common.IsBool(Mdl_Common.IsBool(Obj_Data(I_Cnt), False), False)
                    End Select
                Next
            Catch ex As Exception
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Serialized under the short names ItemVI and V000 to V002, so renaming an element stops
    ''' existing XML from reading back. The builders below always set ValueCount together with a
    ''' ValueEntry array of exactly that length; ValueStyle decides how the entries are interpreted.
    ''' </summary>
    <Xml.Serialization.XmlRoot(ElementName:="ItemVI")>
    Public Class NSDOut_ItemName_ValueInfo
        ''' <summary>返される値の種類</summary>
        <Xml.Serialization.XmlElement(ElementName:="V000", Order:=0)>
        Public ValueStyle As NSD_OutItemValueStyle = NSD_OutItemValueStyle.Value_ChangeInsideNoToDispValue

        ''' <summary>選択肢数</summary>
        <Xml.Serialization.XmlElement(ElementName:="V001", Order:=1)>
        Public ValueCount As Integer = 0

        ''' <summary>処理指定のデータ内容（カウントアップ値、転記先データ項目etc・・・）</summary>
        ''' 選択時処理対象データ
        <Xml.Serialization.XmlElement(ElementName:="V002", Order:=2)>
        Public ValueEntry() As NSDOut_ItemName_ValueEntry = Nothing
    End Class

    ''' <summary>
    ''' One selectable value of a conversion rule. Element names VE00 to VE05 and their Order values
    ''' fix the XML layout.
    ''' </summary>
    <Xml.Serialization.XmlRoot(ElementName:="IVE")>
    Public Class NSDOut_ItemName_ValueEntry
        ''' <summary>選択時前処理が必要なデータ指定番号 0の場合は不要</summary>
        <Xml.Serialization.XmlElement(ElementName:="VE00", Order:=0)>
        Public InsideValue As Object = Nothing

        ''' <summary>表示用データ</summary>
        <Xml.Serialization.XmlElement(ElementName:="VE01", Order:=1)>
        Public DispValue As Object = Nothing

        ''' <summary>転記先テーブル番号(値が0以上の場合はカウンター無し 0の場合のみ1レコード目にカウンター有りに変わる)</summary>
        ''' "0～n"
        ''' 転記動作を行っていた場合のコピー先番号
        <Xml.Serialization.XmlElement(ElementName:="VE02", Order:=2)>
        Public LinkTableNo As Integer = 0

        ''' <summary>転記先テーブルのフィールド名</summary>
        ''' 転記動作を行っていた場合のコピー先フィールド内容
        <Xml.Serialization.XmlElement(ElementName:="VE03", Order:=3)>
        Public LinkFieldName As String = Nothing

        ''' <summary>カウントデータを作成する場合の開始番号　(0の場合はカウンターを無しに設定する)</summary>
        ''' "0～n"
        <Xml.Serialization.XmlElement(ElementName:="VE04", Order:=4)>
        Public StartCountNo As Integer = 1

        ''' <summary>カウント数値を増加させない回数</summary>
        <Xml.Serialization.XmlElement(ElementName:="VE05", Order:=5)>
        Public NoAddCounter As Integer = 1

        ''' <summary>
        ''' The parameterless form is what XmlSerializer needs to rebuild entries, and what
        ''' GetItemNameValueInfo_LinkData uses before setting the link fields directly.
        ''' </summary>
        Public Sub New()
            Try
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Positions map as 0 InsideValue, 1 DispValue, 2 LinkTableNo, 3 LinkFieldName, 4
        ''' StartCountNo, 5 NoAddCounter. A two-element array, as GetItemNameValueInfo_UseInfo
        ''' passes, leaves LinkTableNo 0, LinkFieldName Nothing and both counters 1.
        ''' </summary>
        Public Sub New(ByVal Obj_Data() As Object)
            Try
                For I_Cnt As Integer = 0 To Obj_Data.Length - 1
                    Select Case I_Cnt
                        Case 0
                            InsideValue = Obj_Data(I_Cnt)
                        Case 1
                            DispValue = Obj_Data(I_Cnt)
                        Case 2
                            ' A string is converted only when it is numeric, otherwise LinkTableNo
                            ' stays 0; any other type is cast directly, so Nothing becomes 0.
                            If TypeOf Obj_Data(I_Cnt) Is String Then
                                If IsNumeric(Obj_Data(I_Cnt)) Then
                                    LinkTableNo = Convert.ToInt32(Obj_Data(I_Cnt))
                                End If
                            Else
                                LinkTableNo = CType(Obj_Data(I_Cnt), Integer)
                            End If
                            ' Every nonzero table number passed through this constructor is stored
                            ' with its sign flipped, e.g. 3 becomes -3 and -3 becomes 3, while 0
                            ' stays 0. Values written straight to the field, as in
                            ' GetItemNameValueInfo_LinkData, are not flipped.
                            If LinkTableNo <> 0 Then LinkTableNo *= -1
                        Case 3
                            LinkFieldName = CType(Obj_Data(I_Cnt), String)
                        Case 4
                            ' Non-numeric input keeps the initial value 1; the same rule applies
                            ' to NoAddCounter below.
                            If IsNumeric(Obj_Data(I_Cnt)) Then
                                StartCountNo = Convert.ToInt32(Obj_Data(I_Cnt))
                            End If
                        Case 5
                            If IsNumeric(Obj_Data(I_Cnt)) Then
                                NoAddCounter = Convert.ToInt32(Obj_Data(I_Cnt))
                            End If
                    End Select
                Next
            Catch ex As Exception
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Stateless factory for preset NSDOut_ItemName_ValueInfo objects; each call returns a new
    ''' instance.
    ''' </summary>
    Public Class NSDOut_ItemNameInfo

        ''' <summary>
        ''' Builds a three-choice rule that maps each data use kind to its display label (in use,
        ''' stopped, deleted). Each entry goes through the two-element constructor, so its link and
        ''' counter fields keep their defaults.
        ''' </summary>
        Public Function GetItemNameValueInfo_UseInfo() As NSDOut_ItemName_ValueInfo
            Dim NOIVI As New NSDOut_ItemName_ValueInfo
            Try
                With NOIVI
                    .ValueStyle = NSD_OutItemValueStyle.Value_ChangeInsideNoToDispValue
                    .ValueCount = 3
                    ' ReDim takes an upper bound, so ValueCount 3 gives slots 0 to 2; changing the
                    ' count without adding or removing entries leaves Nothing slots or an index
                    ' error.
                    ReDim .ValueEntry(.ValueCount - 1)
                    .ValueEntry(0) = New NSDOut_ItemName_ValueEntry( _
                    New Object() {NSDDataFile.NSD_DATA_USE_KIND.USE_OK, "使用中"})
                    .ValueEntry(1) = New NSDOut_ItemName_ValueEntry( _
                    New Object() {NSDDataFile.NSD_DATA_USE_KIND.USE_STOP, "停止中"})
                    .ValueEntry(2) = New NSDOut_ItemName_ValueEntry( _
                    New Object() {NSDDataFile.NSD_DATA_USE_KIND.USE_DELETE, "削除"})
                End With
            Catch ex As Exception
            End Try
            ' Returned even when filling failed part way, so callers can receive a rule with
            ' Nothing entries.
            Return NOIVI
        End Function

        ''' <summary>LinkTableNo,LinkFieldName　で指定された内容を項目として出力する指定を行う</summary>
        ''' <param name="IntVal_TableNo">転記先テーブル番号を指定</param>
        ''' <param name="StrVal_FiledName">転記先テーブル内の項目内容を指定</param>
        Public Function GetItemNameValueInfo_LinkData(ByVal IntVal_TableNo As TableNo,
                                                                            ByVal StrVal_FiledName As String) As NSDOut_ItemName_ValueInfo
            Dim NOIVI As New NSDOut_ItemName_ValueInfo
            Try
                With NOIVI
                    ' A single-entry rule that outputs a field from a linked table instead of
                    ' mapping choices.
                    .ValueStyle = NSD_OutItemValueStyle.Value_GetLinkData
                    .ValueCount = 1
                    ReDim .ValueEntry(.ValueCount - 1)
                    .ValueEntry(0) = New NSDOut_ItemName_ValueEntry
                    ' The TableNo enum value is stored as given, without the sign flip applied by
                    ' the positional constructor.
                    .ValueEntry(0).LinkTableNo = CType(IntVal_TableNo, Integer)
                    .ValueEntry(0).LinkFieldName = StrVal_FiledName
                End With
            Catch ex As Exception
            End Try
            Return NOIVI
        End Function
        Public Sub New()

        End Sub
    End Class
    ''' <summary>
    ''' Container for a set of input-item definitions; Items stays Nothing until a caller assigns an
    ''' array.
    ''' </summary>
    Public Class NSDWrite_ItemNames
        Public Items() As NSDWrite_ItemName = Nothing
        Public Sub New()

        End Sub
    End Class
    Public Class NSDWrite_ItemName

        ''' <summary>
        ''' Stays -1 unless position 1 of the constructor supplies a numeric value.
        ''' </summary>
        Public IndexNo As Integer = -1
        Public DataStyle As Integer = 0
        Public DispWidth As Integer = 0
        ''' <summary>この項目固有のフィールド情報</summary>
        ''' <remarks>出力項目の情報を読み込んだ際にシステムに登録されているフィールド名に戻す</remarks>
        Public FieldInfo As NSDSystemTableWrite.NSD_PG_TableFieldInfo = Nothing
        ''' <summary>入力支援時の　関連する項目の変換処理を行う動作指定を行う</summary>
        Public OtherCellChangeStyle As NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE = NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE.STYLE_NotChange
        ''' <summary>数値型などの入力の必要なセルで無い場合に変換を行わない</summary>
        ''' <remarks>True:変換を行わない　False:セルの内容に関わらず変換を行う</remarks>
        Public ChangeOtherCellNotInputString As Boolean = False
        ''' <summary>入力支援時に変換項目を持つ場合に設定を行う　-1の場合自セル</summary>
        Public ChangeOtherCellNo() As Integer = Nothing
        ''' <summary>
        ''' Filled from position 6 with the same parsing as ChangeOtherCellNo, and likewise left as
        ''' Nothing when nothing usable is given.
        ''' </summary>
        Public SourceOtherCellNo() As Integer = Nothing

        Public Sub New()
            Try
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Positions map as 0 DispWidth, 1 IndexNo, 2 DataStyle, 3 OtherCellChangeStyle, 4
        ''' ChangeOtherCellNotInputString, 5 ChangeOtherCellNo, 6 SourceOtherCellNo. At positions 0
        ''' to 3 a non-numeric value is skipped with Continue For and later positions are still
        ''' read, whereas an exception ends the whole constructor.
        ''' </summary>
        Public Sub New(ByVal Obj_Data() As Object)
            Try
                For I_Cnt As Integer = 0 To Obj_Data.Length - 1
                    Select Case I_Cnt
                        Case 0
                            If IsNumeric(Obj_Data(I_Cnt)) = False Then Continue For
                            DispWidth = CType(Obj_Data(I_Cnt), Integer)
                        Case 1
                            If IsNumeric(Obj_Data(I_Cnt)) = False Then Continue For
                            IndexNo = CType(Obj_Data(I_Cnt), Integer)
                        Case 2
                            If IsNumeric(Obj_Data(I_Cnt)) = False Then Continue For
                            DataStyle = CType(Obj_Data(I_Cnt), Integer)
                        Case 3
                            If IsNumeric(Obj_Data(I_Cnt)) = False Then Continue For
                            OtherCellChangeStyle = CType(Obj_Data(I_Cnt), NSDTextBox.NSD_TEXT_CHANGE_OTHER_TEXT_STYLE)
                        Case 4
                            ChangeOtherCellNotInputString = Mdl_Common.IsBool(Obj_Data(I_Cnt), False)
                        ' A string is split on "+", e.g. "3+-1+5" gives "3", "-1", "5"; only the
                        ' exact text "-1" is skipped, so the result is {3, 5}. A non-string such
                        ' as the Integer 4 becomes the single piece "4". Empty or non-numeric
                        ' pieces are dropped, and if none survive, or the value is Nothing, the
                        ' field is set to Nothing rather than an empty array.
                        Case 5, 6
                            ' The explicit = Nothing reinitialises the array on each pass, because
                            ' a local declared inside a loop otherwise keeps its value from the
                            ' previous iteration and position 6 would inherit position 5's
                            ' numbers.
                            Dim Int_ChangeNo() As Integer = Nothing
                            If Obj_Data(I_Cnt) IsNot Nothing Then
                                Dim Str_ModeData() As String = Nothing
                                If TypeOf Obj_Data(I_Cnt) Is String Then
                                    Str_ModeData = Obj_Data(I_Cnt).Split("+")
                                Else
                                    ReDim Str_ModeData(0)
                                    Str_ModeData(0) = Obj_Data(I_Cnt).ToString
                                End If
                                For I_Cnt2 As Integer = 0 To Str_ModeData.Length - 1
                                    If NSDIsNullOrEmpty(Str_ModeData(I_Cnt2)) = False Then
                                        If IsNumeric(Str_ModeData(I_Cnt2)) Then
                                            If Str_ModeData(I_Cnt2) = "-1" Then Continue For
                                            If Int_ChangeNo Is Nothing Then
                                                ReDim Int_ChangeNo(0)
                                            Else
                                                ' Grows the array by one: with Length n the new
                                                ' upper bound is n, giving n + 1 slots, and the next
                                                ' line fills the last one.
                                                ReDim Preserve Int_ChangeNo(Int_ChangeNo.Length)
                                            End If
                                            ' Numeric text with a fraction such as "2.5" passes
                                            ' IsNumeric but makes Convert.ToInt32 throw, which
                                            ' ends the whole constructor through the outer Catch.
                                            Int_ChangeNo(Int_ChangeNo.Length - 1) = Convert.ToInt32(Str_ModeData(I_Cnt2))
                                        End If
                                    End If
                                Next
                            End If
                            Select Case I_Cnt
                                Case 5
                                    ChangeOtherCellNo = Int_ChangeNo
                                Case 6
                                    SourceOtherCellNo = Int_ChangeNo
                            End Select
                    End Select
                Next
            Catch ex As Exception
            End Try
        End Sub

    End Class
#End Region
#Region "項目定義テーブル"
#Region "項目定義テーブルのクラス"
    ''' <summary>
    ''' Record of the master table serialized with root PB. Order does not follow the element names:
    ''' N011 to N013 carry Order 15 to 17 and N014 to N017 carry 11 to 14, so the XML is written as
    ''' N001 to N010, N014 to N017, N011 to N013, then N999 and INPUTDATE.
    ''' </summary>
    <Xml.Serialization.XmlRoot(ElementName:="PB")>
    Public Class NSDTbl_PBInfo : Implements ICloneable
        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=1)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=2)>
        Public Str_Name As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=3)>
        Public Str_PersonalName As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=4)>
        Public Str_KanaName As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=5)>
        Public Str_ZipCode As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N006", Order:=6)>
        Public Str_Address_1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N007", Order:=7)>
        Public Str_Address_2 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N008", Order:=8)>
        Public Str_Tel_1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N009", Order:=9)>
        Public Str_Tel_2 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N010", Order:=10)>
        Public Str_Tel_3 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N011", Order:=15)>
        Public Str_Gyousyu As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N012", Order:=16)>
        Public Str_DE_Place_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N013", Order:=17)>
        Public Str_Collection_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N014", Order:=11)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N015", Order:=12)>
        Public Str_URL As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N016", Order:=13)>
        Public Str_EMail As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N017", Order:=14)>
        Public Str_Memo As String = Nothing
        ''' <summary>
        ''' Assigning Nothing to an Integer gives 0, so a new record starts with use kind 0.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        ''' <summary>
        ''' MemberwiseClone makes a shallow copy; because every field is a String, Integer or Date,
        ''' changing a field on the copy does not affect the original.
        ''' </summary>
        Public Function Clone() As NSDTbl_PBInfo
            Return MemberwiseClone()
        End Function
        ''' <summary>
        ''' The ICloneable form only forwards to the typed Clone, so both return the same kind of
        ''' copy.
        ''' </summary>
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
    ''' <summary>
    ''' Unlike the PB record it has no XmlRoot, so when serialized as a root its element name
    ''' defaults to the class name. Its Order values start at 0; only their relative order matters.
    ''' </summary>
    Public Class NSDTbl_Tantousya : Implements ICloneable
        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Syozoku As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_PersonalName As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_KanaName As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Tel_1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N006", Order:=5)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N007", Order:=6)>
        Public Str_Memo As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        Public Function Clone() As NSDTbl_Tantousya
            Return MemberwiseClone()
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
    ''' <summary>
    ''' Same layout as the other master records, with N004 held as an Integer.
    ''' </summary>
    Public Class NSDTbl_Syaryou : Implements ICloneable

        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_SyaryouBangou As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Syasyu As String = Nothing
        ''' <summary>
        ''' Despite the Str_ prefix this field is an Integer, so its N004 element must hold integer
        ''' text when XML is read back.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_SyasyuNo As Integer = 0
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N006", Order:=5)>
        Public Str_Memo As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        Public Function Clone() As NSDTbl_Syaryou
            Return MemberwiseClone()
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
    ''' <summary>
    ''' Same field set and Order layout as the waste-name, toxic-substance and disposal-method
    ''' records below.
    ''' </summary>
    Public Class NSDTbl_Nisugata : Implements ICloneable

        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Contents1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Contents2 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Memo As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        Public Function Clone() As NSDTbl_Nisugata
            Return MemberwiseClone()
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
    ''' <summary>
    ''' Str_Memo uses Order 5 and skips 4; gaps are allowed because Order only sets relative
    ''' position.
    ''' </summary>
    Public Class NSDTbl_HaikibutuName : Implements ICloneable

        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Contents1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Contents2 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=5)>
        Public Str_Memo As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        Public Function Clone() As NSDTbl_HaikibutuName
            Return MemberwiseClone()
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
    ''' <summary>
    ''' Shares the Contents1, Contents2, Bunrui1 and Memo layout of the neighbouring records, with
    ''' Order 0 to 4.
    ''' </summary>
    Public Class NSDTbl_ToxicSubstance : Implements ICloneable
        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Contents1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Contents2 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Memo As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        Public Function Clone() As NSDTbl_ToxicSubstance
            Return MemberwiseClone()
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
    ''' <summary>
    ''' Same layout as the toxic-substance record; Clone copies every field shallowly.
    ''' </summary>
    Public Class NSDTbl_DisposalMethod : Implements ICloneable

        <Xml.Serialization.XmlElement(ElementName:="N001", Order:=0)>
        Public Str_No As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N002", Order:=1)>
        Public Str_Contents1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N003", Order:=2)>
        Public Str_Contents2 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N004", Order:=3)>
        Public Str_Bunrui1 As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N005", Order:=4)>
        Public Str_Memo As String = Nothing
        <Xml.Serialization.XmlElement(ElementName:="N999", Order:=999)>
        Public Int_UseKind As Integer = Nothing
        <Xml.Serialization.XmlElement(ElementName:="INPUTDATE", Order:=1000)>
        Public Date_DataInputLastDay As Date
        Public Function Clone() As NSDTbl_DisposalMethod
            Return MemberwiseClone()
        End Function
        Private Function ICloneable_Clone() As Object Implements ICloneable.Clone
            Return Clone()
        End Function
    End Class
#End Region
#End Region

End Class
