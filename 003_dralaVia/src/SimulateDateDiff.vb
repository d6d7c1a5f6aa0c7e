''' <summary>
''' Counts the units between two dates for a chosen interval, positive when dateTwo is later and
''' negative when it is earlier. Day, hour, minute, second and weekday truncate the elapsed
''' TimeSpan. Month, quarter and year subtract calendar fields and ignore the day of the month.
''' WeekOfYear first moves both dates back to the current culture's first day of the week and then
''' counts whole weeks between them.
''' </summary>
Friend Class SimulateDateDiff
    Public Enum DateInterval
        Day = 0
        DayOfYear = 1
        Hour = 2
        Minute = 3
        Month = 4
        Quarter = 5
        Second = 6
        Weekday = 7
        WeekOfYear = 8
        Year = 9
    End Enum

    Friend Shared Function DateDiff(ByVal intervalType As DateInterval, ByVal dateOne As Date, ByVal dateTwo As Date) As Long
        Dim yearOne As Integer
        Dim yearTwo As Integer
        Dim monthOne As Integer
        Dim monthTwo As Integer

        Select Case intervalType
            ' DayOfYear shares the plain elapsed-day count.
            Case DateInterval.Day, DateInterval.DayOfYear
                ' Math.Truncate cuts off the fraction toward zero rather than rounding: 1.5 days gives
                ' 1, and so does 1.9.
                Return CLng(Math.Truncate((dateTwo - dateOne).TotalDays))
            Case DateInterval.Hour
                Return CLng(Math.Truncate((dateTwo - dateOne).TotalHours))
            Case DateInterval.Minute
                Return CLng(Math.Truncate((dateTwo - dateOne).TotalMinutes))
            Case DateInterval.Month
                yearOne = dateOne.Year
                yearTwo = dateTwo.Year
                monthOne = dateOne.Month
                monthTwo = dateTwo.Month

                ' Only the year and month fields are used, so 31 Jan to 1 Feb of the same year
                ' gives (0*12)+(2-1)=1, though only one day passes.
                Return ((yearTwo - yearOne) * 12) + (monthTwo - monthOne)
            Case DateInterval.Quarter
                ' Division is floating point, so Ceiling maps months 1–3 to quarter 1, 4–6 to 2,
                ' and so on; May gives 5/3=1.67, which becomes 2.
                Dim quarterOne As Long = CLng(Math.Ceiling(dateOne.Month / 3))
                Dim quarterTwo As Long = CLng(Math.Ceiling(dateTwo.Month / 3))

                Return (4 * (dateTwo.Year - dateOne.Year)) + (quarterTwo - quarterOne)
            Case DateInterval.Second
                Return CLng(Math.Truncate((dateTwo - dateOne).TotalSeconds))
            Case DateInterval.Weekday
                ' Weekday counts whole elapsed weeks, so a 13-day span gives 1.
                Return CLng(Math.Truncate((dateTwo - dateOne).TotalDays / 7))
            Case DateInterval.WeekOfYear
                Dim tempDateOne As Date = dateOne
                Dim tempDateTwo As Date = dateTwo

                ' Each loop steps back at most six days, so both dates land on the start of their
                ' week.
                While tempDateTwo.DayOfWeek <> System.Globalization.DateTimeFormatInfo.CurrentInfo.FirstDayOfWeek
                    tempDateTwo = tempDateTwo.AddDays(-1)
                End While

                While tempDateOne.DayOfWeek <> System.Globalization.DateTimeFormatInfo.CurrentInfo.FirstDayOfWeek
                    tempDateOne = tempDateOne.AddDays(-1)
                End While

                ' Both dates keep their time of day. CLng rounds to the nearest whole number, so a
                ' time gap of under a day does not change the week count.
                Return CLng((tempDateTwo - tempDateOne).TotalDays / 7)
            Case DateInterval.Year
                ' Months are ignored: 31 Dec of one year to 1 Jan of the next gives 1.
                Return dateTwo.Year - dateOne.Year
        End Select

        ' A value outside the enum falls through to 0.
        Return 0
    End Function
End Class
