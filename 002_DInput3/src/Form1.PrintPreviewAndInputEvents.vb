' Draws the print-preview extras for a form and reacts to its input controls. PrintPreview_Picture
' lays a background image under the page and can overlay a line/column grid with numbered rulers.
' PrintCheckMark either draws a three-point tick or, in setting-check mode, only tests that the
' tick stays on the paper. The text-box and check-box handlers share one path: focus changes
' recolour the group boxes linked to a control, TextChanged recomputes chained arithmetic fields,
' and losing focus or toggling a check box evaluates per-item conditions that push values into
' other controls through ChangeCtrlConditions. A per-item flag and a per-control marker stop these
' cascades from looping, and every handler catches and drops its exceptions, so a failure leaves
' controls as they were at that point.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Math
Imports NSD_CSConvDRV1
Imports NSDListView.NSDListView
Imports NSDDataGridView.NSDDataGridView
Imports NSDGroupBox.NSDGroupBox
Imports NSDCalendar.NSDCalendar
Imports NSDClass.NSD_ClassModule
Imports NSDClass.NSD_ClassModule.NSD_Office
Imports NSDPrinterInfo.RunInfo
Imports NSDPrinterInfo.RunInfo.NSD_PrintRun_Mode
Imports NSD_DenpyoDataInfo
Imports NSD_DenpyoDataInfo.NSD_DenpyoKindInfo
Imports NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
Imports NSD_DenpyoDataInfo.NSD_DenpyoSearchInfo
Imports NSD_DenpyoDataInfo.NSD_DDI_DCI_Item
Imports NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
Imports NSD_DenpyoDataInfo.NSD_D_DDI_TYPE
Imports NSD_DenpyoDataInfo.NSD_D_DDI_TPBN_NO
Imports NSD_DenpyoDataInfo.NSD_D_DDI_FORMULA_NO
Imports NSD_DenpyoDataInfo.NSD_D_DDI_ITEM_FormulaNo

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 印刷プレビューのチェックマーク印字
    ''' </summary>
    Private Sub PrintCheckMark(ByVal e As PrintPageEventArgs, ByVal SngVal_X As Single, ByVal SngVal_Y As Single, ByVal SngVal_Width As Single, ByVal SngVal_Height As Single, ByVal SngVal_LineWidth As Single, Optional ByVal SngVal_HoseiX As Single = 0, Optional ByVal SngVal_HoseiY As Single = 0, Optional ByRef ClsRef_RunInfo As NSDPrinterInfo.RunInfo = Nothing)
        ' Positions come in print grid units, converted to millimetres at 25.4 per inch, plus the
        ' optional offsets: X counts columns of 1/10 inch and Y counts lines of 1/6 inch. The
        ' three points form a tick: left edge at mid-height, bottom at mid-width, then the
        ' top-right corner. Example with X=20, Y=12, Width=2, Height=1 and no offsets: the top is
        ' 50.8, so the points are (50.8, 52.92), (53.34, 55.03) and (55.88, 50.8).
        Try
            Dim pntcrd_Denpyou(2) As PointF
            Dim denSub1, denSub2 As Single
            denSub2 = (SngVal_Y / 6) * 25.4 + SngVal_HoseiY
            ' 4.2333 is one 1/6-inch line in millimetres (25.4 / 6), so this is half the mark's
            ' height. Doubling it gives the bottom point.
            denSub1 = 4.233333333333333 * SngVal_Height / 2
            pntcrd_Denpyou(0).X = (SngVal_X / 10) * 25.4 + SngVal_HoseiX
            pntcrd_Denpyou(0).Y = denSub2 + denSub1
            pntcrd_Denpyou(1).X = pntcrd_Denpyou(0).X + (2.54 * SngVal_Width / 2)
            pntcrd_Denpyou(1).Y = denSub2 + denSub1 * 2
            pntcrd_Denpyou(2).X = pntcrd_Denpyou(0).X + (2.54 * SngVal_Width)
            pntcrd_Denpyou(2).Y = denSub2
            ' In setting-check mode nothing is drawn. Each point is tested against 0 and the paper
            ' size, and the first point outside sets the error flag and leaves at once. This
            ' method only ever sets that flag to True, so one out-of-range mark marks the whole
            ' run. Any other mode draws the tick as a solid black polyline of the given width.
            Select Case ClsRef_RunInfo.Int_Mode
                Case NSD_PrintRun_Mode.Run_SettingCheck
                    For i As Integer = 0 To pntcrd_Denpyou.Length - 1
                        With pntcrd_Denpyou(i)
                            If 0 > .X OrElse 0 > .Y Then
                                ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                                Exit Sub
                            End If
                            If .X > ClsRef_RunInfo.Sng_PaperSize_Width OrElse .Y > ClsRef_RunInfo.Sng_PaperSize_Height Then
                                ClsRef_RunInfo.Bln_SettingCheckResultErr = True
                                Exit Sub
                            End If
                        End With
                    Next
                Case Else
                    Call ClsPub_NSDPBPS.PrintLines(e, pntcrd_Denpyou, Color.Black, SngVal_LineWidth, DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' 印刷プレビュー時に使用
    ''' </summary>
    Private Sub PrintPreview_Picture(ByVal e As PrintPageEventArgs, ByVal ClsVal_RunInfo As NSDPrinterInfo.RunInfo, ByRef ClsRef_DKind As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
        ' Outside preview mode the page is drawn only when a horizontal or vertical sample-line
        ' flag is on; the column-number flag alone is not enough there. The background image is
        ' drawn first so the grid, rulers and blue guides are painted over it.
        Try
            '印刷tかプレビュー以外は一旦描写停止
            Select Case ClsVal_RunInfo.Int_Mode
                Case Is = NSD_PrintRun_Mode.Run_PrintPreview

                Case Else
                    If ClsVal_RunInfo.Bln_Sample_Horizontal_Line = True OrElse
                            ClsVal_RunInfo.Bln_Sample_Vertical_Line = True Then
                        '罫線表示して
                    Else
                        Exit Sub
                    End If
            End Select
            '背景テスト印刷
            Using ClsLoc_Print As NSDPrinterPrintOut = New NSDPrinterPrintOut
                With ClsVal_RunInfo
                    ' Int_DenpyouPictureNo picks both the picture file and its rotation. The image
                    ' is scaled to the picture paper size in inches, which is kept separately from
                    ' the paper size used for the grid.
                    ClsLoc_Print.SetPreviewBackImageFile(e, .Str_DenpyouPictureFileName(.Int_DenpyouPictureNo), .Sng_Picture_PaperSize_Inch_Width, .Sng_Picture_PaperSize_Inch_Height, GraphicsUnit.Inch, .Sng_ImageRotate(.Int_DenpyouPictureNo))
                End With
            End Using

            ' Grid drawing works in pixels and ruler text in millimetres. The caller's unit is
            ' saved here and restored in the Finally, so later drawing on this page is unaffected.
            Dim ScaleBackup As GraphicsUnit
            ScaleBackup = e.Graphics.PageUnit
            Try
                If ClsVal_RunInfo.Bln_Sample_Horizontal_Line = True OrElse
                        ClsVal_RunInfo.Bln_Sample_Vertical_Line = True OrElse
                        ClsVal_RunInfo.Bln_Sample_Out_KetaNo = True Then
                    '罫線表示処理
                    Dim BmpWid, BmpVal_X, BmpVal_Y, BmpMax_X, BmpMax_Y As Integer
                    ' Page extent in device pixels is DPI times paper inches; for 600 dpi and 8.27
                    ' inches this gives 4962 pixels.
                    BmpMax_X = CType(e.Graphics.DpiX * ClsVal_RunInfo.Sng_PaperSize_Inch_Width, Integer)
                    BmpMax_Y = CType(e.Graphics.DpiY * ClsVal_RunInfo.Sng_PaperSize_Inch_Height, Integer)
                    e.Graphics.PageUnit = GraphicsUnit.Pixel
                    BmpWid = 0
                    If ClsVal_RunInfo.Bln_Sample_Horizontal_Line = True Then
                        ' One row every 1/6 inch, the same Y unit PrintCheckMark uses; at 600 dpi
                        ' a row is 100 pixels. Lines start at 0 and include the last one that
                        ' still fits on the page.
                        BmpWid = CType(e.Graphics.DpiY / 6, Integer)
                        For BmpVal_Y = 0 To BmpMax_Y Step BmpWid
                            Call ClsPub_NSDPBPS.PrintLineBmp(e, 0, BmpVal_Y, BmpMax_X, BmpVal_Y, Color.Black, Nothing, 1, DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                        Next
                    End If
                    If ClsVal_RunInfo.Bln_Sample_Vertical_Line = True Then
                        ' One column every 1/10 inch, the same X unit PrintCheckMark uses; at 600
                        ' dpi that is 60 pixels.
                        BmpWid = CType(e.Graphics.DpiX / 10, Integer)
                        For BmpVal_X = 0 To BmpMax_X Step BmpWid
                            Call ClsPub_NSDPBPS.PrintLineBmp(e, BmpVal_X, 0, BmpVal_X, BmpMax_Y, Color.Black, Nothing, 1, DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                        Next
                    End If
                    ' Ruler numbers are printed on every fifth row and column. The pixel loops
                    ' only count how many rows and columns fit, and PrintData receives row and
                    ' column numbers, not pixel positions.
                    If ClsVal_RunInfo.Bln_Sample_Out_KetaNo = True Then
                        Dim PreviewMsg As String = Nothing
                        Dim PtReference_X, PtReference_Y As Integer
                        Dim ClrFont As Color
                        Dim ScaleBackupFont As GraphicsUnit = e.Graphics.PageUnit
                        Try
                            ' Text is placed in millimetres, and the unit goes back to pixels in
                            ' the Finally even if font setup or printing fails. SetAllFont runs
                            ' before the printer font is built from ClsPub_AllFont, so that order
                            ' must stay.
                            e.Graphics.PageUnit = GraphicsUnit.Millimeter
                            Call SetAllFont(ClsRef_DKind.Cls_PPI.Cls_AllFont)
                            With ClsPub_AllFont
                                Call ClsPub_NSDPBPS.SetFont(.FontName, .FontSize, .FontBold, .FontItalic, .FontStrikeout, .FontUnderline)
                            End With
                            PreviewMsg = Nothing
                            PtReference_X = 0
                            PtReference_Y = 0
                            ' Rows are counted with the same 1/6-inch pitch as the grid, so each
                            ' number lines up with its grid row.
                            BmpWid = CType(e.Graphics.DpiY / 6, Integer)
                            For BmpVal_Y = 0 To BmpMax_Y Step BmpWid
                                ' Row numbers go down the left edge at column 0 (0, 5, 10 and so
                                ' on), and column numbers go along the top at row 0.
                                If PtReference_Y Mod 5 = 0 Then
                                    PreviewMsg = PtReference_Y.ToString
                                    Call PrintData(e, PreviewMsg, 0, PtReference_Y, 0, 0, 0, 0, 0, True, ClrFont, ClsVal_RunInfo)
                                End If
                                PtReference_Y = PtReference_Y + 1
                            Next
                            BmpWid = CType(e.Graphics.DpiX / 10, Integer)
                            For BmpVal_X = 0 To BmpMax_X Step BmpWid
                                If PtReference_X Mod 5 = 0 Then
                                    PreviewMsg = PtReference_X.ToString
                                    Call PrintData(e, PreviewMsg, PtReference_X, 0, 0, 0, 0, 0, 0, True, ClrFont, ClsVal_RunInfo)
                                End If
                                PtReference_X = PtReference_X + 1
                            Next
                        Catch ex As Exception
                        Finally
                            e.Graphics.PageUnit = ScaleBackupFont
                        End Try

                        ' Blue guides are drawn after the rulers, through the centre of every
                        ' fifth row. They start half a row down, so at 600 dpi they fall at 50,
                        ' 550 and 1050 pixels. BmpVal_X is reused here only as a row counter.
                        BmpWid = CType(e.Graphics.DpiY / 6, Integer)
                        BmpVal_X = 0
                        BmpVal_Y = CType(BmpWid / 2, Integer)
                        For BmpVal_Y = BmpVal_Y To BmpMax_Y Step BmpWid
                            If BmpVal_X Mod 5 = 0 Then
                                Call ClsPub_NSDPBPS.PrintLineBmp(e, 0, BmpVal_Y, BmpMax_X, BmpVal_Y, Color.Blue, Nothing, 1, DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                            End If
                            BmpVal_X = BmpVal_X + 1
                        Next
                        BmpWid = CType(e.Graphics.DpiX / 10, Integer)
                        ' Columns get the same treatment, with BmpVal_Y reused as the column
                        ' counter; at 600 dpi the blue verticals fall at 30, 330 and 630 pixels.
                        BmpVal_X = CType(BmpWid / 2, Integer)
                        BmpVal_Y = 0
                        For BmpVal_X = BmpVal_X To BmpMax_X Step BmpWid
                            If BmpVal_Y Mod 5 = 0 Then
                                Call ClsPub_NSDPBPS.PrintLineBmp(e, BmpVal_X, 0, BmpVal_X, BmpMax_Y, Color.Blue, Nothing, 1, DashStyle.Solid, NSDPrintOut.ArrowCapStyle.NoStyle)
                            End If
                            BmpVal_Y = BmpVal_Y + 1
                        Next
                    End If
                End If
            Catch ex As Exception
            Finally
                e.Graphics.PageUnit = ScaleBackup
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Highlights the group boxes linked to the text box when it gains focus; TextBox_LostFocus_Sub
    ''' turns them back to white.
    ''' </summary>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim CtrlobjSelect As NSDTextBox = sender
            Call TextBox_BorderColor(CtrlobjSelect, True)
            sender = CtrlobjSelect
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes an auto-calculated field. Fields this one depends on (Int_AutoCalcSourceIndexNo)
    ''' are recalculated first by calling this handler on them, so chained totals are current before
    ''' they are read. The result is then folded strictly left to right with no operator precedence.
    ''' The first listed field is the start value, each later one applies its own formula number,
    ''' and the formula number at position 0 is not used. Example: fields 10, 3 and 2 with Plus then
    ''' Multiplication give (10 + 3) * 2 = 26.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim CtrlobjSelect As NSDTextBox = sender

            ' Text boxes without an attached info object are left alone.
            If CtrlobjSelect.SetObject IsNot Nothing Then
                'エラー抑止
                Dim Ctrlobj As NSD_PG_Text_DenpyoInfo = CtrlobjSelect.SetObject
                Dim ClsVal_Item As Object
                Dim GetValueChk As Object

                Dim IntLoop As Integer

                With Ctrlobj.Cls_Item
                    ' The per-item flag blocks re-entry. While it is set, a nested call for the
                    ' same item returns without work; this covers a cyclic source chain and any
                    ' TextChanged raised by writing the result. The Finally clears the flag
                    ' whatever happens.
                    If .Bln_TextBox_TextChanged = False Then
                        '内部で条件付き入力のため入力をコントロール
                        Try
                            .Bln_TextBox_TextChanged = True
                            '計算処理
                            IntLoop = 0
                            If .Int_AutoCalcSourceIndexNo IsNot Nothing Then
                                For IntLoop = 0 To .Int_AutoCalcSourceIndexNo.Length - 1
                                    Dim CtrlobjSelect_Sub As NSDTextBox = Ctrlobj.Cls_TextList(.Int_AutoCalcSourceIndexNo(IntLoop))
                                    TextBox_TextChanged(CtrlobjSelect_Sub, e)
                                Next
                            End If

                            If .Bln_AutoCalc = True AndAlso
                                    .Int_AutoCalcItemIndex IsNot Nothing AndAlso
                                    .Int_AutoCalcItemFormulaNo IsNot Nothing Then
                                Dim IntLoop_2 As Integer
                                ' Only positions present in both the index and formula arrays are
                                ' used; with 4 indices and 3 formula numbers, positions 1 and 2
                                ' are combined.
                                IntLoop_2 = .Int_AutoCalcItemFormulaNo.Length - 1
                                If IntLoop_2 > .Int_AutoCalcItemIndex.Length - 1 Then
                                    IntLoop_2 = .Int_AutoCalcItemIndex.Length - 1
                                End If
                                ' AllClear stays True only when every used field is empty, and
                                ' then the target is blanked instead of showing 0. A non-numeric
                                ' start value counts as 0 but still counts as input.
                                Dim AllClear As Boolean = True
                                ClsVal_Item = CType(Ctrlobj.Cls_TextList(.Int_AutoCalcItemIndex(0)), NSDTextBox).SetTextBox.Text
                                If String.IsNullOrEmpty(ClsVal_Item) = False Then
                                    AllClear = False
                                End If
                                If IsNumeric(ClsVal_Item) = False Then
                                    ClsVal_Item = 0
                                End If
                                For IntLoop = 1 To IntLoop_2
                                    ' A value in Str_AutoCalcItemValue takes the place of the
                                    ' field's text at that position. This array must cover every
                                    ' position used; otherwise the exception is dropped and the
                                    ' target keeps its old text.
                                    GetValueChk = .Str_AutoCalcItemValue(IntLoop)
                                    If GetValueChk Is Nothing Then
                                        GetValueChk = CType(Ctrlobj.Cls_TextList(.Int_AutoCalcItemIndex(IntLoop)), NSDTextBox).SetTextBox.Text
                                    End If
                                    ' Empty fields are skipped entirely, so an empty multiplier
                                    ' leaves the running value unchanged instead of zeroing it.
                                    ' Non-empty text that is not numeric counts as 0.
                                    If String.IsNullOrEmpty(GetValueChk) = False Then
                                        AllClear = False
                                        If IsNumeric(GetValueChk) = False Then
                                            GetValueChk = 0
                                        End If
                                        Select Case .Int_AutoCalcItemFormulaNo(IntLoop)
                                            Case Is = Formula_Plus
                                                ClsVal_Item = CType(ClsVal_Item, Decimal) + CType(GetValueChk, Decimal)
                                            Case Is = Formula_Minus
                                                ClsVal_Item = CType(ClsVal_Item, Decimal) - CType(GetValueChk, Decimal)
                                            Case Is = Formula_Multiplication
                                                ClsVal_Item = CType(ClsVal_Item, Decimal) * CType(GetValueChk, Decimal)
                                            Case Is = Formula_Division
                                                ' An empty divisor field is skipped, but a zero
                                                ' divisor throws. The catch below then clears the
                                                ' target text.
                                                ClsVal_Item = CType(ClsVal_Item, Decimal) / CType(GetValueChk, Decimal)
                                        End Select
                                    End If
                                Next
                                If AllClear = True Then
                                    CtrlobjSelect.SetTextBox.Text = Nothing
                                Else
                                    ' The Decimal result is written through implicit string
                                    ' conversion, so 10 / 4 shows as 2.5.
                                    CtrlobjSelect.SetTextBox.Text = ClsVal_Item
                                End If
                            End If

                        Catch ex As DivideByZeroException
                            CtrlobjSelect.SetTextBox.Text = Nothing
                        Catch ex As Exception
                        Finally
                            .Bln_TextBox_TextChanged = False
                        End Try
                    End If
                End With

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Focus loss and programmatic value changes share TextBox_LostFocus_Sub, which
    ''' ChangeCtrlConditions also calls.
    ''' </summary>
    Private Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Call TextBox_LostFocus_Sub(sender)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores the linked group-box borders, then evaluates the item's display conditions against
    ''' the current text. Each condition holds comma-separated values, a formula number, and a
    ''' target control index with a value to push. Conditions are checked in order and every match
    ''' is applied, so when two matches target the same control the later one wins.
    ''' </summary>
    Private Sub TextBox_LostFocus_Sub(ByVal sender As Object)
        Try
            Dim CtrlobjSelect As NSDTextBox = sender


            With CType(sender, NSDTextBox)
                Call TextBox_BorderColor(CType(sender, NSDTextBox), False)
            End With

            If CtrlobjSelect.SetObject IsNot Nothing Then
                'エラー抑止
                Dim Ctrlobj As NSD_PG_Text_DenpyoInfo = CtrlobjSelect.SetObject
                With Ctrlobj.Cls_Item
                    '条件付き表示
                    Try
                        Dim IntLoop As Integer
                        IntLoop = 0
                        ' The SetCheckObject marker stays set during the evaluation and is cleared
                        ' in the Finally. Pushing a value into a text box re-enters this method
                        ' for that box, so a chain that leads back to a box already being
                        ' evaluated stops there.
                        If .Cls_Conditions IsNot Nothing Then
                            '条件が存在する
                            If CtrlobjSelect.SetCheckObject Is Nothing Then
                                'イベントのコントロールが連鎖していると無限ループになる可能性がある
                                Try
                                    '無設定の場合
                                    CtrlobjSelect.SetCheckObject = CstIntCls_ConditionsCheck
                                    Dim ChangeObj As Boolean = False
                                    Dim ClsVal_cns As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
                                    Dim ConditionsValue As String()
                                    Dim IntLoop_cns As Integer
                                    For IntLoop = 0 To .Cls_Conditions.Length - 1
                                        ClsVal_cns = .Cls_Conditions(IntLoop)
                                        ChangeObj = False
                                        ' An empty condition value becomes a one-element array
                                        ' holding Nothing, which Visual Basic string comparison
                                        ' treats as equal to empty text, so such a condition
                                        ' matches a blank field. Values are split on commas
                                        ' without trimming, so "1, 2" matches "1" and " 2" but not
                                        ' "2".
                                        If String.IsNullOrEmpty(ClsVal_cns.Str_Value) = True Then
                                            '値が空だったら
                                            ReDim ConditionsValue(0)
                                        Else
                                            '違う値だったら
                                            ConditionsValue = ClsVal_cns.Str_Value.Split(",")
                                        End If
                                        IntLoop_cns = 0
                                        ' NO_Equal matches when the text equals any listed value,
                                        ' for example values "A,B" with text "B". NO_NotEqual
                                        ' matches only when the text equals none of them, and any
                                        ' other formula number never triggers a change.
                                        Select Case ClsVal_cns.Int_FormulaNo
                                            Case Is = NSD_D_DDI_FORMULA_NO.NO_Equal
                                                '等しい
                                                For IntLoop_cns = 0 To ConditionsValue.Length - 1
                                                    If ConditionsValue(IntLoop_cns) = CtrlobjSelect.SetTextBox.Text Then
                                                        ChangeObj = True
                                                        Exit For
                                                    End If
                                                Next
                                            Case Is = NSD_D_DDI_FORMULA_NO.NO_NotEqual
                                                '等しくない
                                                Dim IsNot_WK As Boolean
                                                IsNot_WK = False
                                                For IntLoop_cns = 0 To ConditionsValue.Length - 1
                                                    If ConditionsValue(IntLoop_cns) = CtrlobjSelect.SetTextBox.Text Then
                                                        IsNot_WK = True
                                                        Exit For
                                                    End If
                                                Next
                                                If IsNot_WK = False Then
                                                    ChangeObj = True
                                                End If
                                        End Select
                                        If ChangeObj = True Then
                                            Call ChangeCtrlConditions(Ctrlobj, ClsVal_cns.Int_Change_No, ClsVal_cns.Str_ChangeValue)
                                        End If
                                    Next
                                Catch ex As Exception
                                Finally
                                    CtrlobjSelect.SetCheckObject = Nothing
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                    Finally
                    End Try


                End With
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows focus by recolouring only the NSDGroupBox entries of LabelCtrlList:
    ''' GotFocus_LabelColor on focus, white otherwise. Other entry types are ignored, and Update
    ''' asks for an immediate repaint instead of waiting for the next paint cycle.
    ''' </summary>
    Private Sub TextBox_BorderColor(ByRef ClsRef_TextBox As NSDTextBox, ByVal BlnVal_GotFocus As Boolean)
        Try
            With ClsRef_TextBox
                If .LabelCtrlList IsNot Nothing Then
                    For IntLoop As Integer = 0 To .LabelCtrlList.Count - 1
                        If TypeOf .LabelCtrlList(IntLoop) Is NSDGroupBox.NSDGroupBox Then
                            With CType(.LabelCtrlList(IntLoop), NSDGroupBox.NSDGroupBox)
                                If BlnVal_GotFocus = True Then
                                    .BorderColor = ClsRef_TextBox.GotFocus_LabelColor
                                Else
                                    .BorderColor = Color.White
                                End If
                                .Update()
                            End With
                        End If
                    Next
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same highlighting as text boxes, but the border is reset in CheckBox_Validated
    ''' rather than on focus loss.
    ''' </summary>
    Private Sub CheckBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim CtrlobjSelect As NSDCheckBox = sender
            Call CheckBoxChange_BorderColor(CtrlobjSelect, True)
            sender = CtrlobjSelect
        Catch ex As Exception

        End Try

    End Sub
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Call CheckBox_CheckedChanged_Sub(sender)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Evaluates the check box's conditions the same way TextBox_LostFocus_Sub does for text. Each
    ''' listed value is converted with NSD_CalcInfo.CBoolean and compared with the Checked state. It
    ''' is reached from the CheckedChanged handler and uses the same SetCheckObject marker to stop
    ''' cascades from looping.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged_Sub(ByVal sender As Object)
        Try
            Dim CtrlobjSelect As NSDCheckBox = sender
            If CtrlobjSelect.SetObject IsNot Nothing Then
                'エラー抑止
                Dim Ctrlobj As NSD_PG_Text_DenpyoInfo = CtrlobjSelect.SetObject
                With Ctrlobj.Cls_Item
                    '条件付き表示
                    Try
                        Dim IntLoop As Integer
                        IntLoop = 0
                        If .Cls_Conditions IsNot Nothing Then
                            '条件が存在する
                            If CtrlobjSelect.SetCheckObject Is Nothing Then
                                'イベントのコントロールが連鎖していると無限ループになる可能性がある
                                Dim ClsLoc_Calc As NSDClass.NSD_CalcInfo = New NSDClass.NSD_CalcInfo
                                ' The converter is created for each evaluation and released in the
                                ' Finally together with the marker.
                                Try
                                    '無設定の場合
                                    CtrlobjSelect.SetCheckObject = CstIntCls_ConditionsCheck
                                    Dim ChangeObj As Boolean = False
                                    Dim ClsVal_cns As NSD_DenpyoDataInfo.NSD_DDI_DCI_Item_Conditions
                                    Dim ConditionsValue As String()
                                    Dim IntLoop_cns As Integer
                                    For IntLoop = 0 To .Cls_Conditions.Length - 1
                                        ClsVal_cns = .Cls_Conditions(IntLoop)
                                        ChangeObj = False

                                        If String.IsNullOrEmpty(ClsVal_cns.Str_Value) = True Then
                                            '値が空だったら
                                            ReDim ConditionsValue(0)
                                        Else
                                            '違う値だったら
                                            ConditionsValue = ClsVal_cns.Str_Value.Split(",")
                                        End If
                                        IntLoop_cns = 0
                                        ' Several values may be listed: NO_Equal matches if any of
                                        ' them converts to the current state, and NO_NotEqual only
                                        ' if none does.
                                        Select Case ClsVal_cns.Int_FormulaNo
                                            Case Is = NSD_D_DDI_FORMULA_NO.NO_Equal
                                                '等しい
                                                For IntLoop_cns = 0 To ConditionsValue.Length - 1
                                                    If ClsLoc_Calc.CBoolean(ConditionsValue(IntLoop_cns)) = CtrlobjSelect.SetCheckBox.Checked Then
                                                        ChangeObj = True
                                                        Exit For
                                                    End If
                                                Next
                                            Case Is = NSD_D_DDI_FORMULA_NO.NO_NotEqual
                                                '等しくない
                                                Dim IsNot_WK As Boolean
                                                IsNot_WK = False
                                                For IntLoop_cns = 0 To ConditionsValue.Length - 1
                                                    If ClsLoc_Calc.CBoolean(ConditionsValue(IntLoop_cns)) = CtrlobjSelect.SetCheckBox.Checked Then
                                                        IsNot_WK = True
                                                        Exit For
                                                    End If
                                                Next
                                                If IsNot_WK = False Then
                                                    ChangeObj = True
                                                End If
                                        End Select
                                        If ChangeObj = True Then
                                            Call ChangeCtrlConditions(Ctrlobj, ClsVal_cns.Int_Change_No, ClsVal_cns.Str_ChangeValue)
                                        End If
                                    Next
                                Catch ex As Exception
                                Finally
                                    CtrlobjSelect.SetCheckObject = Nothing
                                    ClsLoc_Calc = Nothing
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                    Finally
                    End Try
                End With
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim CtrlobjSelect As NSDCheckBox = sender
            Call CheckBoxChange_BorderColor(CtrlobjSelect, False)

            sender = CtrlobjSelect
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Applies the same focus colouring as TextBox_BorderColor, for check boxes.
    ''' </summary>
    Private Sub CheckBoxChange_BorderColor(ByRef ClsRef_CheckBox As NSDCheckBox, ByVal BlnVal_GotFocus As Boolean)
        Try
            With ClsRef_CheckBox
                If .LabelCtrlList IsNot Nothing Then
                    For IntLoop As Integer = 0 To .LabelCtrlList.Count - 1
                        If TypeOf .LabelCtrlList(IntLoop) Is NSDGroupBox.NSDGroupBox Then
                            With CType(.LabelCtrlList(IntLoop), NSDGroupBox.NSDGroupBox)
                                If BlnVal_GotFocus = True Then
                                    .BorderColor = ClsRef_CheckBox.GotFocus_LabelColor
                                Else
                                    .BorderColor = Color.White
                                End If
                                .Update()
                            End With
                        End If
                    Next
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pushes a condition's value into the control at index IntVal_ChangeNo of Cls_CtrlList. A text
    ''' box gets the string and then has its own conditions evaluated, which can cascade further;
    ''' that call also resets its linked borders to white. A check box gets the string converted by
    ''' CBoolean. Other control types and indexes that throw change nothing.
    ''' </summary>
    Private Sub ChangeCtrlConditions(ByRef ClsRef_DInfo As NSD_PG_Text_DenpyoInfo, ByVal IntVal_ChangeNo As Integer, ByVal StrVal_ChangeValue As String)
        Try
            With ClsRef_DInfo
                Dim ObjCtrl As Object = .Cls_CtrlList(IntVal_ChangeNo)
                If TypeOf ObjCtrl Is NSDTextBox Then
                    Dim cls_Text As NSDTextBox
                    cls_Text = .Cls_CtrlList(IntVal_ChangeNo)
                    cls_Text.SetTextBox.Text = StrVal_ChangeValue
                    Call TextBox_LostFocus_Sub(cls_Text)
                ElseIf TypeOf ObjCtrl Is NSDCheckBox Then
                    Dim cls_cal As NSDClass.NSD_CalcInfo = New NSDClass.NSD_CalcInfo
                    Dim cls_Chk As NSDCheckBox
                    cls_Chk = .Cls_CtrlList(IntVal_ChangeNo)
                    cls_Chk.SetCheckBox.Checked = cls_cal.CBoolean(StrVal_ChangeValue)
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Btn_Print_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Print.GotFocus
        Try
            ' Shows a status-bar hint while the print button has focus, and blanks the second
            ' label so no older message remains.
            ToolStripStatusLabel1.Text = "伝票を印刷します。"
            ToolStripStatusLabel2.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Print.Click
        Try
            ' Printing itself happens in Btn_Print_Click_Sub, and any exception it raises is
            ' dropped here.
            Call Btn_Print_Click_Sub()
        Catch ex As Exception

        End Try
    End Sub
End Class
