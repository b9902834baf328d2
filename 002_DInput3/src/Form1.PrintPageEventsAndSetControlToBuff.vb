' Copies what the user typed into the form's per-slip-kind text boxes, check boxes and combo boxes
' into typed manifest records, and drives page printing for several manifest kinds. Each PrintPage
' handler follows the same sequence. PrintPage_Start prepares the page and hands back the control
' set and flags. A SetControlToBuff routine then fills the shared ClsPub_*_DataInfo record from
' that kind's controls, and SetReadDataToPrintData turns the record into print data. PrintPage_End
' finishes the page. The form-level pair BlnCls_DenpyouPrint_SelectCount /
' IntCls_DenpyouPrint_SelectCount is shared state that turns one print job into several pages by
' counting down once per page.
Imports System.Data.OleDb
Imports NSD_SystemCommonClass
Imports NSD_SystemCommonClass.SystemCommon
Imports DInput3.SystemCommon

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "入力項目初期化関係"
    ''' <summary>
    ''' コントロールの色を黒にする
    ''' </summary>
    ''' <param name="CtrlRef_Control"></param>
    Private Sub InitCtrol_SetForeColorBlack(ByRef CtrlRef_Control As Control)
        ' Any exception while setting the colour is swallowed, so the caller continues either way.
        ' For example, a Nothing control raises a NullReferenceException that never leaves this
        ' method.
        Try

            CtrlRef_Control.ForeColor = Color.Black

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "プリントイベント"
    ''' <summary>
    ''' Runs once per page of a print job. The steps must stay in this order: start the page, read
    ''' the controls into the record, convert the record to print data, then end the page. Each step
    ''' reads what the one before it produced, and the page countdown comes last.
    ''' </summary>
    Private Sub ManifestWastes_PrintPage(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ' These three locals are cleared on every call, so no value from an earlier page
            ' reaches PrintPage_Start or the calls after it.
            Dim BlnOnePageOK As Boolean
            Dim BlnIchiSech As Boolean
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            ClsPCtrlInfo = Nothing
            BlnOnePageOK = False
            BlnIchiSech = False
            ' PrintPage_Start must fill ClsPCtrlInfo, which enters as Nothing. If it comes back
            ' Nothing, reading Cls_PPI below throws and the Catch reports it and cancels the job.
            ' The countdown is then skipped and no further page is requested.
            Me.PrintPage_Start(sender, e, ClsPCtrlInfo, BlnOnePageOK, BlnIchiSech)


            ' The record is refilled from the live form controls on every page, so each printed
            ' page reflects the controls' text at the moment the page is rendered.
            Me.SetControlToBuff_ManifestWastes(ClsPub_ManifestWastes_DataInfo)
            ' This needs the buffer just filled above, plus the Cls_PPI and BlnIchiSech that
            ' PrintPage_Start produced. Swapping it with the previous line would print the
            ' record's earlier contents.
            ClsPub_ManifestWastes.SetReadDataToPrintData(ClsPub_ManifestWastes_DataInfo, ClsPCtrlInfo.Cls_PPI, BlnIchiSech)


            ' BlnOnePageOK is the value PrintPage_Start left in the local, since nothing in this
            ' handler changes it.
            Me.PrintPage_End(sender, e, ClsPCtrlInfo, BlnOnePageOK)

            '一度にプリントの場合はカウントを減らす
            If Me.BlnCls_DenpyouPrint_SelectCount = True Then
                ' The count drops by one for each page rendered while multi-page printing is on.
                ' For example, a count of 3 gives 2 after page one and 1 after page two, and both
                ' times another page is requested. Page three brings it to 0 and no more pages are
                ' asked for.
                Me.IntCls_DenpyouPrint_SelectCount = Me.IntCls_DenpyouPrint_SelectCount - 1
                If Me.IntCls_DenpyouPrint_SelectCount >= 1 Then
                    ' HasMorePages is only ever set to True here. When the count falls below 1 the
                    ' handler leaves it as PrintPage_End set it, so ending the job depends on that
                    ' method not having requested more pages.
                    e.HasMorePages = True
                End If
            End If
        Catch ex As Exception
            ' Cancelling the event stops the whole print job, not just this page. Any failure in
            ' the steps above, including an exception rethrown by a SetControlToBuff routine,
            ' lands here.
            e.Cancel = True
            ' The exception's message is passed to NSDMsgBox after the job has been cancelled, so
            ' the message shows with printing already stopped.
            NSDMsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same page sequence and countdown as ManifestWastes_PrintPage, but works on the
    ''' industrial-waste direct-route record and its converter.
    ''' </summary>
    Private Sub ManifestIndustrialWaste_A_Nonstop_PrintPage(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim BlnOnePageOK As Boolean
            Dim BlnIchiSech As Boolean
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            ClsPCtrlInfo = Nothing
            BlnOnePageOK = False
            BlnIchiSech = False
            Me.PrintPage_Start(sender, e, ClsPCtrlInfo, BlnOnePageOK, BlnIchiSech)


            ' This fills the record from the controls in Cmb_DenpyouKind item 1, as the routine
            ' further down shows, and not from the first item.
            Me.SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop(ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo)
            ' The converter gets the record just refreshed, and the flag and page info from
            ' PrintPage_Start, exactly as in the handler above.
            ClsPub_ManifestIndustrialWaste_A_Nonstop.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Nonstop_DataInfo, ClsPCtrlInfo.Cls_PPI, BlnIchiSech)


            Me.PrintPage_End(sender, e, ClsPCtrlInfo, BlnOnePageOK)
            '一度にプリントの場合はカウントを減らす
            If Me.BlnCls_DenpyouPrint_SelectCount = True Then
                Me.IntCls_DenpyouPrint_SelectCount = Me.IntCls_DenpyouPrint_SelectCount - 1
                If Me.IntCls_DenpyouPrint_SelectCount >= 1 Then
                    e.HasMorePages = True
                End If
            End If
        Catch ex As Exception
            e.Cancel = True
            NSDMsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same start, fill, convert, end and countdown cycle for the second direct-route
    ''' variant.
    ''' </summary>
    Private Sub ManifestIndustrialWaste_A_Nonstop2_PrintPage(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim BlnOnePageOK As Boolean
            Dim BlnIchiSech As Boolean
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            ClsPCtrlInfo = Nothing
            BlnOnePageOK = False
            BlnIchiSech = False
            Me.PrintPage_Start(sender, e, ClsPCtrlInfo, BlnOnePageOK, BlnIchiSech)


            ' The shared record for this kind is ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data.
            ' The fill routine writes into that same object, which the converter then reads on the
            ' next line.
            Me.SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop2(ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data)
            ClsPub_ManifestIndustrialWaste_A_Nonstop2.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Nonstop2_Data, ClsPCtrlInfo.Cls_PPI, BlnIchiSech)


            Me.PrintPage_End(sender, e, ClsPCtrlInfo, BlnOnePageOK)
            '一度にプリントの場合はカウントを減らす
            If Me.BlnCls_DenpyouPrint_SelectCount = True Then
                Me.IntCls_DenpyouPrint_SelectCount = Me.IntCls_DenpyouPrint_SelectCount - 1
                If Me.IntCls_DenpyouPrint_SelectCount >= 1 Then
                    e.HasMorePages = True
                End If
            End If
        Catch ex As Exception
            e.Cancel = True
            NSDMsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same page cycle for the transshipment form of the industrial-waste manifest.
    ''' </summary>
    Private Sub ManifestIndustrialWaste_A_Transshipment_PrintPage(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim BlnOnePageOK As Boolean
            Dim BlnIchiSech As Boolean
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            ClsPCtrlInfo = Nothing
            BlnOnePageOK = False
            BlnIchiSech = False
            Me.PrintPage_Start(sender, e, ClsPCtrlInfo, BlnOnePageOK, BlnIchiSech)


            ' The transshipment record is refilled from the form on each page before it is
            ' converted to print data.
            Me.SetControlToBuff_NSDManifest_IndustrialWaste_A_Transshipment(ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo)
            ClsPub_ManifestIndustrialWaste_A_Transshipment.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_A_Transshipment_DataInfo, ClsPCtrlInfo.Cls_PPI, BlnIchiSech)


            Me.PrintPage_End(sender, e, ClsPCtrlInfo, BlnOnePageOK)
            '一度にプリントの場合はカウントを減らす
            If Me.BlnCls_DenpyouPrint_SelectCount = True Then
                Me.IntCls_DenpyouPrint_SelectCount = Me.IntCls_DenpyouPrint_SelectCount - 1
                If Me.IntCls_DenpyouPrint_SelectCount >= 1 Then
                    e.HasMorePages = True
                End If
            End If
        Catch ex As Exception
            e.Cancel = True
            NSDMsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same page cycle for the construction-related waste manifest.
    ''' </summary>
    Private Sub ManifestIndustrialWaste_Construction_Relation_Waste_PrintPage(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim BlnOnePageOK As Boolean
            Dim BlnIchiSech As Boolean
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            ClsPCtrlInfo = Nothing
            BlnOnePageOK = False
            BlnIchiSech = False
            Me.PrintPage_Start(sender, e, ClsPCtrlInfo, BlnOnePageOK, BlnIchiSech)


            ' The construction-related record is filled here before the converter below reads it
            ' together with Cls_PPI and BlnIchiSech.
            Me.SetControlToBuff_NSDManifest_IndustrialWaste_Construction_Relation_Waste(ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo)
            ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste.SetReadDataToPrintData(ClsPub_ManifestIndustrialWaste_Construction_Relation_Waste_DataInfo, ClsPCtrlInfo.Cls_PPI, BlnIchiSech)


            Me.PrintPage_End(sender, e, ClsPCtrlInfo, BlnOnePageOK)
            '一度にプリントの場合はカウントを減らす
            If Me.BlnCls_DenpyouPrint_SelectCount = True Then
                Me.IntCls_DenpyouPrint_SelectCount = Me.IntCls_DenpyouPrint_SelectCount - 1
                If Me.IntCls_DenpyouPrint_SelectCount >= 1 Then
                    e.HasMorePages = True
                End If
            End If
        Catch ex As Exception
            e.Cancel = True
            NSDMsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same page cycle for the clerical-waste manifest. Its countdown shares the same
    ''' form-level counter as every other handler in this file.
    ''' </summary>
    Private Sub ManifestClericalWastes_PrintPage(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim BlnOnePageOK As Boolean
            Dim BlnIchiSech As Boolean
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo

            ClsPCtrlInfo = Nothing
            BlnOnePageOK = False
            BlnIchiSech = False
            Me.PrintPage_Start(sender, e, ClsPCtrlInfo, BlnOnePageOK, BlnIchiSech)


            ' The clerical-waste record is refilled from the controls just before conversion,
            ' matching the other handlers.
            Me.SetControlToBuff_ManifestClericalWastes(ClsPub_ManifestClericalWastes_DataInfo)
            ClsPub_ManifestClericalWastes.SetReadDataToPrintData(ClsPub_ManifestClericalWastes_DataInfo, ClsPCtrlInfo.Cls_PPI, BlnIchiSech)


            Me.PrintPage_End(sender, e, ClsPCtrlInfo, BlnOnePageOK)
            '一度にプリントの場合はカウントを減らす
            If Me.BlnCls_DenpyouPrint_SelectCount = True Then
                Me.IntCls_DenpyouPrint_SelectCount = Me.IntCls_DenpyouPrint_SelectCount - 1
                If Me.IntCls_DenpyouPrint_SelectCount >= 1 Then
                    e.HasMorePages = True
                End If
            End If
        Catch ex As Exception
            e.Cancel = True
            NSDMsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "占有型式 Commpany"

    '***********************************************************************************
    '機能          : Form1的の入力項目を　新一般廃棄物管理票（結果管理票)(A)　用の構造体へ転送を行う
    '
    '
    'ﾊﾟﾗﾒｰﾀ        :  None
    '
    '返り値        :  None
    '
    '***********************************************************************************
    Private Sub SetControlToBuff_ManifestWastes(ByRef ClsRef_Wastes As NSDSystemTable.NSDTbl_Manifest_Wastes_Info)
        ' The caller's culture is saved before the switch so the Finally can restore it on every
        ' exit, including an exception.
        Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

        ' The invariant culture set next is active for every read in this block, including the
        ' GetDateTime calls. Any culture-sensitive parsing or formatting inside them therefore
        ' does not depend on the user's regional settings.
        Try
            'システムの日付を切り替える
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
            '伝票対ごとの割り振り
            '年月日
            ClsPCtrlInfo = CType(Cmb_DenpyouKind.Items(0), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            ' Item 0 of Cmb_DenpyouKind holds the control set for this manifest kind. If that item
            ' is missing or is not an NSD_DenpyouKindCtrlInfo, the index or the CType throws, the
            ' culture is restored, and the exception reaches the print handler's Catch.
            With ClsRef_Wastes
                ' Dates go through GetDateTime, which receives the whole Cls_TextBox entry instead
                ' of its text. Every other field takes SetTextBox.Text unchanged.
                .Date_GrantDay = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(0))
                .Str_CreateTime = ClsPCtrlInfo.Cls_TextBox(1).SetTextBox.Text
                .Str_ReferenceNo = ClsPCtrlInfo.Cls_TextBox(2).SetTextBox.Text
                .Str_DischargeEntrepreneur_ZipCode = ClsPCtrlInfo.Cls_TextBox(3).SetTextBox.Text
                .Str_DischargeEntrepreneur_Address = ClsPCtrlInfo.Cls_TextBox(4).SetTextBox.Text
                .Str_Entrepreneur_Name = ClsPCtrlInfo.Cls_TextBox(5).SetTextBox.Text
                .Str_DischargeEntrepreneur_TypeOfIndustry = ClsPCtrlInfo.Cls_TextBox(6).SetTextBox.Text
                .Str_DischargeEntrepreneur_TelNo = ClsPCtrlInfo.Cls_TextBox(7).SetTextBox.Text
                .Str_DischargeEntrepreneur_Place_No = ClsPCtrlInfo.Cls_TextBox(8).SetTextBox.Text
                .Str_DischargeEntrepreneur_Place_Address1 = ClsPCtrlInfo.Cls_TextBox(9).SetTextBox.Text
                .Str_DischargeEntrepreneur_Place_Address2 = ClsPCtrlInfo.Cls_TextBox(10).SetTextBox.Text
                .Str_Office_Name = ClsPCtrlInfo.Cls_TextBox(11).SetTextBox.Text
                .Str_Office_Name2 = ClsPCtrlInfo.Cls_TextBox(12).SetTextBox.Text
                .Str_Create_Affiliation = ClsPCtrlInfo.Cls_TextBox(13).SetTextBox.Text
                .Str_Tantousya_Name = ClsPCtrlInfo.Cls_TextBox(14).SetTextBox.Text
                .Str_Create_TelNo = ClsPCtrlInfo.Cls_TextBox(15).SetTextBox.Text
                ' Month and day are each left-padded to two characters and then joined, so the
                ' field stays in a fixed month-day layout. For example, "4" and "1" become " 4 1",
                ' and "12" and "25" become "1225". PadLeft never truncates, so a three-character
                ' entry such as "123" makes the result five characters long.
                .Str_SealOfApproval_MonthDay = ClsPCtrlInfo.Cls_TextBox(16).SetTextBox.Text.PadLeft(2, " "c) & ClsPCtrlInfo.Cls_TextBox(17).SetTextBox.Text.PadLeft(2, " "c)
                .Str_Total_Quantity = ClsPCtrlInfo.Cls_TextBox(18).SetTextBox.Text
                .Str_KitchenWaste_Quantity = ClsPCtrlInfo.Cls_TextBox(19).SetTextBox.Text
                .Str_Wastepaper_Quantity = ClsPCtrlInfo.Cls_TextBox(20).SetTextBox.Text
                .Str_TreeWaste_Quantity = ClsPCtrlInfo.Cls_TextBox(21).SetTextBox.Text
                .Str_FiberWaste_Quantity = ClsPCtrlInfo.Cls_TextBox(22).SetTextBox.Text
                .Str_IncinerationResidualAsh_Quantity = ClsPCtrlInfo.Cls_TextBox(23).SetTextBox.Text
                .Str_RoadParkGarbage_Quantity = ClsPCtrlInfo.Cls_TextBox(24).SetTextBox.Text
                .Str_SisaFusa_Quantity = ClsPCtrlInfo.Cls_TextBox(25).SetTextBox.Text
                .Str_08_Quantity = ClsPCtrlInfo.Cls_TextBox(26).SetTextBox.Text
                .Str_08_Quantity_Value = ClsPCtrlInfo.Cls_TextBox(27).SetTextBox.Text
                .Str_09_Quantity = ClsPCtrlInfo.Cls_TextBox(28).SetTextBox.Text
                .Str_09_Quantity_Value = ClsPCtrlInfo.Cls_TextBox(29).SetTextBox.Text
                .Str_10_Quantity = ClsPCtrlInfo.Cls_TextBox(30).SetTextBox.Text
                .Str_10_Quantity_Value = ClsPCtrlInfo.Cls_TextBox(31).SetTextBox.Text

                .Str_Collection_CarryingIn_No = ClsPCtrlInfo.Cls_TextBox(32).SetTextBox.Text
                .Str_Collection_Driver = ClsPCtrlInfo.Cls_TextBox(33).SetTextBox.Text
                .Str_Collection_CarNo = ClsPCtrlInfo.Cls_TextBox(34).SetTextBox.Text
                ' The text box indices here are not in field order: zip, address, name and phone
                ' come from boxes 36 to 39, and box 35 is read two lines later. Moving a control
                ' means checking each index, not just the sequence.
                .Str_Collection_ZipNo = ClsPCtrlInfo.Cls_TextBox(36).SetTextBox.Text
                .Str_Collection_Addres = ClsPCtrlInfo.Cls_TextBox(37).SetTextBox.Text
                .Str_Collection_Name = ClsPCtrlInfo.Cls_TextBox(38).SetTextBox.Text
                .Str_Collection_TelNo = ClsPCtrlInfo.Cls_TextBox(39).SetTextBox.Text
                .Str_Collection_No = ClsPCtrlInfo.Cls_TextBox(35).SetTextBox.Text
                ' SelectedIndex is the position in the combo list, not its text, and it is -1 when
                ' nothing is selected. The record can therefore hold -1 for both this field and
                ' the car style below.
                .Int_Collection_TransshipmentNo = Cmb_TransshipmentNo.SelectedIndex
                .Int_Collection_CarStyle = Cmb_CarStyle.SelectedIndex
                .Str_Car_Quantity = ClsPCtrlInfo.Cls_TextBox(42).SetTextBox.Text
                ' Uses the same two-character month/day padding as the approval field above, taken
                ' from boxes 43 and 44.
                .Str_Receipt_MonthDay = ClsPCtrlInfo.Cls_TextBox(43).SetTextBox.Text.PadLeft(2, " "c) & ClsPCtrlInfo.Cls_TextBox(44).SetTextBox.Text.PadLeft(2, " "c)

            End With

        Catch ex As Exception
            ' The rethrow keeps the original exception and stack trace. The Finally still runs
            ' first, so the culture is restored before the print handler reports the error.
            Throw
        Finally
            ' The culture captured at entry is put back on every exit path. Without this, the
            ' invariant culture would stay on the UI thread after printing.
            System.Threading.Thread.CurrentThread.CurrentCulture = cultureInfo
        End Try
    End Sub

    '***********************************************************************************
    '機能          : Form1的の入力項目を　産業廃棄物管理票(A)（直行用）　用の構造体へ転送を行う
    '
    '
    'ﾊﾟﾗﾒｰﾀ        :  None
    '
    '返り値        :  None
    '
    '***********************************************************************************
    Private Sub SetControlToBuff_NSDManifest_IndustrialWaste_A_Nonstop(ByRef ClsRef_IndustrialWaste_A_Nonstop As NSDSystemTable.NSDTbl_DManifest_IndustrialWaste_A_Nonstop_Info)
        ' The caller's culture is saved here, before the switch, so the Finally below can restore
        ' it whether the fill succeeds or throws.
        Dim cultureInfo As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        ' The whole fill runs under the invariant culture, as in the routine above, so the date
        ' reads do not depend on regional settings.
        Try
            'システムの日付を切り替える
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            Dim ClsPCtrlInfo As NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo
            '伝票対ごとの割り振り
            '年月日
            ClsPCtrlInfo = CType(Cmb_DenpyouKind.Items(1), NSD_DenpyoDataInfo.NSD_DenpyouKindCtrlInfo)
            ' The control set comes from Cmb_DenpyouKind item 1. Text boxes and check boxes are
            ' numbered separately, so the same index, such as 14, means different inputs in the
            ' two collections.
            With ClsRef_IndustrialWaste_A_Nonstop
                ' Text boxes 0 to 13 hold the grant details and the entrepreneur and office
                ' details, in the order the record fields are listed.
                .Date_GrantDay = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(0))
                .Str_GrantNo = ClsPCtrlInfo.Cls_TextBox(1).SetTextBox.Text
                .Str_ReferenceNo = ClsPCtrlInfo.Cls_TextBox(2).SetTextBox.Text
                .Str_Tantousya_Name = ClsPCtrlInfo.Cls_TextBox(3).SetTextBox.Text
                .Str_Entrepreneur_Name = ClsPCtrlInfo.Cls_TextBox(4).SetTextBox.Text
                .Str_Entrepreneur_ZipCode = ClsPCtrlInfo.Cls_TextBox(5).SetTextBox.Text
                .Str_Entrepreneur_TelNo = ClsPCtrlInfo.Cls_TextBox(6).SetTextBox.Text
                .Str_Entrepreneur_Address1 = ClsPCtrlInfo.Cls_TextBox(7).SetTextBox.Text
                .Str_Entrepreneur_Address2 = ClsPCtrlInfo.Cls_TextBox(8).SetTextBox.Text
                .Str_Office_Name = ClsPCtrlInfo.Cls_TextBox(9).SetTextBox.Text
                .Str_Office_ZipCode = ClsPCtrlInfo.Cls_TextBox(10).SetTextBox.Text
                .Str_Office_TelNo = ClsPCtrlInfo.Cls_TextBox(11).SetTextBox.Text
                .Str_Office_Address1 = ClsPCtrlInfo.Cls_TextBox(12).SetTextBox.Text
                .Str_Office_Address2 = ClsPCtrlInfo.Cls_TextBox(13).SetTextBox.Text

                ' Check boxes 0 to 22 are the first waste-kind group: an "all" box followed by one
                ' box per kind code. A Checked check box in the Indeterminate state also reads
                ' True here.
                .Bln_IndustrialWaste_Kind_ALL_1 = ClsPCtrlInfo.Cls_CheckBox(0).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0100 = ClsPCtrlInfo.Cls_CheckBox(1).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0200 = ClsPCtrlInfo.Cls_CheckBox(2).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0300 = ClsPCtrlInfo.Cls_CheckBox(3).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0400 = ClsPCtrlInfo.Cls_CheckBox(4).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0500 = ClsPCtrlInfo.Cls_CheckBox(5).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0600 = ClsPCtrlInfo.Cls_CheckBox(6).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0700 = ClsPCtrlInfo.Cls_CheckBox(7).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0800 = ClsPCtrlInfo.Cls_CheckBox(8).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_0900 = ClsPCtrlInfo.Cls_CheckBox(9).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1000 = ClsPCtrlInfo.Cls_CheckBox(10).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1100 = ClsPCtrlInfo.Cls_CheckBox(11).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1200 = ClsPCtrlInfo.Cls_CheckBox(12).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1300 = ClsPCtrlInfo.Cls_CheckBox(13).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1400 = ClsPCtrlInfo.Cls_CheckBox(14).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1500 = ClsPCtrlInfo.Cls_CheckBox(15).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1600 = ClsPCtrlInfo.Cls_CheckBox(16).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1700 = ClsPCtrlInfo.Cls_CheckBox(17).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1800 = ClsPCtrlInfo.Cls_CheckBox(18).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_1900 = ClsPCtrlInfo.Cls_CheckBox(19).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_4000 = ClsPCtrlInfo.Cls_CheckBox(20).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind1_Space1 = ClsPCtrlInfo.Cls_CheckBox(21).SetCheckBox.Checked
                ' Each free-entry kind pairs a check box with the next unused text box. Here check
                ' box 21 goes with text box 14, and check box 22 with text box 15.
                .Str_IndustrialWaste_Kind1_Space1_Name = ClsPCtrlInfo.Cls_TextBox(14).SetTextBox.Text
                .Bln_IndustrialWaste_Kind1_Space2 = ClsPCtrlInfo.Cls_CheckBox(22).SetCheckBox.Checked
                .Str_IndustrialWaste_Kind1_Space2_Name = ClsPCtrlInfo.Cls_TextBox(15).SetTextBox.Text


                ' Check boxes 23 to 45 form the second kind group, with its own "all" box. Its
                ' four free-entry slots take text boxes 16 to 19.
                .Bln_IndustrialWaste_Kind_ALL_2 = ClsPCtrlInfo.Cls_CheckBox(23).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7000 = ClsPCtrlInfo.Cls_CheckBox(24).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7010 = ClsPCtrlInfo.Cls_CheckBox(25).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7100 = ClsPCtrlInfo.Cls_CheckBox(26).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7110 = ClsPCtrlInfo.Cls_CheckBox(27).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7200 = ClsPCtrlInfo.Cls_CheckBox(28).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7210 = ClsPCtrlInfo.Cls_CheckBox(29).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7300 = ClsPCtrlInfo.Cls_CheckBox(30).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7410 = ClsPCtrlInfo.Cls_CheckBox(31).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7421 = ClsPCtrlInfo.Cls_CheckBox(32).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7422 = ClsPCtrlInfo.Cls_CheckBox(33).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7423 = ClsPCtrlInfo.Cls_CheckBox(34).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7424 = ClsPCtrlInfo.Cls_CheckBox(35).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7425 = ClsPCtrlInfo.Cls_CheckBox(36).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7426 = ClsPCtrlInfo.Cls_CheckBox(37).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7427 = ClsPCtrlInfo.Cls_CheckBox(38).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7428 = ClsPCtrlInfo.Cls_CheckBox(39).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7429 = ClsPCtrlInfo.Cls_CheckBox(40).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_7430 = ClsPCtrlInfo.Cls_CheckBox(41).SetCheckBox.Checked
                .Bln_IndustrialWaste_Kind2_Space1 = ClsPCtrlInfo.Cls_CheckBox(42).SetCheckBox.Checked
                .Str_IndustrialWaste_Kind2_Space1_Name = ClsPCtrlInfo.Cls_TextBox(16).SetTextBox.Text
                .Bln_IndustrialWaste_Kind2_Space2 = ClsPCtrlInfo.Cls_CheckBox(43).SetCheckBox.Checked
                .Str_IndustrialWaste_Kind2_Space2_Name = ClsPCtrlInfo.Cls_TextBox(17).SetTextBox.Text
                .Bln_IndustrialWaste_Kind2_Space3 = ClsPCtrlInfo.Cls_CheckBox(44).SetCheckBox.Checked
                .Str_IndustrialWaste_Kind2_Space3_Name = ClsPCtrlInfo.Cls_TextBox(18).SetTextBox.Text
                .Bln_IndustrialWaste_Kind2_Space4 = ClsPCtrlInfo.Cls_CheckBox(45).SetCheckBox.Checked
                .Str_IndustrialWaste_Kind2_Space4_Name = ClsPCtrlInfo.Cls_TextBox(19).SetTextBox.Text
                '数量
                .Str_Kind_Suu1 = ClsPCtrlInfo.Cls_TextBox(20).SetTextBox.Text
                ' Text boxes 20 to 31 run in sequence through quantity, packing, item name,
                ' hazardous substances, disposal method and remarks. No check box is read in
                ' between.
                .Str_Kind_Suu2 = ClsPCtrlInfo.Cls_TextBox(21).SetTextBox.Text
                '荷姿
                .Str_Kind_Nisugata1 = ClsPCtrlInfo.Cls_TextBox(22).SetTextBox.Text
                .Str_Kind_Nisugata2 = ClsPCtrlInfo.Cls_TextBox(23).SetTextBox.Text
                '産業廃棄物の品目 種類
                .Str_Kind_SangyouHaikibutu_Name = ClsPCtrlInfo.Cls_TextBox(24).SetTextBox.Text
                '有害物質の種類
                .Str_Kind_YuugaiBussitu1 = ClsPCtrlInfo.Cls_TextBox(25).SetTextBox.Text
                .Str_Kind_YuugaiBussitu2 = ClsPCtrlInfo.Cls_TextBox(26).SetTextBox.Text
                '処分方法
                .Str_Kind_SyobunHouhou1 = ClsPCtrlInfo.Cls_TextBox(27).SetTextBox.Text
                .Str_Kind_SyobunHouhou2 = ClsPCtrlInfo.Cls_TextBox(28).SetTextBox.Text
                '備考
                .Str_Kind_Bikou1 = ClsPCtrlInfo.Cls_TextBox(29).SetTextBox.Text
                .Str_Kind_Bikou2 = ClsPCtrlInfo.Cls_TextBox(30).SetTextBox.Text
                .Str_Kind_Bikou3 = ClsPCtrlInfo.Cls_TextBox(31).SetTextBox.Text

                '中間処理産業廃棄物の種類
                .Bln_IntermediateTreatmentIndustrialWaste_Check1 = ClsPCtrlInfo.Cls_CheckBox(46).SetCheckBox.Checked
                ' Check boxes 46 to 49 continue the check box numbering after the second kind
                ' group, while the text boxes continue from 32.
                .Bln_IntermediateTreatmentIndustrialWaste_Check2 = ClsPCtrlInfo.Cls_CheckBox(47).SetCheckBox.Checked
                .Str_IntermediateTreatmentIndustrialWaste_Name1 = ClsPCtrlInfo.Cls_TextBox(32).SetTextBox.Text
                .Str_IntermediateTreatmentIndustrialWaste_Name2 = ClsPCtrlInfo.Cls_TextBox(33).SetTextBox.Text
                '最終処分場所
                .Bln_PlaceFinalDisposal_Check1 = ClsPCtrlInfo.Cls_CheckBox(48).SetCheckBox.Checked
                .Bln_PlaceFinalDisposal_Check2 = ClsPCtrlInfo.Cls_CheckBox(49).SetCheckBox.Checked
                .Str_PlaceFinalDisposal_Name = ClsPCtrlInfo.Cls_TextBox(34).SetTextBox.Text
                .Str_PlaceFinalDisposal_Address = ClsPCtrlInfo.Cls_TextBox(35).SetTextBox.Text
                .Str_PlaceFinalDisposal_Tel = ClsPCtrlInfo.Cls_TextBox(36).SetTextBox.Text

                '運搬受託者
                .Str_ConveyanceTrustee_Name = ClsPCtrlInfo.Cls_TextBox(37).SetTextBox.Text
                .Str_ConveyanceTrustee_ZipCode = ClsPCtrlInfo.Cls_TextBox(38).SetTextBox.Text
                .Str_ConveyanceTrustee_Tel = ClsPCtrlInfo.Cls_TextBox(39).SetTextBox.Text
                .Str_ConveyanceTrustee_Address1 = ClsPCtrlInfo.Cls_TextBox(40).SetTextBox.Text
                .Str_ConveyanceTrustee_Address2 = ClsPCtrlInfo.Cls_TextBox(41).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Name = ClsPCtrlInfo.Cls_TextBox(42).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_ZipCode = ClsPCtrlInfo.Cls_TextBox(43).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Tel = ClsPCtrlInfo.Cls_TextBox(44).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Address1 = ClsPCtrlInfo.Cls_TextBox(45).SetTextBox.Text
                .Str_ConveyanceTrustee_Office_Address2 = ClsPCtrlInfo.Cls_TextBox(46).SetTextBox.Text
                '処分受託者
                .Str_DisposalTrustee_Name = ClsPCtrlInfo.Cls_TextBox(47).SetTextBox.Text
                .Str_DisposalTrustee_ZipCode = ClsPCtrlInfo.Cls_TextBox(48).SetTextBox.Text
                .Str_DisposalTrustee_Tel = ClsPCtrlInfo.Cls_TextBox(49).SetTextBox.Text
                .Str_DisposalTrustee_Address1 = ClsPCtrlInfo.Cls_TextBox(50).SetTextBox.Text
                .Str_DisposalTrustee_Address2 = ClsPCtrlInfo.Cls_TextBox(51).SetTextBox.Text
                '処分受託者（中間処理後の事業場)
                .Str_DisposalTrustee_Transshipment_Name = ClsPCtrlInfo.Cls_TextBox(52).SetTextBox.Text
                .Str_DisposalTrustee_Transshipment_ZipCode = ClsPCtrlInfo.Cls_TextBox(53).SetTextBox.Text
                .Str_DisposalTrustee_Transshipment_Tel = ClsPCtrlInfo.Cls_TextBox(54).SetTextBox.Text
                .Str_DisposalTrustee_Transshipment_Address1 = ClsPCtrlInfo.Cls_TextBox(55).SetTextBox.Text
                .Str_DisposalTrustee_Transshipment_Address2 = ClsPCtrlInfo.Cls_TextBox(56).SetTextBox.Text
                '運搬を受託した者　氏名又は名称
                .Str_TrustOfConveyance_Name1 = ClsPCtrlInfo.Cls_TextBox(57).SetTextBox.Text
                .Str_TrustOfConveyance_Name2 = ClsPCtrlInfo.Cls_TextBox(58).SetTextBox.Text
                '運搬を受託した日
                .Date_TrustOfConveyance_Day = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(59))
                .Str_TrustOfConveyance_Suu = ClsPCtrlInfo.Cls_TextBox(60).SetTextBox.Text
                '　　中間処分を託された者の氏名または名称
                .Str_CommissionOfDisposal_Name1 = ClsPCtrlInfo.Cls_TextBox(61).SetTextBox.Text
                .Str_CommissionOfDisposal_Name2 = ClsPCtrlInfo.Cls_TextBox(62).SetTextBox.Text
                '　　中間処分を託された日
                .Date_CommissionOfDisposal_Day1 = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(63))
                .Date_CommissionOfDisposal_Day2 = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(64))
                '　　最終処分が終了した場所　　　イ　名称
                .Str_PlaceWhichPerformedFinalDisposal_Name = ClsPCtrlInfo.Cls_TextBox(65).SetTextBox.Text
                '　　　　ロ　所在地
                .Str_PlaceWhichPerformedFinalDisposal_Address = ClsPCtrlInfo.Cls_TextBox(66).SetTextBox.Text
                '　　　　ハ　電話番号
                .Str_PlaceWhichPerformedFinalDisposal_Tel = ClsPCtrlInfo.Cls_TextBox(67).SetTextBox.Text
                '確認　　年月日
                .Date_CollationCheck_Day1 = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(68))
                ' Text boxes 68 to 70 are the last inputs this routine reads from the control set.
                .Date_CollationCheck_Day2 = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(69))
                .Date_CollationCheck_Day3 = Me.GetDateTime(ClsPCtrlInfo.Cls_TextBox(70))
                ' The sub-kind is always written as the fixed string "0" by this routine, whatever
                ' the form shows.
                .Str_DenpyouSubKind = "0"

            End With

        Catch ex As Exception
            ' The exception is rethrown unchanged, so the print handler that called this routine
            ' cancels the job and reports it.
            Throw
        Finally
            ' Restores the culture captured at entry, on success and on failure alike.
            System.Threading.Thread.CurrentThread.CurrentCulture = cultureInfo
        End Try
    End Sub

#End Region

End Class
