Imports Infragistics.Win.UltraWinSchedule
Imports System.ComponentModel
Imports System.Globalization


Friend Class Utilities
#Region "Constants"

    ''' <summary>
    ''' These are the numeric format strings for zero, one and two decimal places.
    ''' </summary>
    Private Const FORMAT_F0 As String = "f0"
    Private Const FORMAT_F1 As String = "f1"
    Private Const FORMAT_F2 As String = "f2"

#End Region ' "Constants"

#Region "Globalization"
    ''' <summary>
    ''' Liefert das vom System verwendete TimeFormat (mit oder ohne Sekunden, 12- oder 24-Stundenformat).
    ''' </summary>
    ''' <value></value>
    Friend Shared ReadOnly Property TimeFormatString() As String
        Get
            Dim timeFormatStr As String = CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern

            ' Die Sekunden aus dem TimetFormatString entfernen.
            ' Dazu konvertieren wir die Einsressiob ":ss" in einen leeren String.
            timeFormatStr = timeFormatStr.Replace(":s", String.Empty)
            ' ":s" is removed first and then any remaining "s". For example, "HH:mm:ss" becomes
            ' "HH:mms" and then "HH:mm".
            timeFormatStr = timeFormatStr.Replace("s", String.Empty)

            Return timeFormatStr
        End Get
    End Property

    ''' <summary>
    ''' Liefert die Anzahl der Tage, die der aktuelle Monat hat.
    ''' </summary>
    ''' <param name="theDate"></param>
    ''' <returns></returns>
    Friend Shared Function GetTotalNumberOfDaysInMonth(ByVal theDate As Date) As Integer
        ' The Gregorian calendar is used no matter which calendar the culture uses, so a leap-year
        ' February gives 29.
        Dim gc As New GregorianCalendar

        Return gc.GetDaysInMonth(theDate.Year, theDate.Month)
    End Function

    ''' <summary>
    ''' Holt die Namen der Wochentage
    ''' </summary>
    ''' <value></value>
    Friend Shared ReadOnly Property DaysOfWeek() As String()
        Get
            ' Get names of days.
            Return CultureInfo.CurrentCulture.DateTimeFormat.DayNames
        End Get
    End Property

    ''' <summary>
    ''' Hollt den Namen der Monate
    ''' </summary>
    ''' <value></value>
    Friend Shared ReadOnly Property MonthsOfYear() As String()
        Get
            ' MonthNames has 13 entries, and the last one is empty for 12-month calendars, so only
            ' the first twelve are copied.
            Dim monthNames(11) As String
            Dim cultureMonthNames() As String = CultureInfo.CurrentCulture.DateTimeFormat.MonthNames

            Dim i As Integer = 0
            Do
                monthNames(i) = cultureMonthNames(i)
                i += 1
            Loop While i <= 11
            Return monthNames
        End Get
    End Property
#End Region ' ' Globalization

