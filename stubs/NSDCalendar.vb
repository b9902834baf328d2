' Stand-in for the maker's library NSDCalendar (NSDCalendar.dll): a month calendar that reports a
' double-clicked date, and the date formatter the print code uses. Written from the callers
' (Dialog_Calender, the NSDTextBox date fields, CYRIBEXDenpyouPrint); only the members they use.
Namespace NSDCalendar

    ''' <summary>日付の書式変換</summary>
    Public Class NSDDate

        ''' <summary>日時を書式の文字列にする（カルチャに依らず "/" 区切り）</summary>
        Public Function DateFormat(ByVal DateVal_Day As Date, ByVal StrVal_Format As String) As String
            Try
                Return DateVal_Day.ToString(StrVal_Format, Globalization.CultureInfo.InvariantCulture)
            Catch ex As FormatException
                Return Nothing
            End Try
        End Function

    End Class

    Namespace NSDCalendar

        ''' <summary>日付をダブルクリックすると Event_DoubleClick を上げる月カレンダー</summary>
        Public Class NSDMonthCalendar
            Inherits MonthCalendar

            ''' <summary>日付のダブルクリック。e は選んだ日付の DateRangeEventArgs</summary>
            Public Event Event_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)

            Private mLastClick As Date = Date.MinValue
            Private mLastDate As Date = Date.MinValue

            Public Sub New()
                MaxSelectionCount = 1
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                MyBase.OnMouseDown(e)
                If e.Button <> MouseButtons.Left Then Exit Sub
                Dim Hit As HitTestInfo = HitTest(e.Location)
                If Hit.HitArea <> HitArea.Date Then
                    mLastClick = Date.MinValue
                    Exit Sub
                End If
                Dim NowClick As Date = Date.Now
                If e.Clicks >= 2 OrElse
                   (Hit.Time.Date = mLastDate AndAlso
                    (NowClick - mLastClick).TotalMilliseconds <= SystemInformation.DoubleClickTime) Then
                    mLastClick = Date.MinValue
                    OnDateDoubleClick(Hit.Time.Date)
                Else
                    mLastClick = NowClick
                    mLastDate = Hit.Time.Date
                End If
            End Sub

            ''' <summary>日付を選んで Event_DoubleClick を上げる</summary>
            Private Sub OnDateDoubleClick(ByVal DateVal_Day As Date)
                SetDate(DateVal_Day)
                RaiseEvent Event_DoubleClick(Me, New DateRangeEventArgs(DateVal_Day, DateVal_Day))
            End Sub

        End Class

    End Namespace

End Namespace
