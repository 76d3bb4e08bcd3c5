Imports System.Globalization

''' <summary>
''' 日付の書式変換（和暦対応）
''' </summary>
Public Class NSDDate

#Region "日付書式"

    ''' <summary>
    ''' 日付を指定書式の文字列にする
    ''' </summary>
    ''' <param name="StrVal_Format">
    ''' 書式。先頭が「和暦」の場合は和暦で変換する（gg:元号漢字 例 令和、B:元号英字 例 R、yy:元号の年2桁）。
    ''' 例 "和暦yyMMdd"→"070130"、"和暦ByyMMdd"→"R070130"、"和暦ggyyMMdd"→"令和070130"。
    ''' それ以外は西暦の書式（"yyyyMMdd"、"yyyy/MM/dd" 等）。
    ''' </param>
    ''' <param name="DateVal_Day">日付</param>
    ''' <returns>変換した文字列。未入力日付(Date.MinValue)、和暦にできない日付、エラーの場合は""</returns>
    Public Function GetDay_DateFormat(ByVal StrVal_Format As String, ByVal DateVal_Day As Date) As String
        ' Every early Exit Try and the Catch leave this empty, so the caller gets "" for
        ' Date.MinValue, for an era outside the five handled, or for any exception, such as a
        ' Nothing format failing at StartsWith.
        Dim StrRet As String = ""
        Try
            '未入力の日付
            If DateVal_Day = Date.MinValue Then Exit Try

            ' Only a format that starts exactly with the era prefix takes the Japanese-era path;
            ' any other format is a plain custom format under the invariant culture, so the
            ' slashes in "yyyy/MM/dd" come out as slashes.
            If StrVal_Format.StartsWith(StrCstCls_Wareki) = False Then
                '西暦（区切り文字は書式どおり）
                StrRet = DateVal_Day.ToString(StrVal_Format, CultureInfo.InvariantCulture)
                Exit Try
            End If

            '和暦：元号と元号の年を求める（明治以前は例外となり""を返す）
            Dim ClsLoc_Calendar As New JapaneseCalendar
            ' JapaneseCalendar throws for days before its supported Meiji range, and the Catch
            ' turns that into ""; GetEra numbers the eras from 1 for Meiji upward, as matched
            ' below.
            Dim IntLoc_Era As Integer = ClsLoc_Calendar.GetEra(DateVal_Day)
            ' GetYear gives the year within the era, so a day in Reiwa 7 yields 7, which is later
            ' printed as "07".
            Dim IntLoc_EraYear As Integer = ClsLoc_Calendar.GetYear(DateVal_Day)
            Dim StrLoc_EraName As String = Nothing
            Dim StrLoc_EraLetter As String = Nothing
            Select Case IntLoc_Era
                Case 1
                    StrLoc_EraName = "明治" : StrLoc_EraLetter = "M"
                Case 2
                    StrLoc_EraName = "大正" : StrLoc_EraLetter = "T"
                Case 3
                    StrLoc_EraName = "昭和" : StrLoc_EraLetter = "S"
                Case 4
                    StrLoc_EraName = "平成" : StrLoc_EraLetter = "H"
                Case 5
                    StrLoc_EraName = "令和" : StrLoc_EraLetter = "R"
                Case Else
                    ' An era number above 5 has no name or letter here, so the result stays "".
                    Exit Try
            End Select

            '元号部分は文字列リテラルにして、残り(月日等)は日付の書式で変換する
            Dim StrLoc_Format As String = StrVal_Format.Substring(StrCstCls_Wareki.Length)
            Dim SbLoc_Format As New System.Text.StringBuilder
            Dim IntLoc_Idx As Integer = 0
            ' Era tokens become quoted literals so that Date.ToString prints them as they are and
            ' never reads yy as the Gregorian year; the two-character tokens are tested before the
            ' single B. Trace for a Reiwa 7 day: "ByyMMdd" becomes 'R''07'MMdd, which formats as
            ' R07 followed by the month and day.
            Do While IntLoc_Idx < StrLoc_Format.Length
                If String.CompareOrdinal(StrLoc_Format, IntLoc_Idx, "gg", 0, 2) = 0 Then
                    SbLoc_Format.Append("'" & StrLoc_EraName & "'")
                    IntLoc_Idx += 2
                ElseIf String.CompareOrdinal(StrLoc_Format, IntLoc_Idx, "yy", 0, 2) = 0 Then
                    SbLoc_Format.Append("'" & IntLoc_EraYear.ToString("00") & "'")
                    IntLoc_Idx += 2
                ElseIf StrLoc_Format.Chars(IntLoc_Idx) = "B"c Then
                    SbLoc_Format.Append("'" & StrLoc_EraLetter & "'")
                    IntLoc_Idx += 1
                Else
                    ' Everything else, including MM and dd, is left for Date.ToString to read as
                    ' custom format characters.
                    SbLoc_Format.Append(StrLoc_Format.Chars(IntLoc_Idx))
                    IntLoc_Idx += 1
                End If
            Loop

            ' Under the invariant culture the month and day come from the Gregorian calendar; only
            ' the era text and era year were substituted.
            StrRet = DateVal_Day.ToString(SbLoc_Format.ToString(), CultureInfo.InvariantCulture)

        Catch ex As Exception
            StrRet = ""
        End Try
        Return StrRet
    End Function

    ''' <summary>
    ''' 日付を指定書式の文字列にする（引数の順番違い。書式はGetDay_DateFormatと同じ）
    ''' </summary>
    ''' <param name="DateVal_Day">日付</param>
    ''' <param name="StrVal_Format">書式</param>
    Public Function DateFormat(ByVal DateVal_Day As Date, ByVal StrVal_Format As String) As String
        Return GetDay_DateFormat(StrVal_Format, DateVal_Day)
    End Function

    '和暦書式の先頭文字
    Private Const StrCstCls_Wareki As String = "和暦"