#Region "FormatTimeSpan"
    ''' <summary>
    ''' Formatiert dei TimeSpan in einem String fuer eine bessere Lesbarkeit.
    ''' </summary>
    ''' <param name="timeSpan"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function FormatTimeSpan(ByVal timeSpan As TimeSpan, ByVal encloseInParentheses As Boolean) As String
        Dim minutes As Double = timeSpan.TotalMinutes
        Dim hours As Double = Math.Abs(timeSpan.TotalHours)
        Dim days As Double = Math.Abs(timeSpan.TotalDays)
        Dim weeks As Double = Math.Abs(days / 7)
        Dim months As Double = Math.Abs(days / 30)

        Dim name As String = String.Empty

        'Wenn Gesamt Minuten = 0 dann setzen wir den name = 0 Minuten
        If minutes = 0 Then
            name = "0 " & My.Resources.Resources.Minute
        End If

        ' Units are tried from largest to smallest, and the first one whose value is at least 1
        ' and a whole, half or quarter number is used. For example, 14 days gives "2 Woche" plus
        ' the plural suffix, and 90 minutes gives hours = 1.5 with one decimal.
        Dim formatSpecifier As String = FORMAT_F0
        If IsFormattable(months, formatSpecifier) Then
            name = months.ToString(formatSpecifier) & " " & My.Resources.Resources.Monat
            If months > 1 Then
                name = name & My.Resources.Resources.n
            End If
        ElseIf IsFormattable(weeks, formatSpecifier) Then
            name = weeks.ToString(formatSpecifier) & " " & My.Resources.Resources.Woche
            If weeks > 1 Then
                name = name & My.Resources.Resources.n
            End If
        ElseIf IsFormattable(days, formatSpecifier) Then
            name = days.ToString(formatSpecifier) & " " & My.Resources.Resources.Tag
            If days > 1 Then
                name = name & My.Resources.Resources.n
            End If
        ElseIf IsFormattable(hours, formatSpecifier) Then
            name = hours.ToString(formatSpecifier) & " " & My.Resources.Resources.Stunde
            If hours > 1 Then
                name = name & My.Resources.Resources.n
            End If
        Else
            ' Minutes are the fallback and are always shown without decimals. A zero duration also
            ' ends up here as "0 Minute".
            name = minutes.ToString(FORMAT_F0) & " " & My.Resources.Resources.Minute
            If minutes > 1 Then
                name = name & My.Resources.Resources.n
            End If
        End If

        If encloseInParentheses Then
            name = "(" & name & ")"
        End If

        Return name
    End Function

    ''' <summary>
    ''' Checks whenever a number is formattable by given rules.
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="formatSpecifier"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function IsFormattable(ByVal value As Double, ByRef formatSpecifier As String) As Boolean
        ' The specifier is reset on every call, so a value left by an earlier unit never carries
        ' over.
        formatSpecifier = FORMAT_F0
        Dim Check As Boolean = False

        If value < 1 Then
            Check = False
        Else

            If value Mod 1 = 0 Then
                Check = True
                formatSpecifier = FORMAT_F0
            ElseIf value Mod 0.5 = 0 Then
                Check = True
                formatSpecifier = FORMAT_F1
            ElseIf (value Mod 0.25 = 0) Or (value Mod 0.75 = 0) Then
                Check = True
                formatSpecifier = FORMAT_F2
            End If
        End If

        Return Check
    End Function

    ''' <summary>
    ''' Converts string to TimeSpan.
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="timeSpan"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function ParseTimeSpan(ByVal value As String, ByRef timeSpan As TimeSpan) As Boolean
        Dim IsSuccess As Boolean
        timeSpan = TimeSpan.Zero 'Initialize timespan

        If value Is Nothing Then
            Return False 'Return false
        Else
            'Check whenever input value is in correct format.
            If value.IndexOf("Minute") > -1 Or value.IndexOf("Stunde") > -1 Or value.IndexOf("Tag") > -1 Or value.IndexOf("Woche") > -1 Or value.IndexOf("Monat") > -1 Or value.IndexOf("Jahr") > -1 Then
                Dim v As String = value
                Dim IsMinute As Boolean = False
                Dim IsHour As Boolean = False
                Dim IsDay As Boolean = False
                Dim IsWeek As Boolean = False
                Dim IsMonth As Boolean = False
                Dim IsYear As Boolean = False

                'first we replace every string formatation, to get value only;
                If value.IndexOf(My.Resources.Resources.Alarm1) > -1 Then
                    v = v.Replace(My.Resources.Resources.Alarm1, String.Empty) 'Ersetzen wir "Minute" durch "Empty String" 
                    IsMinute = True
                ElseIf value.IndexOf(My.Resources.Resources.Alarm2) > -1 Then
                    v = v.Replace(My.Resources.Resources.Alarm2, String.Empty)
                    IsHour = True
                ElseIf value.IndexOf(My.Resources.Resources.Tag) > -1 Then
                    v = v.Replace(My.Resources.Resources.Tag, String.Empty)
                    IsDay = True
                ElseIf value.IndexOf(My.Resources.Resources.Woche) > -1 Then
                    v = v.Replace(My.Resources.Resources.Woche, String.Empty)
                    IsWeek = True
                ElseIf value.IndexOf(My.Resources.Resources.Monat) > -1 Then
                    v = v.Replace(My.Resources.Resources.Monat, String.Empty)
                    IsMonth = True
                ElseIf value.IndexOf(My.Resources.Resources.Jahr) > -1 Then
                    v = v.Replace(My.Resources.Resources.Jahr, String.Empty)
                    IsYear = True
                End If

                ' This removes the plural suffix that FormatTimeSpan appends, so that only the
                ' number is left.
                v = v.Replace(My.Resources.Resources.n, String.Empty) ' z.B. Minuten durch "n" ersetzen.
                v = v.Replace(" ", String.Empty) 'Leerzeichen entfernen

                'Convert value to Double
                Try
                    ' The conversion uses the current culture, so the decimal separator must match
                    ' it. If parsing fails, the method returns False and timeSpan stays Zero.
                    Dim tmp_value As Double = Convert.ToDouble(v)
                    If IsMinute Then
                        timeSpan = TimeSpan.FromMinutes(tmp_value)
                    ElseIf IsHour Then
                        timeSpan = TimeSpan.FromHours(tmp_value)
                    ElseIf IsDay Then
                        timeSpan = TimeSpan.FromDays(tmp_value)
                    ElseIf IsWeek Then
                        ' These factors match FormatTimeSpan, where a week is 7 days and a month
                        ' is 30 days.
                        timeSpan = TimeSpan.FromDays(tmp_value * 7)
                    ElseIf IsMonth Then
                        timeSpan = TimeSpan.FromDays(tmp_value * 30)
                    ElseIf IsYear Then
                        timeSpan = TimeSpan.FromDays(tmp_value * 365)
                    End If
                    IsSuccess = True
                Catch
                    IsSuccess = False
                End Try
            Else
                IsSuccess = False
            End If
        End If
        Return IsSuccess
    End Function

