''' <summary>
''' Asks how slip printing should continue, given how many slips have already been printed. The
''' caller must set PrintCount before the form loads, because the Load handler reads it to label and
''' lay out the four radio buttons. After the dialog closes, the caller reads SelectNo, which is
''' worked out from whichever radio button is checked. OK and Cancel set DialogResult and close the
''' form, and any exception they raise is swallowed.
''' </summary>
Public Class Dialog_PrintCheck
    '    OK_Button_Click
    '    機能：OKクリック
    '       引数：sender As System.Object
    '       　　：e As System.EventArgs
    Private Sub OK_Button_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles OK_Button.Click
        Try
            Call OK_Button_Click_Sub()
        Catch ex As Exception
        Finally
        End Try
    End Sub
    Private Sub OK_Button_Click_Sub()
        Try
            With Me
                ' DialogResult is set before Close, so ShowDialog returns OK to the caller.
                .DialogResult = Windows.Forms.DialogResult.OK
                .Close()
            End With
        Catch ex As Exception
        Finally
        End Try
    End Sub

    '    Cancel_Button_Click
    '    機能：キャンセルクリック
    '       引数：sender As System.Object
    '       　　：e As System.EventArgs
    Private Sub Cancel_Button_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs)
        Try
            Call Cancel_Button_Click_Sub()
        Catch ex As Exception
        Finally
        End Try
    End Sub
    Private Sub Cancel_Button_Click_Sub()
        With Me
            .DialogResult = Windows.Forms.DialogResult.Cancel
            .Close()
        End With
    End Sub

#Region "プロパティ"

    ''' <summary>
    ''' This value is read only in the Load handler, so setting it after the form has loaded does
    ''' not relabel the buttons.
    ''' </summary>
    Private IntCls_PrintCount As Integer = 0

    '''<summary>すでに印刷している場合の、印刷枚数</summary>
    Public Property PrintCount() As Integer
        Set(ByVal value As Integer)
            Me.IntCls_PrintCount = value
        End Set
        Get
            Return Me.IntCls_PrintCount
        End Get
    End Property

    Public Enum NSD_PrintCheck_Select_Value
        Select_Print = 0 '印刷
        Select_BeforePrint = 1 'まえを印刷
        Select_AllPrint = 2 '全て印刷
        Select_PrintStop = 3 '印刷やめる
    End Enum
    ''' <summary>
    ''' A value stored through the setter is overwritten each time the getter runs, because the
    ''' getter always recomputes it from the radio buttons.
    ''' </summary>
    Private IntCls_SelectNo As NSD_PrintCheck_Select_Value = NSD_PrintCheck_Select_Value.Select_Print

    Public Property SelectNo() As NSD_PrintCheck_Select_Value
        Get
            ' The first checked button in RB_01 to RB_03 order wins. If none of them is checked
            ' (RB_04 or nothing), the result is Select_PrintStop.
            If Me.RB_01.Checked Then
                '1枚目のみ
                Me.IntCls_SelectNo = NSD_PrintCheck_Select_Value.Select_Print
            ElseIf Me.RB_02.Checked Then
                'もう一度
                Me.IntCls_SelectNo = NSD_PrintCheck_Select_Value.Select_BeforePrint
            ElseIf Me.RB_03.Checked Then
                '全て印刷
                Me.IntCls_SelectNo = NSD_PrintCheck_Select_Value.Select_AllPrint
            Else
                '印刷やめる
                Me.IntCls_SelectNo = NSD_PrintCheck_Select_Value.Select_PrintStop
            End If
            Return Me.IntCls_SelectNo
        End Get
        Set(ByVal value As NSD_PrintCheck_Select_Value)
            Me.IntCls_SelectNo = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' This is the vertical gap left between stacked radio buttons when they are repositioned.
    ''' </summary>
    Private IntCls_OneTextVerticalSpace As Integer = 5
    Private Sub Dialog_PrintCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' For example, with PrintCount 2 this button offers slip 3.
            Me.RB_01.Text = _
                "" & (Me.IntCls_PrintCount + 1).ToString & "枚目の伝票を印刷。"

            ' With nothing printed yet, there is no earlier slip to reprint. RB_02 is hidden,
            ' RB_03 moves up directly under RB_01, and RB_04 follows RB_03, so no gap is left.
            If Me.IntCls_PrintCount = 0 Then
                With Me.RB_02
                    .Enabled = False
                    .Visible = False
                End With
                With Me.RB_03
                    .Top = Me.RB_01.Top + _
                        Me.RB_01.Height + IntCls_OneTextVerticalSpace
                    .Text = "" & (Me.IntCls_PrintCount + 1).ToString & "枚目の伝票を含め全て印刷。"
                End With
                With Me.RB_04
                    .Top = Me.RB_03.Top + _
                        Me.RB_03.Height + IntCls_OneTextVerticalSpace
                End With
            Else
                ' For example, with PrintCount 2, RB_02 offers slip 2 again and RB_03 offers
                ' everything from slip 3. Each Top is computed from the button placed just before
                ' it, so these blocks must stay in this order.
                With Me.RB_02
                    .Top = Me.RB_01.Top + _
                        Me.RB_01.Height + IntCls_OneTextVerticalSpace
                    .Enabled = True
                    .Visible = True
                    .Text = "もう一度、" + Me.IntCls_PrintCount.ToString + "枚目の伝票を印刷。"
                End With
                With Me.RB_03
                    .Top = Me.RB_02.Top + _
                        Me.RB_02.Height + IntCls_OneTextVerticalSpace
                    .Text = "" & (Me.IntCls_PrintCount + 1).ToString & "枚目の伝票を含め全て印刷。"
                    .Enabled = True
                    .Visible = True
                End With
                With Me.RB_04
                    .Top = Me.RB_03.Top + _
                        Me.RB_03.Height + IntCls_OneTextVerticalSpace
                    .Enabled = True
                    .Visible = True
                End With
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub
End Class
