' Stand-in for the maker's printer-form library PrinterSetting (a winspool wrapper; 001 also calls
' it NSDPrinterSetting): reads the paper sizes of a named printer through System.Drawing.Printing
' and reports them as forms (sizes in 1/1000 mm, as winspool does). What only the Windows spooler
' can do (adding a form, the driver's property sheet) is a plain stand-in that reports "not done"
' so the caller goes on. Written from the caller (001 Dialog_SetPrinter.vb); only the members it uses.

''' <summary>
''' プリンターの用紙（フォーム）情報クラス
''' </summary>
Public Class PrinterSetting
    Implements IDisposable

    ''' <summary>フォームの種類</summary>
    Public Enum FORM
        ''' <summary>ユーザー定義の用紙（System.Drawing.PrintingではPaperKind.Custom）</summary>
        FORM_USER = 0
    End Enum

    ''' <summary>大きさ（1/1000mm）</summary>
    Public Structure SIZEL
        Public cx As Integer
        Public cy As Integer
    End Structure

    ''' <summary>範囲（1/1000mm）</summary>
    Public Structure RECTL
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    ''' <summary>フォーム情報</summary>
    Public Structure FORM_INFO_1
        Public pName As String
        Public Size As SIZEL
        Public ImageableArea As RECTL
    End Structure

    ''' <summary>プリンターの用紙一覧（プリンターがなければNothing）</summary>
    Private Function GetPaperSizes(ByVal StrVal_PrinterName As String) As Printing.PrinterSettings.PaperSizeCollection
        Dim ClsSettings As New Printing.PrinterSettings
        ClsSettings.PrinterName = StrVal_PrinterName
        If Not ClsSettings.IsValid Then Return Nothing
        Return ClsSettings.PaperSizes
    End Function

    ''' <summary>用紙をフォーム情報にする（印刷可能範囲は用紙全体）</summary>
    Private Function ToFormInfo(ByVal ClsVal_Paper As Printing.PaperSize) As FORM_INFO_1
        Dim StrcForm As New FORM_INFO_1
        StrcForm.pName = ClsVal_Paper.PaperName
        ' PaperSize gives width and height in hundredths of an inch, and each one is 254
        ' thousandths of a millimetre, so the value is multiplied by 254. The result is rounded
        ' through inches, so it can differ from the exact form sizes the Windows spooler reports.
        ' For example, A4 at 827 × 1169 comes out as 210058 × 296926, where the spooler gives
        ' 210000 × 297000.
        StrcForm.Size.cx = ClsVal_Paper.Width * 254
        StrcForm.Size.cy = ClsVal_Paper.Height * 254
        StrcForm.ImageableArea.Right = StrcForm.Size.cx
        StrcForm.ImageableArea.Bottom = StrcForm.Size.cy
        Return StrcForm
    End Function

    ''' <summary>プリンターの用紙名のフォーム情報を取得する。なければFalse</summary>
    Public Function GetForm(ByVal StrVal_PrinterName As String, ByVal StrVal_FormName As String, ByRef StrcRef_Form As FORM_INFO_1) As Boolean
        Try
            Dim ClsPapers As Printing.PrinterSettings.PaperSizeCollection = GetPaperSizes(StrVal_PrinterName)
            If ClsPapers Is Nothing Then Return False
            For Each ClsPaper As Printing.PaperSize In ClsPapers
                If ClsPaper.PaperName = StrVal_FormName Then
                    StrcRef_Form = ToFormInfo(ClsPaper)
                    Return True
                End If
            Next
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>プリンターの指定した種類のフォーム一覧を取得する。プリンターがなければFalse</summary>
    Public Function GetFormsList(ByVal StrVal_PrinterName As String, ByRef StrcRef_Forms() As FORM_INFO_1, ByVal IntVal_Kind As FORM) As Boolean
        Try
            Dim ClsPapers As Printing.PrinterSettings.PaperSizeCollection = GetPaperSizes(StrVal_PrinterName)
            If ClsPapers Is Nothing Then Return False
            Dim Cls_List As New List(Of FORM_INFO_1)
            For Each ClsPaper As Printing.PaperSize In ClsPapers
                If IntVal_Kind = FORM.FORM_USER AndAlso ClsPaper.Kind = Printing.PaperKind.Custom Then Cls_List.Add(ToFormInfo(ClsPaper))
            Next
            StrcRef_Forms = Cls_List.ToArray
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>プリンターの用紙の最大の幅・高さ（BlnVal_MetricがTrueならmm、Falseならインチ）</summary>
    Public Function GetMaxPaperSize(ByVal StrVal_PrinterName As String, ByVal BlnVal_Metric As Boolean,
                                    ByRef SngRef_Width As Single, ByRef SngRef_Height As Single) As Boolean
        Try
            Dim ClsPapers As Printing.PrinterSettings.PaperSizeCollection = GetPaperSizes(StrVal_PrinterName)
            If ClsPapers Is Nothing OrElse ClsPapers.Count = 0 Then Return False
            Dim IntWidth As Integer = 0
            Dim IntHeight As Integer = 0
            For Each ClsPaper As Printing.PaperSize In ClsPapers
                IntWidth = Math.Max(IntWidth, ClsPaper.Width)
                IntHeight = Math.Max(IntHeight, ClsPaper.Height)
            Next
            SngRef_Width = GetFormSizeValue(BlnVal_Metric, IntWidth * 254)
            SngRef_Height = GetFormSizeValue(BlnVal_Metric, IntHeight * 254)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>フォームの大きさ（1/1000mm）をmm（BlnVal_Metric=True）かインチ（False）にする</summary>
    Public Function GetFormSizeValue(ByVal BlnVal_Metric As Boolean, ByVal IntVal_Value As Integer) As Single
        If BlnVal_Metric Then Return CSng(IntVal_Value / 1000)
        Return CSng(IntVal_Value / 25400)
    End Function

    ''' <summary>フォームの追加はWindowsのスプーラーにしかできないため、追加せずFalseを返す</summary>
    Public Function AddForm(ByVal StrVal_PrinterName As String, ByVal StrVal_FormName As String,
                            ByVal StrcVal_Size As SIZEL, ByVal StrcVal_Area As RECTL) As Boolean
        Return False
    End Function

    ''' <summary>ドライバーのプロパティ画面はWindowsにしかないため、表示せずFalseを返す</summary>
    Public Function ShowPrinterProperty(ByVal StrVal_PrinterName As String, ByVal IntVal_Handle As IntPtr) As Boolean
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