#End Region ' FormatTimeSpan

#Region "Recurrences"
    ''' <summary>
    ''' Given a date, returns the occurrence of day in month.  This is in a 
    ''' typical recurrence of "Every third Friday of each month."
    ''' </summary>
    ''' <param name="theDate"></param>
    ''' <returns></returns>
    Friend Shared Function GetOccurrenceOfDayInMonth(ByVal theDate As Date) As RecurrencePatternOccurrenceOfDayInMonth
        ' First find the first xxxday of the month where xxx could be Monday, Tuesday, etc.
        Dim tempDate As New Date(theDate.Year, theDate.Month, 1, 0, 0, 0)
        Dim i As Integer
        ' The first matching weekday always lies within days 1 to 7, so this loop always finds it.
        ' Comparing only .Date below means the time of day has no effect.
        For i = 1 To 7
            If tempDate.DayOfWeek = theDate.DayOfWeek Then
                ' We found the first xxxday.
                Exit For
            End If
            tempDate = tempDate.AddDays(1)
        Next i
        ' If they are equal, then this is the first week.
        If tempDate.Date = theDate.Date Then
            Return RecurrencePatternOccurrenceOfDayInMonth.First
        End If
        ' It wasn't in the First week, add a week and see if it is the second.
        Dim tempDate2 As Date = tempDate.Date.AddDays(7)
        ' This date can only be reached when theDate is a later match in the same month, so Last
        ' is returned only for a fifth occurrence. In a 31-day month that starts on a Monday, the
        ' 29th is the fifth Monday and gives Last.
        If tempDate2.Month <> theDate.Month Then
            Return RecurrencePatternOccurrenceOfDayInMonth.Last
        End If
        If tempDate2.Date = theDate.Date Then
            Return RecurrencePatternOccurrenceOfDayInMonth.Second
        End If
        ' It wasn't the second, add a week and see if it is the third.
        tempDate2 = tempDate.Date.AddDays(14)
        If tempDate2.Month <> theDate.Month Then
            Return RecurrencePatternOccurrenceOfDayInMonth.Last
        End If
        If tempDate2.Date = theDate.Date Then
            Return RecurrencePatternOccurrenceOfDayInMonth.Third
        End If
        ' It wasn't the third, add a week and see if it is the fourth.
        tempDate2 = tempDate.Date.AddDays(21)
        If tempDate2.Month <> theDate.Month Then
            Return RecurrencePatternOccurrenceOfDayInMonth.Last
        End If
        If tempDate2.Date = theDate.Date Then
            Return RecurrencePatternOccurrenceOfDayInMonth.Fourth
        Else
            ' Must be last.
            Return RecurrencePatternOccurrenceOfDayInMonth.Last
        End If
    End Function

    ''' <summary>
    ''' Given a series of days of the week, returns the shortest duration of
    ''' those days.
    ''' </summary>
    ''' <param name="daysOfWeek"></param>
    ''' <returns></returns>
    Friend Shared Function GetShortestDurationFromDaysOfWeek(ByVal daysOfWeek As RecurrencePatternDaysOfWeek) As TimeSpan
        Dim days(14) As Boolean
        Dim d As Integer
        For d = 0 To 13
            days(d) = False
        Next d

        For d = 0 To 6
            ' Bit d stands for the weekday whose DayOfWeek value is d, so Sunday is bit 0 (value
            ' 1) and Saturday is bit 6 (value 64).
            Dim twoD As Integer = CInt(2 ^ d)
            days(d) = (CInt(daysOfWeek) And twoD) = twoD
        Next d

        ' Each weekday is copied into a second week so a gap that wraps past the end of the week
        ' is counted. With Monday and Friday the gaps are 4 and 3 (Friday to the next Monday), so
        ' 3 days is returned.
        For d = 7 To 13
            days(d) = days(d - 7)
        Next d

        Dim firstOne As Integer = -1
        ' Seven days is the result when only one weekday is set and also when none is set.
        Dim shortestDuration As Integer = 7

        For d = 0 To 13
            If Not days(d) Then
                Continue For
            End If
            If days(d) AndAlso firstOne = -1 Then
                firstOne = d
                Continue For
            End If
            If days(d) AndAlso firstOne >= 0 Then
                Dim duration As Integer = d - firstOne
                shortestDuration = Math.Min(shortestDuration, duration)
                firstOne = d
            End If
        Next d
        Return New TimeSpan(shortestDuration, 0, 0, 0)
    End Function

    ''' <summary>
    ''' Gibt zu einem Wochentag (DayOfWeek) den entsprechenden Wert in die Auswahl der Wochentage (RecurrencePatternDaysOfWeek).
    '''   Sonntag = 1, Monag = 2, Dienstag = 4 usw.
    ''' </summary>
    ''' <param name="dayOfWeek">Wochetag (= Monat, Dinestag... oder Sonnatag)</param>
    ''' <returns>Wert entsprechend dem uebergebenen Wochentag</returns>
    Friend Shared Function GetRecurrencePatternDaysOfWeekFromDayOfWeek(ByVal dayOfWeek As DayOfWeek) As RecurrencePatternDaysOfWeek
        ' DayOfWeek runs from Sunday = 0 to Saturday = 6, so Sunday maps to 1 and Wednesday maps
        ' to 8.
        Dim i As Integer = CInt(dayOfWeek)
        Dim d As Integer = CInt(2 ^ i)
        Return CType(d, RecurrencePatternDaysOfWeek)
    End Function
