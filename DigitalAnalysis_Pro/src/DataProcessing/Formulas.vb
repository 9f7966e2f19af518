Namespace DataProcessing

    ''' <summary>
    ''' A session's pivot, its support and resistance levels (S1-S4, R1-R4), its Camarilla levels
    ''' (L3, L4, H3, H4), and the trend words the tables show.
    ''' </summary>
    Public Module Formulas

        Public Function GetPivot(ByVal High As Double, ByVal Low As Double, ByVal Close As Double) As Double
            Return (High + Low + Close) / 3
        End Function

        Public Function GetRange(ByVal High As Double, ByVal Low As Double) As Double
            Return High - Low
        End Function

        Public Function GetS1(ByVal Pivot As Double, ByVal High As Double) As Double
            Return 2 * Pivot - High
        End Function

        Public Function GetS2(ByVal Pivot As Double, ByVal Range As Double) As Double
            Return Pivot - Range
        End Function

        Public Function GetS3(ByVal Pivot As Double, ByVal Range As Double) As Double
            Return Pivot - 2 * Range
        End Function

        Public Function GetS4(ByVal Pivot As Double, ByVal Range As Double) As Double
            Return Pivot - 3 * Range
        End Function

        Public Function GetR1(ByVal Pivot As Double, ByVal Low As Double) As Double
            Return 2 * Pivot - Low
        End Function

        Public Function GetR2(ByVal Pivot As Double, ByVal Range As Double) As Double
            Return Pivot + Range
        End Function

        Public Function GetR3(ByVal Pivot As Double, ByVal Range As Double) As Double
            Return Pivot + 2 * Range
        End Function

        Public Function GetR4(ByVal Pivot As Double, ByVal Range As Double) As Double
            Return Pivot + 3 * Range
        End Function

        Public Function GetL3(ByVal Close As Double, ByVal Range As Double) As Double
            Return Close - Range * 1.1 / 4
        End Function

        Public Function GetL4(ByVal Close As Double, ByVal Range As Double) As Double
            Return Close - Range * 1.1 / 2
        End Function

        Public Function GetH3(ByVal Close As Double, ByVal Range As Double) As Double
            Return Close + Range * 1.1 / 4
        End Function

        Public Function GetH4(ByVal Close As Double, ByVal Range As Double) As Double
            Return Close + Range * 1.1 / 2
        End Function

        ''' <summary>The nearest of the nine levels below the price, or "OUT" when none is below it.</summary>
        Public Function GetNext_S(ByVal Price As Double, ByVal S1 As Double, ByVal S2 As Double, ByVal S3 As Double, ByVal S4 As Double, ByVal R1 As Double, ByVal R2 As Double, ByVal R3 As Double, ByVal R4 As Double, ByVal P As Double) As Object
            Dim below = New Double() {S4, S3, S2, S1, P, R1, R2, R3, R4}.Where(Function(x) x < Price)
            If Not below.Any() Then Return "OUT"
            Return below.Max()
        End Function

        ''' <summary>The nearest of the nine levels above the price, or "OUT" when none is above it.</summary>
        Public Function GetNext_R(ByVal Price As Double, ByVal S1 As Double, ByVal S2 As Double, ByVal S3 As Double, ByVal S4 As Double, ByVal R1 As Double, ByVal R2 As Double, ByVal R3 As Double, ByVal R4 As Double, ByVal P As Double) As Object
            Dim above = New Double() {S4, S3, S2, S1, P, R1, R2, R3, R4}.Where(Function(x) x > Price)
            If Not above.Any() Then Return "OUT"
            Return above.Min()
        End Function

        ' Closes holds the last sessions' closes, oldest first (unused slots are Nothing).
        ' DayTrend: the latest close against the latest day's pivot. MainDayTrend: the latest
        ' close against the oldest close. Above is "صعود", below "هبوط", equal "متذبذب".
        Public Function DayTrend(ByVal Closes As Array, ByVal Pivot As Double) As String
            Return Trend(LastClose(Closes), Pivot)
        End Function

        Public Function MainDayTrend(ByVal Closes As Array) As String
            Return Trend(LastClose(Closes), Closes.GetValue(0))
        End Function

        Private Function LastClose(ByVal Closes As Array) As Double
            For i As Integer = Closes.Length - 1 To 1 Step -1
                If Closes.GetValue(i) IsNot Nothing Then Return Closes.GetValue(i)
            Next
            Return Closes.GetValue(0)
        End Function

        Private Function Trend(ByVal Close As Double, ByVal Level As Double) As String
            If Close > Level Then Return "صعود"
            If Close < Level Then Return "هبوط"
            Return "متذبذب"
        End Function

    End Module

End Namespace
