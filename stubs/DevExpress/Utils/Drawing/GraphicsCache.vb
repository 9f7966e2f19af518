' Stand-in for the DevExpress drawing helpers that the About dialog of DevExpress/src uses: GraphicsCache (the
' Graphics of one paint) and GraphicsInfo (a Graphics to measure with when none is given).
Namespace DevExpress.Utils.Drawing

    ''' <summary>The Graphics of one paint event, with the brushes made for it.</summary>
    Public Class GraphicsCache
        Implements IDisposable

        Private ReadOnly _brushes As New Dictionary(Of Color, Brush)

        Public Sub New(ByVal e As PaintEventArgs)
            Graphics = e.Graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics

        ''' <summary>A solid brush of color, made once per cache.</summary>
        Public Function GetSolidBrush(ByVal color As Color) As Brush
            Dim brush As Brush = Nothing
            If Not _brushes.TryGetValue(color, brush) Then
                brush = New SolidBrush(color)
                _brushes.Add(color, brush)
            End If
            Return brush
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each brush As Brush In _brushes.Values
                brush.Dispose()
            Next
            _brushes.Clear()
        End Sub
    End Class

    ''' <summary>Lends a Graphics: the given one, or one of the screen made here and released after.</summary>
    Public Class GraphicsInfo
        Private _made As Graphics

        Public Function AddGraphics(ByVal g As Graphics) As Graphics
            If g IsNot Nothing Then Return g
            If _made Is Nothing Then _made = Graphics.FromHwnd(IntPtr.Zero)
            Return _made
        End Function

        Public Sub ReleaseGraphics()
            If _made Is Nothing Then Return
            _made.Dispose()
            _made = Nothing
        End Sub
    End Class
End Namespace
