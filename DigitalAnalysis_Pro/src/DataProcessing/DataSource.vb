' Reads comma-separated price text files into DataTables: the header line names the columns with
' angle brackets stripped, and each later line fills one row by field position. For Stocks.txt,
' fields 0 to 2 are text and 3 to 7 are doubles, and lines whose field 2 sorts before a cutoff are
' dropped whole. One method counts recent rows for a single fixed ticker to check that the file
' holds exactly five of them, and ConvertDate builds the yyyyMMdd cutoff used by the weekly
' reader.
Imports System.IO
Imports CLSys
Imports System.Globalization
Namespace DataProcessing
Public Class DataSource

    ''' <summary>
    ''' Every column is text except positions 13 and 14, which are doubles, and an empty header
    ''' field is named temp plus its position. Blank values become 0 before trimming, so a typed
    ''' column gets 0 rather than an empty string. A line with more fields than the header throws;
    ''' with fewer, the remaining columns stay DBNull. The Finally closes the file even when parsing
    ''' throws, and the exception still reaches the caller.
    ''' </summary>
    Public Shared Function GetLiveDataFromTextFile(ByVal strDelimiter As String, ByVal strFilePath As String) As DataTable


        Dim iCnt As Integer = 0
        Dim iCntc As Short = 0
        Dim dsTemp As New DataSet
        Dim drTemp As DataRow
        Dim oSR As StreamReader
        Dim dtTemp As New DataTable
        dsTemp.DataSetName = "StockPrice"
        dsTemp.Namespace = "Tadawl"
        dsTemp.Tables.Add("HistoryPrice")
        oSR = New StreamReader(strFilePath)
        Try
        oSR.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim line As String = oSR.ReadLine()

        For Each colName As String In line.Split(strDelimiter)
            If colName = "" Then colName = "temp" & iCntc
            Select Case iCntc
                Case 0 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.String"))
                Case 1 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.String"))
                Case 13, 14 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.Double"))
                Case Else : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.String"))
            End Select
            iCntc = iCntc + 1
        Next
        dtTemp = dsTemp.Tables(0)
        While oSR.Peek > -1
            drTemp = dtTemp.NewRow
            For Each colValue As String In oSR.ReadLine.Split(strDelimiter)
                If Trim(colValue) = "" Then colValue = 0
                drTemp(iCnt) = Trim(colValue)
                iCnt = iCnt + 1
            Next
            iCnt = 0
            dtTemp.Rows.Add(drTemp)
        End While
        Finally
            oSR.Close()
        End Try
        GetLiveDataFromTextFile = dsTemp.Tables(0)

    End Function

    ''' <summary>
    ''' Keeps no partial rows: when field 2 of a Stocks.txt line sorts before the cutoff, the GoTo
    ''' skips both the rest of the line and Rows.Add. Other files get untyped columns and no date
    ''' filter. Any exception shows a message box and End stops the whole program, so a caller never
    ''' receives an error from here.
    ''' </summary>
    Public Shared Function GetHistoryDataFromTextFile(ByVal strDelimiter As String, ByVal strFilePath As String, ByVal Numday As Short) As DataTable

        Dim iCnt As Integer = 0
        Dim iCntc As Short = 0
        Dim dsTemp As New DataSet
        Dim drTemp As DataRow
        Dim oSR As StreamReader
        Dim dtTemp As New DataTable
        Dim strfn() As String = strFilePath.Split("\")
        Dim str As String = strfn(strfn.Length - 1)
        Dim Cutoff As String
        dsTemp.DataSetName = "StockPrice"
        dsTemp.Namespace = "Tadawl"
        dsTemp.Tables.Add("HistoryPrice")
        Try
            oSR = New StreamReader(strFilePath)
            oSR.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim line As String = oSR.ReadLine()

            For Each colName As String In line.Split(strDelimiter)

                If str = "Stocks.txt" Then
                    Select Case iCntc
                        ' Header fields past position 7 get no column, so a data line with a ninth
                        ' field fails its assignment and ends the program through the Catch.
                        Case 0, 1, 2 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.String"))
                        Case 3, 4, 5, 6, 7 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.Double"))
                    End Select
                Else
                    dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""))
                End If
                iCntc += 1
            Next
            If str = "Stocks.txt" Then
                Cutoff = DateCondition.GetDate(Numday)
            End If
            dtTemp = dsTemp.Tables(0)
            While oSR.Peek > -1
                drTemp = dtTemp.NewRow
                For Each colValue As String In oSR.ReadLine.Split(strDelimiter)
                    If str = "Stocks.txt" Then
                        If iCnt = 2 Then
                            ' This compares strings, so it follows date order only when both
                            ' values share one fixed-width layout.
                            If colValue < Cutoff Then
                                iCnt = 0
                                GoTo NextLine
                            End If
                        End If
                    End If
                    drTemp(iCnt) = colValue
                    iCnt = iCnt + 1
                Next
                iCnt = 0
                dtTemp.Rows.Add(drTemp)
NextLine:
            End While
            oSR.Close()
            Return dsTemp.Tables(0)
        Catch ex As Exception
            MsgBox("عفواً يوجد خطأ بقراءة البيانات التاريخية", MsgBoxStyle.Critical, "النظام الرقمي المتكامل")
            End
        End Try
    End Function

    ''' <summary>
    ''' Uses fixed settings (Stocks.txt beside the executable, a comma, 5 days) and keeps rows for
    ''' one fixed ticker dated on or after the cutoff; it returns True only when exactly five
    ''' remain. Unlike the other readers it has no Catch, so a failure propagates after the Finally
    ''' closes the file.
    ''' </summary>
    Public Shared Function CheckHistoryDataFromTextFile() As Boolean

        Dim iCnt As Integer = 0
        Dim iCntc As Short = 0
        Dim dsTemp As New DataSet
        Dim drTemp As DataRow
        Dim oSR As StreamReader
        Dim dtTemp As New DataTable
        Dim strDelimiter As String = ","
        Dim strFilePath As String = Application.StartupPath & "\Stocks.txt"
        Dim Numday As Short = 5
        Dim lastDateNumCandle As Int16
        Dim strfn() As String = strFilePath.Split("\")
        Dim str As String = strfn(strfn.Length - 1)
        Dim Cutoff As String
        dsTemp.DataSetName = "StockPrice"
        dsTemp.Namespace = "Tadawl"
        dsTemp.Tables.Add("HistoryPrice")

        oSR = New StreamReader(strFilePath)
        Try
        oSR.BaseStream.Seek(0, SeekOrigin.Begin)
        Dim line As String = oSR.ReadLine()

        For Each colName As String In line.Split(strDelimiter)

            Select Case iCntc
                Case 0, 1, 2 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.String"))
                Case 3, 4, 5, 6, 7 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.Double"))
            End Select
            iCntc += 1
        Next
        Cutoff = DateCondition.GetDate(Numday)
        dtTemp = dsTemp.Tables(0)
        While oSR.Peek > -1
            drTemp = dtTemp.NewRow
            For Each colValue As String In oSR.ReadLine.Split(strDelimiter)
                ' The ticker is field 0, so it is checked before the date in field 2, and a line
                ' for any other ticker is dropped at its first field.
                If iCnt = 0 Then
                    If colValue <> "TASI" Then
                        iCnt = 0
                        GoTo NextLine
                    End If
                End If

                If iCnt = 2 Then
                    If colValue < Cutoff Then
                        iCnt = 0
                        GoTo NextLine
                    End If
                End If

                drTemp(iCnt) = colValue
                iCnt = iCnt + 1
            Next
            iCnt = 0
            dtTemp.Rows.Add(drTemp)
NextLine:
        End While
        Finally
            oSR.Close()
        End Try
        lastDateNumCandle = dsTemp.Tables(0).Rows.Count
        If lastDateNumCandle = Numday Then
            Return True
        Else
            Return False
        End If

    End Function

#Region "Week"
    ''' <summary>
    ''' Works like GetHistoryDataFromTextFile, but the cutoff is the given date as yyyyMMdd text, so
    ''' lines dated before that day are skipped whole; a failure likewise shows the message and ends
    ''' the program.
    ''' </summary>
    Public Shared Function GetLastWeekData(ByVal strDelimiter As String, ByVal strFilePath As String, ByVal LastWeekDate As Date) As DataTable

        Dim iCnt As Integer = 0
        Dim iCntc As Short = 0
        Dim dsTemp As New DataSet
        Dim drTemp As DataRow
        Dim oSR As StreamReader
        Dim dtTemp As New DataTable
        Dim strfn() As String = strFilePath.Split("\")
        Dim str As String = strfn(strfn.Length - 1)
        Dim Cutoff As String
        dsTemp.DataSetName = "StockPrice"
        dsTemp.Namespace = "Tadawl"
        dsTemp.Tables.Add("HistoryPrice")
        Try
            oSR = New StreamReader(strFilePath)
            oSR.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim line As String = oSR.ReadLine()

            For Each colName As String In line.Split(strDelimiter)

                If str = "Stocks.txt" Then
                    Select Case iCntc
                        Case 0, 1, 2 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.String"))
                        Case 3, 4, 5, 6, 7 : dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""), Type.GetType("System.Double"))
                    End Select
                Else
                    dsTemp.Tables(0).Columns.Add(colName.Replace("<", "").Replace(">", ""))
                End If
                iCntc += 1
            Next
            If str = "Stocks.txt" Then
                ' The ToShortDateString and CDate round trip drops the time of day before
                ' formatting.
                Cutoff = ConvertDate(CDate(LastWeekDate.ToShortDateString))
            End If
            dtTemp = dsTemp.Tables(0)
            While oSR.Peek > -1
                drTemp = dtTemp.NewRow
                For Each colValue As String In oSR.ReadLine.Split(strDelimiter)
                    If str = "Stocks.txt" Then
                        If iCnt = 2 Then
                            If colValue < Cutoff Then
                                iCnt = 0
                                GoTo NextLine
                            End If
                        End If
                    End If
                    drTemp(iCnt) = colValue
                    iCnt = iCnt + 1
                Next
                iCnt = 0
                dtTemp.Rows.Add(drTemp)
NextLine:
            End While
            oSR.Close()
            Return dsTemp.Tables(0)
        Catch ex As Exception
            MsgBox("عفواً يوجد خطأ بقراءة البيانات التاريخية", MsgBoxStyle.Critical, "النظام الرقمي المتكامل")
            End
        End Try
    End Function

#End Region

#Region "ConvertDate"
    ''' <summary>
    ''' Formats with an en-us culture, so digits and the Gregorian calendar do not depend on the
    ''' machine's current culture, and the zero-padded eight-digit result makes text comparison
    ''' follow date order.
    ''' </summary>
    Private Shared Function ConvertDate(ByVal DateConv As Date) As String
        Dim dtfi As DateTimeFormatInfo = (New CultureInfo("en-us", False)).DateTimeFormat
        dtfi.ShortDatePattern = "yyyyMMdd"
        Return DateConv.Date.ToString("yyyyMMdd", dtfi)
    End Function

#End Region

End Class
End Namespace
