Imports System.Globalization
Imports DigitalAnalysis_Pro.AnalysisTableManagement
Imports DigitalAnalysis_Pro.DataProcessing
Imports Xunit

''' <summary>
''' The analysis tables, computed from the price files that the server stand-in serves: Stocks.txt
''' (TASI, 2001 and 3001 with the five sessions 10-16 March 2008, 1001 with eleven from 1 March),
''' 1.txt (TASI, the eight sector indexes and the three stocks) and the BasicData.Xml that ships
''' with the program. The server's date is Monday 17 March 2008, the market open (EndDay False),
''' as StockFrm sets them.
''' Latest bars (open, high, low, close): 1001 24.2 26 23.6 25.5; 2001 37.9 39.2 37.6 37.7;
''' 3001 49.4 51 49 50. Live (pr, ch): 1001 26 0.5; 2001 37.4 -0.3; 3001 43.5 -6.5.
''' </summary>
Public Class DataFormatTests

    Public Sub New()
        UseTestData()
    End Sub

    ''' <summary>Places the test data and sets the date and market state as StockFrm does.</summary>
    Friend Shared Sub UseTestData()
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        TestUi.Place("Stocks.txt", "1.txt", "BasicData.Xml")
        CLSys.DateCondition.DateNow = New Date(2008, 3, 17)
        PriceData.EndDay = False
        PriceData.MakeRSTable(False)
    End Sub

    Private Shared Function Row(ByVal t As DataTable, ByVal code As String) As DataRow
        Return t.Select(If(t.Columns.Contains("CodeID"), "CodeID", "Code") & "='" & code & "'")(0)
    End Function

    ''' <summary>The named cells of r, as text, separated by spaces (an empty cell gives "").</summary>
    Private Shared Function Cells(ByVal r As DataRow, ByVal ParamArray cols() As String) As String
        Return String.Join(" ", cols.Select(Function(c) Convert.ToString(r(c), CultureInfo.InvariantCulture)))
    End Function

    <Fact>
    Public Sub ResistanceAndSupportTableHoldsEachStocksLevelsAndTrends()
        ' 1001: P = (26 + 23.6 + 25.5) / 3 = 25.033, range 2.4; S1 = 2P - 26, S2 = P - 2.4,
        ' S3 = P - 4.8, S4 = P - 7.2, R1 = 2P - 23.6, R2..R4 = P + 2.4, 4.8, 7.2.
        Dim rs = PriceData.RSTable
        Assert.Equal(4, rs.Count)
        Assert.Equal("TASI", rs(0)("CodeID"))
        Assert.Equal("17.83 20.23 22.63 24.07 25.03 26.47 27.43 29.83 32.23 1 2",
                     Cells(rs(1).Row, "S4", "S3", "S2", "S1", "P", "R1", "R2", "R3", "R4", "C_Type", "C_Sh"))
        ' Close against pivot, then the latest close against the oldest of the five.
        Assert.Equal("صعود صعود", Cells(rs(1).Row, "DayTrend", "MainDayTrend"))
        Assert.Equal("هبوط هبوط", Cells(rs(2).Row, "DayTrend", "MainDayTrend"))     ' 37.7 < 38.17; 37.7 < 40
        Assert.Equal("متذبذب صعود", Cells(rs(3).Row, "DayTrend", "MainDayTrend"))   ' 50 = (51 + 49 + 50) / 3; 50 > 49
        Assert.Equal(4, PriceData.BasicData.Count)
    End Sub

    <Fact>
    Public Sub GTableShowsLivePriceAgainstTheLevels()
        Dim t = DataFormat.GTable()
        ' 1001: 26 is above P 25.03 (X); the last close 25.5 is above the 10-session mean 23.45 (q);
        ' next levels 25.03 below and R1 26.47 above, 26 - 25.03 = 0.97; L4 = 25.5 - 2.4 * 0.55;
        ' buy / sell = 300000 / 150000 = 2 > 1.5.
        Assert.Equal("26 0.5 صعود صعود صعود 25.03 26.47 25.03 24.18 ---- خفيفة 0.97",
                     Cells(Row(t, "1001"), "Price", "Change", "X", "Y", "q", "Next_S", "Next_R", "P", "L4", "T", "SB", "SR"))
        ' 2001: 37.4 is 0.58 above L4 36.82; buy / sell = 0.5.
        Assert.Equal("هبوط هبوط 37.13 38.17 ---- ضعيفة 0.27", Cells(Row(t, "2001"), "X", "q", "Next_S", "Next_R", "T", "SB", "SR"))
        Assert.Equal("10070 10240 ------ 130", Cells(Row(t, "TASI"), "Next_S", "Next_R", "SB", "SR"))
    End Sub

    <Fact>
    Public Sub NextSupportIsOutBelowS4AndNextResistanceOutAboveR4()
        ' 3001 trades at 43.5, under its S4 of 50 - 3 * 2 = 44, and under L4 48.9; Sell is 0.
        Dim r = Row(DataFormat.GTable(), "3001")
        Assert.Equal("OUT 44 خروج شديدة OUT", Cells(r, "Next_S", "Next_R", "T", "SB", "SR"))
        Assert.Equal("OUT", Formulas.GetNext_R(57, 49, 48, 46, 44, 51, 52, 54, 56, 50))
    End Sub

    <Fact>
    Public Sub GetDateCountsTradingSessionsBackOverTheWeekend()
        ' Sessions run Saturday to Wednesday: before Monday 17 come Sunday 16, Saturday 15, then Wednesday 12.
        Assert.Equal("20080316 20080315 20080312 20080310 20080303",
                     String.Join(" ", {1, 2, 3, 5, 10}.Select(Function(n) CLSys.DateCondition.GetDate(n))))
    End Sub

    <Fact>
    Public Sub HistoryBeforeTheCutoffIsLeftOut()
        ' 1001 has eleven sessions; the five-session table keeps five, the ten-session one ten.
        PriceData.MainTable.RowFilter = "ticker='1001'"
        Assert.Equal(5, PriceData.MainTable.Count)
        Dim ten = DataSource.GetHistoryDataFromTextFile(",", TestUi.AppDir & "\Stocks.txt", 10)
        Assert.Equal(10, ten.Select("ticker='1001'").Length)
        Assert.True(DataSource.CheckHistoryDataFromTextFile())
    End Sub

    <Fact>
    Public Sub CamarillaLevelsComeFromTheLastCloseAndRange()
        ' 1001: 25.5 -/+ 2.4 * 1.1 / 4 and 2.4 * 1.1 / 2.
        Assert.Equal("24.18 24.84 25.03 26.16 26.82 25.03 26.47 26 25.5",
                     Cells(Row(DataFormat.GetCamarilla(), "1001"), "L4", "L3", "P", "H3", "H4", "Next_S", "Next_R", "Pr", "CL"))
    End Sub

    <Fact>
    Public Sub GmmFollowsTheDayTrend()
        Dim t = DataFormat.GetGMM()
        ' Up: R1, R2, P, S1 rounded; prior close 26 - 0.5 = 25.5 +/- 10 %.
        Assert.Equal("26 27 25 24 28.05 22.95 25.5", Cells(Row(t, "1001"), "A", "B", "C", "D", "X", "Y", "CL"))
        ' Down: S1 37.13, S2 36.57, P 38.17, R1 38.73 rounded; prior close 37.7.
        Assert.Equal("37 37 38 39 41.47 33.93", Cells(Row(t, "2001"), "A", "B", "C", "D", "X", "Y"))
        Assert.Equal("غير واضح غير واضح", Cells(Row(t, "3001"), "A", "D"))
    End Sub

    <Fact>
    Public Sub OmProjectsFromTheMeanRange()
        ' 1001: mean range (1.2 * 4 + 2.4) / 5 = 1.44; a1 = 25.5 + 1.44, nearest gap 0.12 (to H4 26.82),
        ' so HH = 27.06; a2 = 25.5 - 1.44, LL = a2 + 0.12; 26 + 2 * (25.03 - 23.6) = 28.86 is above
        ' 25.5 * 1.1, so QQ is the next resistance; 23.6 - 2 * (26 - 25.03) = 21.66 is below 25.5 * 0.9,
        ' so S3 is the next support; L3+2 = 25.5 - 2.4 * 0.55 + 2.
        Assert.Equal("1.44 27.06 24.18 27.06 26.47 26.18 25.03",
                     Cells(Row(DataFormat.GetOM(), "1001"), "avr", "HH", "LL", "SS", "QQ", "L3+2", "S3"))
    End Sub

    <Fact>
    Public Sub AvrMAveragesTheClosesAndTakesTheLivePrice()
        ' 1001: five closes average 24.7, ten 23.45, all eleven 23.17, rounded to whole numbers.
        Dim t = DataFormat.GetAvrM()
        Assert.True(PriceData.ISAvrM)
        Assert.Equal("25 23 23 23 23 26 25.5 مرحلة تغيير مرحلة تغيير نعم",
                     Cells(Row(t, "1001"), "X", "Y", "Z", "S", "D", "Pr", "Close", "Q", "R", "M"))
        Assert.Equal("39 37.4 37.7", Cells(Row(t, "2001"), "X", "Pr", "Close"))
        Row(t, "1001")("Pr") = 0
        Assert.Same(PriceData.ReAvrM, DataFormat.GetLivePrToAvrM())
        Assert.Equal(26.0, Row(t, "1001")("Pr"))
    End Sub

    <Fact>
    Public Sub ExpectedOperationsBuyOnlyWhereTheSetupHolds()
        ' 1001: prior close 25.5 is above P 25.03 and MainDayTrend is up; L3 = 24.84, L4 = 24.18,
        ' H3 = 26.16, R1 = 26.47: P = max((25.03 + 24.84) / 2, 23.84), L3 = 23.84, X = H3, Y = R1,
        ' Stop = L4 - 1, to 1 place. Grade: 5-session mean 25 > 10-session 23, buy / sell 2;
        ' 80000 / 2000000 is under 5 %: 2 points. Its sector TBSI is up.
        Dim t = DataFormat.ExpectedOperations()
        Assert.Equal(3, t.Rows.Count)
        Assert.Equal("شراء 24.9 23.8 26.2 26.5 23.2 جيد جيد للعمل",
                     Cells(Row(t, "1001"), "OP", "P", "L3", "X", "Y", "Stop", "B", "Tr"))
        Assert.Equal("----- -----", Cells(Row(t, "2001"), "OP", "Tr"))
        Assert.True(DataFormat.TASITr)
        ' TASI 10200 is above (10250 + 10100 + 10200) / 3.
        Assert.Equal("صعود", DataFormat.GetTASITrind())
        ' A flat last bar (all at 25.5) takes the range and the open (24.8) of the session before it.
        Dim last = PriceData.MainTable.Table.Select("ticker='1001' AND Date='20080316'")(0)
        last("open") = 25.5 : last("high") = 25.5 : last("low") = 25.5
        Assert.Empty(TestUi.Answering(Sub() t = DataFormat.ExpectedOperations()))
        Assert.Equal("شراء", Row(t, "1001")("OP"))
    End Sub

    <Fact>
    Public Sub ExpectedOperationsForRiskBuyWhenOpenAndCloseAreAboveP()
        Dim t = DataFormat.ExpectedOperationsForRisk()
        Assert.Equal("شراء 24.9 23.8 26.2 26.5 23.2 جيد", Cells(Row(t, "1001"), "OP", "P", "L3", "X", "Y", "Stop", "B"))
        Assert.Equal("----- ", Cells(Row(t, "3001"), "OP", "P"))     ' 50 is not above P 50
    End Sub

    <Fact>
    Public Sub VolAnalysisBandsAroundTheLastVolume()
        ' 1001: volumes 50000..90000, range 40000: 90000 -/+ 11000 and 22000, mean 70000; RVol 85000.
        Assert.Equal("85000 79000 101000 112000 68000 70000 جيد صعود",
                     Cells(Row(DataFormat.VolAnalysis(), "1001"), "ReVol", "VolL3", "VolH3", "VolH4", "VolL4", "M", "g", "k"))
    End Sub

    <Fact>
    Public Sub FebExtendsAboveALaterHigh()
        ' 1001 over 5 sessions: low 23 on the 10th, high 26 on the 16th: 26 + 3 * 0.236 ...
        Assert.Equal("23 26.71 27.15 27.5 27.85 28.29", Cells(Row(DataFormat.Feb(5), "1001"), "0", "23", "38", "50", "61", "76"))
    End Sub

    <Fact>
    Public Sub DaoExtendsAboveALaterHigh()
        Assert.Equal("26.99 27.5 27.98", Cells(Row(DataFormat.DAO(5), "1001"), "33", "50", "66"))
    End Sub

    <Fact>
    Public Sub GetTasiListsTheIndexesWithTheirLevels()
        Dim t = DataFormat.GetTASI()
        Assert.Equal(9, t.Rows.Count)
        ' TBSI: range 300; P = (20100 + 19800 + 20000) / 3 rounded.
        Assert.Equal("20000 19967 19917.5 20082.5 20165 19835 صعود", Cells(Row(t, "TBSI"), "Price", "P", "L3", "H3", "H4", "L4", "DT"))
        Assert.Equal("6000 ", Cells(Row(t, "TCSI"), "P", "DT"))    ' price on P: no word
    End Sub

    <Fact>
    Public Sub RsFdeProjectsFromTheLowestAndHighestClose()
        Dim t = DataFormat.GetRS_F_D_E(5)
        ' 1001: low 23.8 on the 10th before high 25.5 on the 16th: 23.8 + 1.7 * 4.236 ... 25.5 - 1.7 * 0.764.
        Assert.Equal("31.0012 26.5506 25.5 24.2012", Cells(Row(t, "1001"), "a", "d", "e", "i"))
        ' 2001: low 37.7 after high 40: 37.7 + 2.3 * 0.764 ... 40 - 2.3 * 4.236.
        Assert.Equal("39.4572 37.7 30.2572", Cells(Row(t, "2001"), "a", "e", "i"))
    End Sub

    <Fact>
    Public Sub MStateComparesClosesWithTheAverageTradedPrice()
        ' 1001: 25.5 - 2064000 / 80000 = -0.3; (-0.3 + 25.5 - 2.4) / 2 = 11.4; live 26 - 2193000 / 85000 = 0.2;
        ' (0.2 + 26 - 0.8) / 2 = 12.7; both up days.
        Assert.Equal("-0.3 11.4 يبيع يراقب قوة شرائية 0.2 12.7 يبيع يراقب قوة شرائية",
                     Cells(Row(DataFormat.GetMState(), "1001"), "IS", "HS", "YM", "YH", "TS", "IS1", "HS1", "YM1", "YH1", "TS1"))
    End Sub

    <Fact>
    Public Sub JpCandlesNameTheLastCandle()
        Dim t = DataFormat.GetJPCandles()
        Assert.Equal("شمعة الشهاب الساقط 0", Cells(Row(t, "2001"), "CandleName", "Type"))
        Assert.Equal("البالعة العلوية 1", Cells(Row(t, "3001"), "CandleName", "Type"))
        Assert.Equal("لا إشارات ", Cells(Row(t, "1001"), "CandleName", "Type"))
    End Sub

    <Fact>
    Public Sub MarketMonitoringShowsTheLiveRowAndYesterdaysClose()
        Dim t = DataFormat.MarketMonitoring()
        Assert.Equal(3, t.Rows.Count)
        ' P = (26.2 + 25.4 + 26) / 3.
        Assert.Equal("26 0.5 1.96 0.8 25.87 26.2 25.4 25.5 85000 2193000 25.6",
                     Cells(Row(t, "1001"), "Pr", "Ch", "Ch%", "Mada", "P", "H", "L", "YC", "RVol", "RVal", "O"))
    End Sub

    <Fact>
    Public Sub DigitalScreenFigures()
        ' Bought 100 at 24, now 26: gain 200; next level above 26 is R1 26.47; 26 is above P 25.03.
        Assert.Equal("26 200 26.47 24.18 الوضع آمن", Cells(DataFormat.GetMgain("1001", 24, 100, 26).Rows(0), "Pr", "Los", "Next_r", "L4", "Saf"))
        ' 25.4 lies between P 25.03 and R1 26.47.
        Assert.Equal("26.47", DataFormat.GetMgain("1001", 24, 100, 25.4).Rows(0)("Next_r"))
        Assert.Equal(24.84, DataFormat.GetSinglCompany("1001"), 2)
        ' 2001 from Saturday 8 March: high 40.6, low 37.6, fifth close 37.7; pivot 115.9 / 3, R1 = 2P - 37.6.
        Dim week = DataFormat.GetLastWeekFormulas("2001").Cast(Of Double).Select(Function(v) Math.Round(v, 3))
        Assert.Equal({3.0, 36.875, 38.633, 39.667, 35.633, 32.633, 29.633}, week)
    End Sub

    <Fact>
    Public Sub AStockWithOneFlatSessionOrNoLiveRowKeepsTheTablesWhole()
        ' 2001 has a single session, at 37.7 all day; 3001 (suspended) has no live row.
        Dim stocks = IO.Path.Combine(TestUi.AppDir, "Stocks.txt"), live = IO.Path.Combine(TestUi.AppDir, "1.txt")
        IO.File.WriteAllLines(stocks, IO.File.ReadAllLines(stocks).Where(Function(l) Not l.StartsWith("2001")).Concat({"2001,D,20080316,37.7,37.7,37.7,37.7,28000"}))
        IO.File.WriteAllLines(live, IO.File.ReadAllLines(live).Where(Function(l) Not l.StartsWith("3001")))
        PriceData.MakeRSTable(False)
        Assert.Equal("37.7 37.7 37.7", Cells(Row(PriceData.RSTable.Table, "2001"), "S1", "P", "R1"))
        For Each t As DataTable In {DataFormat.GTable(), DataFormat.GetCamarilla(), DataFormat.GetGMM(), DataFormat.GetOM(), DataFormat.GetAvrM(),
                       DataFormat.ExpectedOperations(), DataFormat.ExpectedOperationsForRisk(), DataFormat.VolAnalysis(), DataFormat.Feb(5),
                       DataFormat.DAO(5), DataFormat.GetMState(), DataFormat.MarketMonitoring()}
            Assert.Equal("1001 2001", String.Join(" ", t.Select("CodeID <> 'TASI'").Select(Function(r) r("CodeID"))))
        Next
        ' Its week has one session, so its close is that session's.
        Assert.Equal(37.7, CDbl(DataFormat.GetLastWeekFormulas("2001")(1)))
    End Sub

End Class
