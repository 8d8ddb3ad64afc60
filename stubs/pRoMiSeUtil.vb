' Stand-in for the POS utility library, which can't be had: SQL literal helpers, the time-of-day
' check and the receipt number.
Namespace pRoMiSeUtil
    Public Module pRoMiSeUtil
        ''' <summary>
        ''' Makes a value safe inside a single-quoted MySQL string: backslashes and quotes are
        ''' doubled.
        ''' </summary>
        Public Function ReplaceSuitableStringForSQL(ByVal value As String) As String
            If value Is Nothing Then Return ""
            Return value.Replace("\", "\\").Replace("'", "''")
        End Function

        ''' <summary>
        ''' A complete quoted SQL literal, such as '2026-12-15 08:30:00'.
        ''' </summary>
        Public Function FormatDateTimeForMySQL(ByVal value As DateTime) As String
            Return "'" & value.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function

        ''' <summary>
        ''' A complete quoted SQL literal, such as '2026-12-15'.
        ''' </summary>
        Public Function FormatDateForMySQL(ByVal value As DateTime) As String
            Return "'" & value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function

        ''' <summary>
        ''' True when the time of day of checkTime lies from startTime to endTime, both included.
        ''' A start after the end spans midnight: 22:00 to 06:00 holds 23:00 and 05:00.
        ''' </summary>
        Public Function IsTimeBetween(ByVal checkTime As DateTime, ByVal startTime As DateTime, ByVal endTime As DateTime) As Boolean
            Dim check As TimeSpan = checkTime.TimeOfDay
            If startTime.TimeOfDay <= endTime.TimeOfDay Then
                Return check >= startTime.TimeOfDay AndAlso check <= endTime.TimeOfDay
            End If
            Return check >= startTime.TimeOfDay OrElse check <= endTime.TimeOfDay
        End Function

        ''' <summary>
        ''' The receipt number shown to users: header, two-digit year and month, and the receipt ID
        ''' padded to six digits, such as RC2612/000042.
        ''' </summary>
        Public Function GetReceiptHeader(ByVal header As String, ByVal receiptYear As Integer, ByVal receiptMonth As Integer, ByVal receiptID As String) As String
            Return header & (receiptYear Mod 100).ToString("00") & receiptMonth.ToString("00") & "/" & receiptID.PadLeft(6, "0"c)
        End Function
    End Module
End Namespace
