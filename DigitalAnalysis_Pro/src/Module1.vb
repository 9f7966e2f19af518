Module Module1

    ''' <summary>
    ''' Windows Forms dialogs need a single-threaded apartment.
    ''' </summary>
    <STAThread()>
    Sub Main()
        Dim objMain As StockFrm
        Dim Lgn As New Login
        ' Modal, so the stock form opens only after this closes.
        Lgn.ShowDialog()

        objMain = New StockFrm
        objMain.ShowDialog()


    End Sub

End Module
