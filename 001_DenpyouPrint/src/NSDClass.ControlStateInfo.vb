' Scales a form and its controls between four display sizes, working from a snapshot of their
' original layout. GetInitState must run first: it records the form's size and limits, then walks
' the control tree through GetState, adding one ControlState per control to a flat list. In that
' list each entry's parent index points at an earlier entry. SetStateStyle multiplies every
' recorded position and size by the style's rate and chooses font sizes, calling SetOneStateStyle
' so that parents are handled before their children. Controls registered with AddNotSizeChangeCtrl
' keep their bounds, and their direct children keep both bounds and font.
Imports System.Xml.Serialization

Partial Public Class NSDClass
    ''' <summary>
    ''' コントロール状況サイズ変更管理クラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class NSD_ControlStateInfo
        Implements IDisposable

        ''' <summary>
        ''' 対象フォーム
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_Form As Form = Nothing

        ''' <summary>
        ''' 特殊扱いする型
        ''' </summary>
        ''' <remarks></remarks>
        Private ClsPrv_UsePeculiarType As Type()

        ''' <summary>
        ''' サイズ変更しないコントロールの一覧
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_NotSizeChangeCtrlList As ArrayList = Nothing

        ''' <summary>
        ''' コントロール状況の一覧
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_StateList As ArrayList = Nothing

        ''' <summary>
        ''' 現在の表示サイズ種別
        ''' </summary>
        ''' <remarks></remarks>
        Private IntCls_StateStyle As NSD_CONTROL_STATE_STYLE = NSD_CONTROL_STATE_STYLE.STATE_NORMAL

        ''' <summary>
        ''' フォーム初期サイズ
        ''' </summary>
        ''' <remarks></remarks>
        Private IntCls_Form_Height As Integer = 0
        ''' <summary>
        ''' The form size captured by GetInitState. SetStateStyle always scales from these
        ''' originals, not from the current size, so switching styles back and forth never
        ''' compounds; returning to STATE_NORMAL restores the recorded size.
        ''' </summary>
        Private IntCls_Form_Width As Integer = 0

        ''' <summary>
        ''' フォーム最小・最大サイズ
        ''' </summary>
        ''' <remarks></remarks>
        Private Cls_MinimumSize As Size = Nothing
        ''' <summary>
        ''' In WinForms a zero Size means no limit, so SetStateStyle rescales a limit only when one
        ''' of its dimensions is nonzero.
        ''' </summary>
        Private Cls_MaximumSize As Size = Nothing

        ''' <summary>
        ''' 表示サイズ種別
        ''' </summary>
        ''' <remarks></remarks>
        <XmlType("E_CYRIBEX_C_S_S")>
        Public Enum NSD_CONTROL_STATE_STYLE As Integer
            ''' <summary>
            ''' SetStateStyle maps 0 to 3 onto rates of 1.0, 1.15, 1.29 and 1.42 and onto base font
            ''' sizes of 9, 11, 13 and 14. XmlEnum writes the digits into XML. MAXINDEX shares the
            ''' value 3 with STATE_SP_LARGE. UNINIT_DATA (-1) matches no Case, so GetStateRate
            ''' returns 1.0 for it.
            ''' </summary>
            <XmlEnum("0")> STATE_NORMAL = 0
            <XmlEnum("1")> STATE_MIDDLE = 1
            <XmlEnum("2")> STATE_LARGE = 2
            <XmlEnum("3")> STATE_SP_LARGE = 3
            MAXINDEX = 3
            ''' <summary>
            ''' 未設定(引数省略時の値)
            ''' </summary>
            UNINIT_DATA = -1
        End Enum

        ''' <summary>
        ''' コントロール状況サイズ変更クラス
        ''' </summary>
        ''' <remarks></remarks>
        Public Class ControlState

            ''' <summary>
            ''' The live control this entry rescales. The Sng fields and Anchor below hold its
            ''' values as first recorded, and every later pass multiplies from them.
            ''' </summary>
            Public Ctrl As Control = Nothing
            ''' <summary>
            ''' デフォルトフォント初期サイズ
            ''' </summary>
            ''' <remarks></remarks>
            Public StdFont As Font = Nothing
            ''' <summary>
            ''' The original bounds are kept as Single so the rate is applied to exact recorded
            ''' values before CInt rounds them when SetBounds is called.
            ''' </summary>
            Public Sng_Top As Single = 0
            Public Sng_Left As Single = 0
            Public Sng_Width As Single = 0
            Public Sng_Height As Single = 0
            Public Anchor As AnchorStyles = AnchorStyles.None

            ''' <summary>
            ''' 親ステートの番号
            ''' </summary>
            ''' <remarks></remarks>
            Public Int_ParentIndex As Integer = -1

            ''' <summary>
            ''' This is set once the entry has been rescaled and cleared by SetStateStyle before each
            ''' pass. Entries already set are skipped by SetStateStyle and by the parent-first step in
            ''' SetOneStateStyle.
            ''' </summary>
            Public Bln_Change As Boolean = False

        End Class

        ''' <summary>
        ''' Nothing is prepared here; the lists exist only after GetInitState. Dispose likewise does
        ''' nothing.
        ''' </summary>
        Public Sub New()
            Try

            Catch ex As Exception

            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Try

            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 現在の表示サイズ種別
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public ReadOnly Property StateStyle() As NSD_CONTROL_STATE_STYLE
            Get
                ' The style last passed to SetStateStyle, or STATE_NORMAL right after
                ' GetInitState.
                Return (IntCls_StateStyle)
            End Get
        End Property

        ''' <summary>
        ''' 特殊扱いする型
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property UsePeculiarType() As Type()
            Get
                Return (ClsPrv_UsePeculiarType)
            End Get
            Set(value As Type())
                ClsPrv_UsePeculiarType = value
            End Set
        End Property

        ''' <summary>
        ''' コントロールの状況を記録する(子コントロールも含む)
        ''' </summary>
        ''' <param name="Ref_Ctrl">記録するコントロール</param>
        ''' <param name="IntVal_Index">親ステートの番号</param>
        ''' <remarks></remarks>
        Private Sub GetState(ByRef Ref_Ctrl As Control, ByVal IntVal_Index As Integer)
            ' Depth-first pre-order walk: an entry is added before its children are visited, and
            ' the index returned by ArrayList.Add becomes their parent index. A parent therefore
            ' always sits earlier in the list. For example, the form is at 0 with parent -1, a
            ' panel at 1 with parent 0, and a button in that panel at 2 with parent 1.
            Dim StdState As ControlState
            Dim AddIndex As Integer
            Dim BlnSkip As Boolean
            Dim ChildCtrl As Control

            Try
                StdState = New ControlState
                With StdState
                    .Ctrl = Ref_Ctrl
                    If .StdFont IsNot Nothing Then
                        .StdFont.Dispose()
                        .StdFont = Nothing
                    End If
                    ' Only the family and size are copied into the new Font, so the control's
                    ' original style (bold and so on) is not recorded.
                    .StdFont = New Font(Ref_Ctrl.Font.FontFamily, Ref_Ctrl.Font.Size)
                    .Sng_Top = Ref_Ctrl.Top
                    .Sng_Left = Ref_Ctrl.Left
                    .Sng_Height = Ref_Ctrl.Height
                    .Sng_Width = Ref_Ctrl.Width
                    .Anchor = Ref_Ctrl.Anchor
                    .Int_ParentIndex = IntVal_Index
                End With
                AddIndex = Cls_StateList.Add(StdState)

                For Each ChildCtrl In Ref_Ctrl.Controls
                    BlnSkip = False
                    ' MenuStrip and StatusStrip children are never recorded. Since
                    ' ChildCtrl.Parent is the control being walked, the second test means a
                    ' TableLayoutPanel is recorded but none of its children are, so the panel's
                    ' own layout keeps placing them.
                    If TypeOf ChildCtrl Is MenuStrip OrElse TypeOf ChildCtrl Is StatusStrip Then
                        BlnSkip = True
                    ElseIf ChildCtrl.Parent IsNot Nothing Then
                        If TypeOf ChildCtrl.Parent Is MenuStrip Then
                            BlnSkip = True
                        ElseIf TypeOf ChildCtrl.Parent Is TableLayoutPanel Then
                            BlnSkip = True
                        End If
                    End If
                    If BlnSkip = False Then
                        GetState(ChildCtrl, AddIndex)
                    End If
                Next
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' フォームの初期状況(サイズ・最小最大サイズと全コントロールの位置・フォント)を記録する
        ''' </summary>
        ''' <param name="Ref_Form">対象フォーム</param>
        ''' <remarks>表示サイズ種別は標準に戻る。</remarks>
        Public Sub GetInitState(ByVal Ref_Form As Form)
            ' Call this while the form is at its design size, because every later scale works from
            ' what is recorded here. Each call builds a new state list and resets the style to
            ' normal. It keeps an existing not-size-change list, and the form itself becomes entry
            ' 0.
            Try
                Cls_Form = Ref_Form
                IntCls_Form_Height = Ref_Form.Height
                IntCls_Form_Width = Ref_Form.Width
                Cls_MinimumSize = Ref_Form.MinimumSize
                Cls_MaximumSize = Ref_Form.MaximumSize
                IntCls_StateStyle = NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                Cls_StateList = New ArrayList
                If Cls_NotSizeChangeCtrlList Is Nothing Then Cls_NotSizeChangeCtrlList = New ArrayList
                GetState(Ref_Form, -1)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' サイズ変更しないコントロールを追加する
        ''' </summary>
        ''' <param name="Ref_Ctrl">対象コントロール</param>
        ''' <remarks></remarks>
        Public Sub AddNotSizeChangeCtrl(ByRef Ref_Ctrl As Control)
            ' The list is created by GetInitState. Before that first call the Add throws and the
            ' Catch drops it, so registration has no effect. Matching in SetOneStateStyle uses
            ' Equals, which for Control compares references. Only the registered control and its
            ' direct children are affected; grandchildren are still rescaled.
            Try
                Cls_NotSizeChangeCtrlList.Add(Ref_Ctrl)
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' 表示サイズ種別の倍率を取得する
        ''' </summary>
        ''' <param name="IntVal_StateStyle">表示サイズ種別</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetStateRate(ByVal IntVal_StateStyle As NSD_CONTROL_STATE_STYLE) As Single
            ' Uses the same rates as SetStateStyle, and 1.0 for any value outside 0 to 3. For
            ' example, STATE_MIDDLE applied to a width of 600 gives 690.
            Dim RtnSng As Single = 1.0F

            Try
                Select Case IntVal_StateStyle
                    Case NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                        RtnSng = 1.0F
                    Case NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
                        RtnSng = 1.15F
                    Case NSD_CONTROL_STATE_STYLE.STATE_LARGE
                        RtnSng = 1.29F
                    Case NSD_CONTROL_STATE_STYLE.STATE_SP_LARGE
                        RtnSng = 1.42F
                End Select
            Catch ex As Exception

            End Try
            Return (RtnSng)
        End Function

        ''' <summary>
        ''' 表示サイズ種別を変更し、フォームとコントロールのサイズを変更する
        ''' </summary>
        ''' <param name="IntVal_StateStyle">表示サイズ種別</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetStateStyle(ByVal IntVal_StateStyle As NSD_CONTROL_STATE_STYLE) As Boolean
            ' Returns False without changing anything when the requested style is already current.
            ' The first call with STATE_NORMAL after GetInitState is therefore a no-op. The new
            ' style is stored before any rescaling happens.
            Dim RtnBln As Boolean = False
            Dim SngFontSize As Single
            Dim SngRate As Single
            Dim StdState As ControlState
            Dim ListCount As Integer
            Dim SngMaxHeight As Single
            Dim SngMaxWidth As Single
            Dim StdState2 As ControlState
            Dim ListCount2 As Integer

            Try
                If IntCls_StateStyle = IntVal_StateStyle Then Exit Function

                IntCls_StateStyle = IntVal_StateStyle
                SngRate = 0
                SngFontSize = 0
                Select Case IntCls_StateStyle
                    Case NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                        SngRate = 1.0F
                        SngFontSize = 9.0F
                    Case NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
                        SngRate = 1.15F
                        SngFontSize = 11.0F
                    Case NSD_CONTROL_STATE_STYLE.STATE_LARGE
                        SngRate = 1.29F
                        SngFontSize = 13.0F
                    Case NSD_CONTROL_STATE_STYLE.STATE_SP_LARGE
                        SngRate = 1.42F
                        SngFontSize = 14.0F
                End Select

                '   アンカーを一旦解除する
                For ListCount = 0 To Cls_StateList.Count - 1
                    ' Anchors are pinned to Top and Left before the form is resized, so anchored
                    ' controls are not stretched or moved by the form's size change.
                    ' SetOneStateStyle puts each recorded anchor back, after SetBounds where it resizes.
                    StdState = CType(Cls_StateList(ListCount), ControlState)
                    StdState.Ctrl.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                    StdState.Bln_Change = False
                Next

                '   フォームのサイズ
                If Cls_MinimumSize.Height <> 0 OrElse Cls_MinimumSize.Width <> 0 Then
                    ' Scaled from the recorded minimum. For example, 400×300 at STATE_LARGE
                    ' becomes 516×387.
                    Cls_Form.MinimumSize = New Size(CInt(Cls_MinimumSize.Width * SngRate), CInt(Cls_MinimumSize.Height * SngRate))
                End If
                If Cls_MaximumSize.Height <> 0 OrElse Cls_MaximumSize.Width <> 0 Then
                    ' Scaled from the recorded maximum, then each dimension is clamped to the
                    ' primary screen's working area. For example, 1600×1000 at STATE_SP_LARGE
                    ' would be 2272×1420, which is cut down on a smaller screen.
                    SngMaxWidth = Cls_MaximumSize.Width * SngRate
                    SngMaxHeight = Cls_MaximumSize.Height * SngRate
                    If My.Computer.Screen.WorkingArea.Width < SngMaxWidth Then
                        SngMaxWidth = My.Computer.Screen.WorkingArea.Width
                    End If
                    If My.Computer.Screen.WorkingArea.Height < SngMaxHeight Then
                        SngMaxHeight = My.Computer.Screen.WorkingArea.Height
                    End If
                    Cls_Form.MaximumSize = New Size(CInt(SngMaxWidth), CInt(SngMaxHeight))
                End If
                ' The limits are set first because WinForms clamps Size to MinimumSize and
                ' MaximumSize. For example, 800×600 at STATE_MIDDLE becomes 920×690.
                Cls_Form.Size = New Size(CInt(IntCls_Form_Width * SngRate), CInt(IntCls_Form_Height * SngRate))

                '   各コントロールのサイズ
                For ListCount2 = 0 To Cls_StateList.Count - 1
                    StdState2 = CType(Cls_StateList(ListCount2), ControlState)
                    If StdState2.Bln_Change = False Then
                        ' A recorded font of exactly 9pt follows the fixed ladder of 9, 11, 13 and
                        ' 14. Any other size is multiplied by the rate and returns to its recorded
                        ' size at STATE_NORMAL. For example, 12pt at STATE_LARGE gives 15.48pt,
                        ' while 9pt at STATE_MIDDLE gives 11 rather than 10.35.
                        If StdState2.StdFont.Size <> 9.0F Then
                            Select Case IntCls_StateStyle
                                Case NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                                    SngFontSize = StdState2.StdFont.Size
                                Case Else
                                    SngFontSize = StdState2.StdFont.Size * SngRate
                            End Select
                        Else
                            Select Case IntCls_StateStyle
                                Case NSD_CONTROL_STATE_STYLE.STATE_NORMAL
                                    SngFontSize = 9.0F
                                Case NSD_CONTROL_STATE_STYLE.STATE_MIDDLE
                                    SngFontSize = 11.0F
                                Case NSD_CONTROL_STATE_STYLE.STATE_LARGE
                                    SngFontSize = 13.0F
                                Case NSD_CONTROL_STATE_STYLE.STATE_SP_LARGE
                                    SngFontSize = 14.0F
                            End Select
                        End If
                        ' GetState adds parents before children, so this forward loop reaches each
                        ' parent first. The parent-first step in SetOneStateStyle then finds the
                        ' parent already marked.
                        SetOneStateStyle(StdState2, SngRate, SngFontSize)
                    End If
                Next
                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function

        ''' <summary>
        ''' 1コントロールのサイズとフォントを変更する(親を先に変更する)
        ''' </summary>
        ''' <param name="ClsRef_OneCtrl">対象のコントロール状況</param>
        ''' <param name="SngVal_Rate">倍率</param>
        ''' <param name="SngVal_FontSize">フォントサイズ</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function SetOneStateStyle(ByRef ClsRef_OneCtrl As ControlState, ByVal SngVal_Rate As Single, ByVal SngVal_FontSize As Single) As Boolean
            ' Applies one entry's scaled bounds and font. Called outside SetStateStyle, it relies
            ' on the Bln_Change flags left by the previous pass to decide whether a parent still
            ' needs handling.
            Dim RtnBln As Boolean = False
            Dim BlnNotFontChange As Boolean
            Dim StdCtrl As Control
            Dim ParentState As ControlState
            Dim BlnNotSizeChange As Boolean
            Dim ListCount As Integer
            Dim SngHeight As Single
            Dim SngLeft As Single
            Dim SngTop As Single
            Dim SngWidth As Single

            Try
                With ClsRef_OneCtrl
                    '   親を先に変更する
                    If .Int_ParentIndex <> -1 Then
                        ParentState = CType(Cls_StateList(.Int_ParentIndex), ControlState)
                        If ParentState.Bln_Change = False Then
                            SetOneStateStyle(ParentState, SngVal_Rate, SngVal_FontSize)
                        End If
                    End If

                    BlnNotFontChange = False
                    StdCtrl = .Ctrl
                    Try
                        BlnNotSizeChange = False
                        ' The loop does not stop at the first match. A control found in the list
                        ' keeps its bounds but still gets the new font. A control whose direct
                        ' parent is in the list keeps both bounds and font.
                        If Cls_NotSizeChangeCtrlList IsNot Nothing Then
                            For ListCount = 0 To Cls_NotSizeChangeCtrlList.Count - 1
                                If StdCtrl.Equals(Cls_NotSizeChangeCtrlList(ListCount)) Then
                                    BlnNotSizeChange = True
                                End If
                                If StdCtrl.Parent IsNot Nothing AndAlso StdCtrl.Parent.Equals(Cls_NotSizeChangeCtrlList(ListCount)) Then
                                    BlnNotSizeChange = True
                                    BlnNotFontChange = True
                                End If
                            Next
                        End If
                        If TypeOf StdCtrl Is MenuStrip Then
                            BlnNotSizeChange = True
                            BlnNotFontChange = True
                        End If
                        If BlnNotSizeChange = False Then
                            ' Every value is scaled from the original, not from the current
                            ' bounds. For example, Left 20, Top 40, Width 200 and Height 30 at
                            ' 1.29 give 26, 52, 258 and 39 after CInt.
                            SngTop = .Sng_Top * SngVal_Rate
                            SngLeft = .Sng_Left * SngVal_Rate
                            SngWidth = .Sng_Width * SngVal_Rate
                            SngHeight = .Sng_Height * SngVal_Rate
                            StdCtrl.SetBounds(CInt(SngLeft), CInt(SngTop), CInt(SngWidth), CInt(SngHeight), BoundsSpecified.All)
                            StdCtrl.Refresh()
                        End If
                        StdCtrl.Anchor = .Anchor
                    Catch ex As Exception

                    End Try

                    If BlnNotFontChange = False Then
                        ' The new Font carries only the recorded family and the chosen size, so it
                        ' is regular style. A ListBox's ItemHeight is set to the new font's height
                        ' so its rows fit the resized text.
                        StdCtrl.Font = New Font(.StdFont.FontFamily, SngVal_FontSize)
                        If TypeOf StdCtrl Is ListBox Then
                            CType(StdCtrl, ListBox).ItemHeight = StdCtrl.Font.Height
                        End If
                    End If
                    ' Marking the entry stops the outer loop and later parent-first checks from
                    ' resizing it a second time in the same pass.
                    .Bln_Change = True
                End With
                RtnBln = True
            Catch ex As Exception

            End Try
            Return (RtnBln)
        End Function

    End Class
End Class
