Namespace AnalysisTableManagement

    ''' <summary>
    ''' The tables that every analysis reads: the last five sessions of history (MainTable), the
    ''' stock list (BasicData), the support and resistance table (RSTable) and the moving averages
    ''' (ReAvrM).
    ''' </summary>
    Public Module PriceData
        Public MainTable As DataView
        Public BasicData As DataView
        Public RSTable As DataView
        Public ReAvrM As DataTable
        ''' <summary>True once the market has closed for the day, so the live price is final.</summary>
        Public EndDay As Boolean
        ''' <summary>True once GetAvrM has filled ReAvrM for the current RSTable.</summary>
        Public ISAvrM As Boolean

        ''' <summary>
        ''' Builds RSTable, and with it MainTable and BasicData, from the full stock list or, when
        ''' MyStocks is True, from the user's own list.
        ''' </summary>
        Public Sub MakeRSTable(ByVal MyStocks As Boolean)
            RSTable = DataProcessing.DataFormat.GetResistanceAndSupportTable(MyStocks).DefaultView
            ISAvrM = False
        End Sub
    End Module

End Namespace