#End Region ' Recurrences

#Region "AreRecurrenceEqual"
    ''' <summary>
    ''' Vergleicht zwei angegebene AppointmentRecurrence Objekte.
    ''' </summary>
    ''' <param name="recurrence1">Objekt 1</param>
    ''' <param name="recurrence2">Objekt 2</param>
    ''' <returns>True wenn die angegebene Objekte gleich sind, sonst False.</returns>
    Friend Shared Function AreRecurrencesEqual(ByVal recurrence1 As AppointmentRecurrence, ByVal recurrence2 As AppointmentRecurrence) As Boolean
        ' Two missing recurrences count as equal, and exactly one missing recurrence counts as
        ' unequal. Past this point both are set.
        If recurrence1 Is Nothing AndAlso recurrence2 Is Nothing Then
            Return True
        End If
        If (recurrence1 Is Nothing AndAlso recurrence2 IsNot Nothing) Or (recurrence2 Is Nothing AndAlso recurrence1 IsNot Nothing) Then
            Return False
        End If
        Return (((recurrence1.OccurrenceStartTime = recurrence2.OccurrenceStartTime) AndAlso _
               (recurrence1.OccurrenceDuration.TotalMinutes = recurrence2.OccurrenceDuration.TotalMinutes) AndAlso _
               (recurrence1.PatternDayOfMonth = recurrence2.PatternDayOfMonth) AndAlso _
               (recurrence1.PatternDaysOfWeek = recurrence2.PatternDaysOfWeek) AndAlso _
               (recurrence1.PatternFrequency = recurrence2.PatternFrequency) AndAlso _
               (recurrence1.PatternInterval = recurrence2.PatternInterval) AndAlso _
               (recurrence1.PatternMonthOfYear = recurrence2.PatternMonthOfYear) AndAlso _
               (recurrence1.PatternOccurrenceOfDayInMonth = recurrence2.PatternOccurrenceOfDayInMonth) AndAlso _
               (recurrence1.PatternType = recurrence2.PatternType) AndAlso _
               (recurrence1.RangeEndDate = recurrence2.RangeEndDate) AndAlso _
               (recurrence1.RangeLimit = recurrence2.RangeLimit) AndAlso _
               (recurrence1.RangeMaxOccurrences = recurrence2.RangeMaxOccurrences)) AndAlso _
               (recurrence1.RangeStartDate = recurrence2.RangeStartDate))
    End Function
#End Region ' AreRecurrencesEqual



End Class