#End Region

#Region "日付の差"

    ''' <summary>
    ''' 日付の差を求める
    ''' </summary>
    Public Class NSDDateDiff

        ''' <summary>
        ''' 日付の差（Date2 - Date1）を返す
        ''' </summary>
        ''' <param name="IntVal_Interval">単位</param>
        ''' <param name="DateVal_Date1">日付1</param>
        ''' <param name="DateVal_Date2">日付2</param>
        ''' <param name="IntVal_DayOfWeek">週の最初の曜日</param>
        ''' <param name="IntVal_WeekOfYear">年の最初の週</param>
        ''' <returns>
        ''' 日単位(Day,DayOfYear)は時刻を見ずに日付の境界を数える（例 1/1 23:00 → 1/2 01:00 は 1）。
        ''' それ以外の単位は Microsoft.VisualBasic の DateDiff と同じ。エラーの場合は 0
        ''' </returns>
        Public Function DateDiff(ByVal IntVal_Interval As DateInterval, ByVal DateVal_Date1 As Date, ByVal DateVal_Date2 As Date, _
                                 ByVal IntVal_DayOfWeek As FirstDayOfWeek, ByVal IntVal_WeekOfYear As FirstWeekOfYear) As Long
            Dim LngRet As Long = 0
            Try
                Select Case IntVal_Interval
                    ' Truncating both values with .Date counts calendar-day boundaries. The
                    ' difference of two midnights is a whole number of days, so CLng is exact, and
                    ' the result is negative when Date2 is the earlier day.
                    Case DateInterval.Day, DateInterval.DayOfYear
                        LngRet = CLng((DateVal_Date2.Date - DateVal_Date1.Date).TotalDays)
                    Case Else
                        ' Every other interval, including WeekOfYear, goes to the Visual Basic
                        ' DateDiff with both week settings passed through unchanged.
                        LngRet = Microsoft.VisualBasic.DateAndTime.DateDiff(IntVal_Interval, DateVal_Date1, DateVal_Date2, IntVal_DayOfWeek, IntVal_WeekOfYear)
                End Select
            Catch ex As Exception
                ' An exception yields 0, which the caller cannot tell apart from a real zero
                ' difference.
                LngRet = 0
            End Try
            Return LngRet
        End Function

    End Class

#End Region

End Class
