' Date helpers for formatting, parsing, comparing and diffing date values; most of them save the
' calling thread's culture, switch it to the invariant culture (or one the caller passes in) for
' one conversion, and restore it in a Finally block. Exceptions are caught and discarded, so a
' failed call returns Nothing, the default Date, zero or False rather than throwing.
' GetDayformatInfo lists the format strings offered to callers, and GetDay_DateFormat turns one of
' them into text, routing Japanese-era entries through a ja-JP culture with JapaneseCalendar and
' the culture-taking DateFormat overload. The partial NSDDataFile part only adds a delegate
' signature for writing one block to data files.
Option Strict On
Option Explicit On
Option Infer Off

Partial Public Class NSDDataFile
    Implements IDisposable


    ''' <summary>
    ''' 1ブロックのデータファイルへの書き込みを実行する
    ''' </summary>
    ''' <param name="ClsRef_Class">保持するデータ</param>
    ''' <param name="IntVal_FileNo">書き込み先のファイル(キー除く、複数指定可能)</param>
    ''' <param name="Int64Ref_WriteRecodeNo">書き込みが発生したブロックの上書き済み件数(ロック処理をファイル書き込み時に実行する場合有効)</param>
    ''' <returns>ロック処理をファイル書き込み時に実行するで失敗したファイルが存在した場合 True</returns>
    Public Delegate Function WriteOneBlockDataFile(ByRef ClsRef_Class() As Object, ByVal IntVal_FileNo() As NSD_FILE_NO, ByRef Int64Ref_WriteRecodeNo As Long) As Boolean

End Class

''' <summary>
''' The class has no fields, so calls share no state; the culture switch changes only the calling
''' thread's CurrentCulture, and only until the method's Finally block runs.
''' </summary>
Public Class NSDDate

    ''' <summary>
    ''' 日付部(Date型)を指定のフォーマットに変換する
    ''' </summary>
    ''' <param name="DateVal_Day">日時</param>
    ''' <param name="StrVal_Format">変換フォーマット書式</param>
    ''' <returns>変換後の日時文字列</returns>
    Public Function DateFormat(ByVal DateVal_Day As Date,
                              ByVal StrVal_Format As String) As String

        Dim StrL_Culture As Globalization.CultureInfo = Nothing
        Dim StrL_Ret As String = Nothing
        ' The culture is saved before the switch so that the Finally block can put it back.
        StrL_Culture = Globalization.CultureInfo.CurrentCulture()

        Try

            ' With the invariant culture, "/" and ":" in the format give "/" and ":", and "tt"
            ' gives AM/PM, whatever the user's regional settings are.
            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture

            ' Format uses the thread's current culture, which is invariant at this point; for
            ' example, a time of 14:05 formatted with "HH:mm" gives "14:05".
            StrL_Ret = Format(DateVal_Day, StrVal_Format)

        Catch ex As Exception

        Finally
            ' Finally runs on both success and exception, so the thread never stays on the
            ' invariant culture after this call returns.
            System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
        End Try

        ' On an exception StrL_Ret was never assigned, so the caller gets Nothing.
        DateFormat = StrL_Ret
        StrL_Ret = Nothing
        StrL_Culture = Nothing

    End Function
    ''' <summary>
    ''' 日付型文字列(String型)を指定のフォーマットに変換する
    ''' </summary>
    ''' <param name="StrVal_Day">日時</param>
    ''' <param name="StrVal_Format">変換フォーマット書式</param>
    ''' <returns>変換後の日時文字列</returns>
    Public Function DateFormat(ByVal StrVal_Day As String,
                              ByVal StrVal_Format As String) As String

        Dim StrL_Culture As Globalization.CultureInfo = Nothing
        Dim StrL_Ret As String = Nothing
        StrL_Culture = Globalization.CultureInfo.CurrentCulture()

        Try

            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture

            ' The string is parsed under the invariant culture too, so it must be in a form that
            ' culture accepts; an unparseable string throws, which is caught, and the result is
            ' Nothing.
            StrL_Ret = Format(Convert.ToDateTime(StrVal_Day), StrVal_Format)

        Catch ex As Exception

        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
        End Try

        DateFormat = StrL_Ret
        StrL_Ret = Nothing
        StrL_Culture = Nothing

    End Function

    ''' <summary>
    ''' 日付部(Date型)を指定のフォーマットに変換する(カルチャー指定)
    ''' </summary>
    ''' <param name="DateVal_Day">日時</param>
    ''' <param name="StrVal_Format">変換フォーマット書式</param>
    ''' <param name="Val_CInfo">書式処理に使用するカルチャー</param>
    ''' <returns>変換後の日時文字列</returns>
    Public Function DateFormat(ByVal DateVal_Day As Date,
                               ByVal StrVal_Format As String,
                               ByVal Val_CInfo As Globalization.CultureInfo) As String

        Dim StrL_Culture As Globalization.CultureInfo = Nothing
        Dim StrL_Ret As String = Nothing

        StrL_Culture = Globalization.CultureInfo.CurrentCulture()

        Try

            ' The caller's culture controls era names and calendar here; GetDay_DateFormat passes
            ' a ja-JP culture whose calendar is JapaneseCalendar, so "gg" gives the era name and
            ' "yy" the year within that era.
            System.Threading.Thread.CurrentThread.CurrentCulture = Val_CInfo

            StrL_Ret = Format(DateVal_Day, StrVal_Format)

        Catch ex As Exception

        Finally

            System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
        End Try

        ' On an exception the result is Nothing.
        DateFormat = StrL_Ret
        StrL_Ret = Nothing
        StrL_Culture = Nothing

    End Function

    ''' <summary>
    ''' 日付型文字列(String型)をDate型として取得する
    ''' </summary>
    ''' <param name="StrVal_DateTime">日時</param>
    ''' <returns>取得したDate型の値</returns>
    Public Function GetDateTime(ByVal StrVal_DateTime As String) As Date

        Dim DateL_ConvertDate As Date
        Dim StrL_Culture As Globalization.CultureInfo = Nothing
        ' Nothing is the default Date value, which is what is returned if parsing fails;
        ' IsNothingDate detects that value.
        DateL_ConvertDate = Nothing

        StrL_Culture = Globalization.CultureInfo.CurrentCulture()

        Try

            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture

            ' CDate parses under the invariant culture set above, so a month-first or year-first
            ' string is expected rather than the user's local layout.
            DateL_ConvertDate = CDate(StrVal_DateTime)

        Catch ex As Exception

        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
        End Try

        GetDateTime = DateL_ConvertDate
        DateL_ConvertDate = Nothing
        StrL_Culture = Nothing

    End Function

    ''' <summary>
    ''' 指定されたDate型の値から、日付部のみを取得する
    ''' </summary>
    ''' <param name="DateVal_DateTime">変換対象のDate型の値</param>
    ''' <returns>変換後のDate型の値</returns>
    ''' <remarks>変換不可能な値が指定された場合、Nothing(DateVal_DateTimeは参照渡しでない為)</remarks>
    Public Function GetDateOnly(ByVal DateVal_DateTime As Date) As Date

        Dim StrL_ConvetDate As String = Nothing
        Dim StrL_Culture As Globalization.CultureInfo = Nothing
        Dim DateL_ConvertDate As Date
        DateL_ConvertDate = Nothing
        StrL_Culture = Globalization.CultureInfo.CurrentCulture()

        Try

            System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture

            ' Writing the value as "yyyy/MM/dd" and parsing it back drops the time part; a value
            ' at 14:30 on some day comes back at 00:00 on the same day.
            StrL_ConvetDate = Format(DateVal_DateTime, "yyyy/MM/dd")
            ' The string was produced under the same invariant culture, so the parse reads it back
            ' in the same layout.
            DateL_ConvertDate = Convert.ToDateTime(StrL_ConvetDate)

        Catch ex As Exception

        Finally
            System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
        End Try

        ' If either step throws, the default Date is returned instead of the input.
        GetDateOnly = DateL_ConvertDate
        DateL_ConvertDate = Nothing
        StrL_Culture = Nothing
        StrL_ConvetDate = Nothing

    End Function

    ''' <summary>
    ''' 指定値が「0001/01/01 00:00:00」であるか判定します
    ''' </summary>
    ''' <param name="DateVal_Day">判定対象の日時</param>
    ''' <returns>True:指定値が初期値である場合に返されます False:初期値でない、または例外が発生した</returns>
    Public Function IsNothingDate(ByVal DateVal_Day As Date) As Boolean

        Dim BlnL_ret As Boolean = False

        Try

            ' Nothing converts to the default Date here, so this is True only for the exact
            ' default value, including a zero time part.
            BlnL_ret = Date.Equals(Nothing, DateVal_Day)
        Catch ex As Exception

        End Try

        IsNothingDate = BlnL_ret
        BlnL_ret = False
    End Function


    ''' <summary>
    ''' 取得可能な値群を取得する(Date)
    ''' </summary>
    ''' <param name="ClsRef_List">値群</param>
    Public Function GetDayformatInfo(ByRef ClsRef_List As ArrayList) As Boolean

        Dim BlnL_ret As Boolean = False

        Try


            ' Passing the list ByRef lets the method create one when the caller passes Nothing.
            If ClsRef_List Is Nothing Then
                ClsRef_List = New ArrayList
            End If

            With ClsRef_List
                '解放
                If .Count <> 0 Then .Clear()

                ' There are 48 entries, in four groups of twelve: four-digit year, two-digit year,
                ' 和暦A and 和暦B; each group has date only, 24-hour "HH:mm", and 12-hour "tthh:mm"
                ' with an AM/PM designator.
                .Add("yyyy/MM/dd")
                .Add("yyyy/M/d")
                .Add("yyyy-MM-dd")
                .Add("yyyy-M-d")

                .Add("yyyy/MM/dd HH:mm")
                .Add("yyyy-MM-dd HH:mm")
                .Add("yyyy/M/d HH:mm")
                .Add("yyyy-M-d HH:mm")

                ' "tt" is the AM/PM designator, so it depends on the culture used when formatting;
                ' under the invariant culture it gives AM or PM.
                .Add("yyyy/MM/dd tthh:mm")
                .Add("yyyy-MM-dd tthh:mm")
                .Add("yyyy/M/d tthh:mm")
                .Add("yyyy-M-d tthh:mm")

                .Add("yy/MM/dd")
                .Add("yy/M/d")
                .Add("yy-MM-dd")
                .Add("yy-M-d")

                .Add("yy/MM/dd HH:mm")
                .Add("yy-MM-dd HH:mm")
                .Add("yy/M/d HH:mm")
                .Add("yy-M-d HH:mm")

                .Add("yy/MM/dd tthh:mm")
                .Add("yy-MM-dd tthh:mm")
                .Add("yy/M/d tthh:mm")
                .Add("yy-M-d tthh:mm")

                ' Entries with the 和暦 prefix are not plain .NET formats; GetDay_DateFormat strips
                ' the prefix and formats with a Japanese-calendar culture, where "gg" gives the
                ' era name.
                .Add("和暦A ggyy/MM/dd")
                .Add("和暦A ggyy/M/d")
                .Add("和暦A ggyy-MM-dd")
                .Add("和暦A ggyy-M-d")

                .Add("和暦A ggyy/MM/dd HH:mm")
                .Add("和暦A ggyy-MM-dd HH:mm")
                .Add("和暦A ggyy/M/d HH:mm")
                .Add("和暦A ggyy-M-d HH:mm")

                .Add("和暦A ggyy/MM/dd tthh:mm")
                .Add("和暦A ggyy-MM-dd tthh:mm")
                .Add("和暦A ggyy/M/d tthh:mm")
                .Add("和暦A ggyy-M-d tthh:mm")

                ' 和暦B uses the same formats as 和暦A, but GetDay_DateFormat then replaces each full
                ' era name with its one-letter initial.
                .Add("和暦B ggyy/MM/dd")
                .Add("和暦B ggyy/M/d")
                .Add("和暦B ggyy-MM-dd")
                .Add("和暦B ggyy-M-d")

                .Add("和暦B ggyy/MM/dd HH:mm")
                .Add("和暦B ggyy-MM-dd HH:mm")
                .Add("和暦B ggyy/M/d HH:mm")
                .Add("和暦B ggyy-M-d HH:mm")

                .Add("和暦B ggyy/MM/dd tthh:mm")
                .Add("和暦B ggyy-MM-dd tthh:mm")
                .Add("和暦B ggyy/M/d tthh:mm")
                .Add("和暦B ggyy-M-d tthh:mm")

            End With

            ' True is returned only when all entries were added.
            BlnL_ret = True

        Catch ex As Exception

        End Try

        GetDayformatInfo = BlnL_ret
        BlnL_ret = False

    End Function

    ''' <summary>
    ''' 日時を日付部のみの文字列に変換する
    ''' </summary>
    ''' <param name="StrVal_FormatString">日付部の文字列</param>
    ''' <param name="DateVal_Day">日付部のみのDate型</param>
    ''' <returns>対象データが存在しない場合は長さ0の文字列</returns>
    Public Function GetDay_DateFormat(ByVal StrVal_FormatString As String, ByVal DateVal_Day As Date) As String

        Dim StrL_RetDay As String = Nothing

        Try

            '和暦指定がある場合、一度渡すフォーマット形式から呼び出しモードを和暦に切り換える
            If StrVal_FormatString.StartsWith("和暦") Then

                ' Removing two characters drops the "和暦" prefix and keeps everything after it.
                ' The offered list's entries also carry a style letter and a space ("和暦A ",
                ' "和暦B "), which are dropped too.
                ' A format string of Nothing makes StartsWith throw, which is caught, so the
                ' result is Nothing.
                Dim StrL_FormatString As String = Nothing

                '日付に関する書式と、カレンダー設定のための値に分ける
                StrL_FormatString = StrVal_FormatString.Substring(2)
                ' For example, "和暦B ggyy/M/d" becomes "B ggyy/M/d" after the first Substring, and
                ' then "ggyy/M/d" here.
                If StrL_FormatString.StartsWith("A ") OrElse StrL_FormatString.StartsWith("B ") Then StrL_FormatString = StrL_FormatString.Substring(2)

                'カルチャー設定作成
                Dim L_JapaneseCultureInfo As New Globalization.CultureInfo("ja-JP", True)
                '和暦を設定するためのカレンダーをセット
                L_JapaneseCultureInfo.DateTimeFormat.Calendar = New Globalization.JapaneseCalendar

                ' The culture is passed in rather than set here, because that DateFormat overload
                ' saves and restores the thread culture itself.
                StrL_RetDay = DateFormat(DateVal_Day, StrL_FormatString, L_JapaneseCultureInfo)

                '和暦(略)が指定してあった場合。
                If StrVal_FormatString.StartsWith("和暦B") Then
                    ' Only these five era names are shortened; an era name not listed here stays
                    ' in full in the output.
                    StrL_RetDay = StrL_RetDay.Replace("令和", "R")
                    StrL_RetDay = StrL_RetDay.Replace("平成", "H")
                    StrL_RetDay = StrL_RetDay.Replace("昭和", "S")
                    StrL_RetDay = StrL_RetDay.Replace("大正", "T")
                    StrL_RetDay = StrL_RetDay.Replace("明治", "M")
                End If

            Else
                ' Formats without the 和暦 prefix are formatted under the invariant culture.
                StrL_RetDay = DateFormat(DateVal_Day, StrVal_FormatString)
            End If

        Catch ex As Exception

        End Try

        ' If anything above threw, including StartsWith on a Nothing format, the result is
        ' Nothing.
        GetDay_DateFormat = StrL_RetDay
        StrL_RetDay = Nothing

    End Function
    ''' <summary>
    ''' 2つの日時の差分を"間隔"として計算(差分の名称を設定)
    ''' </summary>
    ''' <remarks>return値の単位は"間隔"</remarks>
    Public Class NSDDateDiff

        ''' <summary>
        ''' 2つの日時の差分を"間隔"として計算
        ''' </summary>
        ''' <param name="Val_Interval">
        ''' <para>計算する差分(時間単位)のDateInterval値(列挙体)</para>
        ''' <para>DateInterval 列挙体</para>
        ''' <para>yyyy  年 </para>
        ''' <para>q  四半期</para>
        ''' <para>m  月</para>
        ''' <para>y  その年の第何日か</para>
        ''' <para>d  日</para>
        ''' <para>w  週の曜日</para>
        ''' <para>ww  その年の第何週か</para>
        ''' <para>h  時</para>
        ''' <para>n  分</para>
        ''' <para>s  秒</para>
        ''' </param>
        ''' <param name="Val_Date1">計算対象の基準となる日付(出力例の日付1に該当)</param>
        ''' <param name="Val_Date2">計算対象の日付(出力例の日付2に該当)</param>
        ''' <param name="Val_DayOfWeek">週の初めがどの曜日であると仮定するか(初期値:日曜日)</param>
        ''' <param name="Val_WeekOfYear">1 年の最初の週はどの週であると仮定するか(初期値:最初の週)</param>
        ''' <returns>差分値(引数Val_Interval値に依存)</returns>
        ''' <remarks>return値の単位は"間隔"</remarks>
        Public Overloads Function DateDiff(ByVal Val_Interval As DateInterval, ByVal Val_Date1 As Date, ByVal Val_Date2 As Date,
                            Optional ByVal Val_DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday,
                            Optional ByVal Val_WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As Long
            Dim LngL_Ret As Long = 0
            Dim L_CultureInfo As Globalization.CultureInfo = Nothing

            L_CultureInfo = Globalization.CultureInfo.CurrentCulture()
            Try

                ' The invariant culture is set while DateDiff runs, in the same way as the NSDDate
                ' methods.
                System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture

                ' An invalid interval or an out-of-range result throws, which is caught; the
                ' method then returns 0, the same value as two dates with no difference.
                LngL_Ret = DateAndTime.DateDiff(Val_Interval, Val_Date1, Val_Date2, Val_DayOfWeek, Val_WeekOfYear)


            Catch ex As Exception


            Finally

                System.Threading.Thread.CurrentThread.CurrentCulture = L_CultureInfo

            End Try

            Return LngL_Ret
        End Function

        ''' <summary>
        ''' 2つの日時の差分を"間隔"として計算
        ''' </summary>
        ''' <param name="Val_Interval">
        ''' <para>計算する差分(時間単位)の文字列</para>
        ''' <para>yyyy  年 </para>
        ''' <para>q  四半期</para>
        ''' <para>m  月</para>
        ''' <para>y  その年の第何日か</para>
        ''' <para>d  日</para>
        ''' <para>w  週の曜日</para>
        ''' <para>ww  その年の第何週か</para>
        ''' <para>h  時</para>
        ''' <para>n  分</para>
        ''' <para>s  秒</para>
        ''' </param>
        ''' <param name="Val_Date1">計算対象の基準となる日付(出力例の日付1に該当)</param>
        ''' <param name="Val_Date2">計算対象の日付(出力例の日付2に該当)</param>
        ''' <param name="Val_DayOfWeek">週の初めがどの曜日であると仮定するか(初期値:日曜日)</param>
        ''' <param name="Val_WeekOfYear">1 年の最初の週はどの週であると仮定するか(初期値:最初の週)</param>
        ''' <returns>差分値(引数Val_Interval値に依存)</returns>
        ''' <remarks>return値の単位は"間隔"</remarks>
        Public Overloads Function DateDiff(ByVal Val_Interval As String, ByVal Val_Date1 As Object, ByVal Val_Date2 As Object,
                            Optional ByVal Val_DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday,
                            Optional ByVal Val_WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As Long
            Dim LngL_Ret As Long = 0
            Dim L_CultureInfo As Globalization.CultureInfo = Nothing

            L_CultureInfo = Globalization.CultureInfo.CurrentCulture()
            Try

                System.Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture

                ' Val_Interval is one of the letter codes from the doc comment, for example "d"
                ' for days; Object arguments that are strings are converted to dates under the
                ' invariant culture, and if conversion fails the result is 0.
                LngL_Ret = DateAndTime.DateDiff(Val_Interval, Val_Date1, Val_Date2, Val_DayOfWeek, Val_WeekOfYear)


            Catch ex As Exception


            Finally

                System.Threading.Thread.CurrentThread.CurrentCulture = L_CultureInfo

            End Try

            Return LngL_Ret
        End Function

    End Class

    ''' <summary>
    ''' 日付のコピー
    ''' </summary>
    Public Class NSDDateCopy

        ''' <summary>
        ''' オブジェクトの値型をコピーする
        ''' </summary>
        ''' <param name="DateVal_Source">コピー元</param>
        ''' <param name="DateRef_Destination">コピー先(参照渡し)</param>
        ''' <returns>True:コピーされた False:コピー中に例外が発生</returns>
        Public Function DateCopy(ByVal DateVal_Source As Object, ByRef DateRef_Destination As Object) As Boolean

            Dim BlnL_ret As Boolean = False

            Dim StrL_Culture As System.Globalization.CultureInfo = Nothing
            StrL_Culture = System.Globalization.CultureInfo.CurrentCulture()

            Try

                System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

                'コピー実施
                DateRef_Destination = DateVal_Source
                ' True means the reference or boxed value was assigned to the ByRef destination.
                BlnL_ret = True

            Catch ex As Exception

                ' False is returned only when the assignment throws.
                BlnL_ret = False

            Finally
                System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
            End Try

            DateCopy = BlnL_ret
            BlnL_ret = Nothing
            StrL_Culture = Nothing

        End Function

    End Class

    ''' <summary>
    ''' 日付の比較
    ''' </summary>
    Public Class NSDDateCheck

        ''' <summary>
        ''' 日付の同一
        ''' </summary>
        ''' <param name="DateVal_Source1">比較用値 (1)</param>
        ''' <param name="DateVal_Source2">比較用値 (2)</param>
        ''' <returns>True:同一である False:異なる/(1)と(2)に例外が発生している場合に返されます</returns>
        Public Function DateEqual(ByVal DateVal_Source1 As Object, ByVal DateVal_Source2 As Object) As Boolean

            Dim BlnL_ret As Boolean = False

            Dim StrL_Culture As System.Globalization.CultureInfo = Nothing
            StrL_Culture = System.Globalization.CultureInfo.CurrentCulture()

            Try

                System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture

                '比較
                Dim L_Date1 As Date = CDate(DateVal_Source1)
                Dim L_Date2 As Date = CDate(DateVal_Source2)

                ' The comparison is down to 100-nanosecond ticks ("fffffff"); the string holds no
                ' DateTimeKind, so two values that differ only in Kind are reported as equal.
                If Format(L_Date1, "yyyy/MM/dd HH:mm:ss:fffffff") = Format(L_Date2, "yyyy/MM/dd HH:mm:ss:fffffff") Then
                    BlnL_ret = True
                End If

            Catch ex As Exception

                BlnL_ret = False

            Finally
                System.Threading.Thread.CurrentThread.CurrentCulture = StrL_Culture
            End Try

            DateEqual = BlnL_ret
            BlnL_ret = Nothing
            StrL_Culture = Nothing

        End Function

    End Class

End Class
