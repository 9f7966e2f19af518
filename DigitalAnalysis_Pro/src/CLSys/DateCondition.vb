Imports System.Globalization

Namespace Global.CLSys

    ''' <summary>
    ''' The market's calendar: the server's date and the first day of the last trading sessions.
    ''' </summary>
    Public Module DateCondition

        ''' <summary>The server's date, set by StockFrm when it starts.</summary>
        Public DateNow As Date

        ''' <summary>
        ''' The yyyyMMdd date of the n-th trading session before DateNow, so the rows dated on or
        ''' after it are the last n sessions. The market trades Saturday to Wednesday; Thursday and
        ''' Friday are the weekend.
        ''' </summary>
        Public Function GetDate(ByVal n As Integer) As String
            Dim d As Date = DateNow.Date
            Do While n > 0
                d = d.AddDays(-1)
                If d.DayOfWeek <> DayOfWeek.Thursday And d.DayOfWeek <> DayOfWeek.Friday Then n -= 1
            Loop
            Return d.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
        End Function

    End Module

End Namespace
