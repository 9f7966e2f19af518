' Stand-in for the DevExpress control helper that the XtraForm of DevExpress/src uses: it holds a control's
' appearance and look-and-feel and reports their changes back to the control.
Imports DevExpress.LookAndFeel

Namespace DevExpress.Utils

    ''' <summary>A control that a ControlHelper serves.</summary>
    Public Interface IDXControl
        ReadOnly Property Control As Control
        Sub OnLookAndFeelStyleChanged(ByVal sender As Object)
        Sub OnAppearanceChanged(ByVal sender As Object)
    End Interface

    ''' <summary>Holds the appearance and look-and-feel of one control.</summary>
    Public Class ControlHelper
        Implements IDisposable

        Private _owner As IDXControl
        Private ReadOnly _appearance As New AppearanceObject
        Private ReadOnly _lookAndFeel As New UserLookAndFeel

        ''' <summary>With notify True, changes of the appearance or the style are reported to owner.</summary>
        Public Sub New(ByVal owner As IDXControl, ByVal notify As Boolean)
            If Not notify Then Return
            _owner = owner
            AddHandler _appearance.Changed, AddressOf OnAppearanceChanged
            AddHandler _lookAndFeel.StyleChanged, AddressOf OnStyleChanged
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        Private Sub OnAppearanceChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _owner IsNot Nothing Then _owner.OnAppearanceChanged(Me)
        End Sub

        Private Sub OnStyleChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _owner IsNot Nothing Then _owner.OnLookAndFeelStyleChanged(Me)
        End Sub

        ''' <summary>Stops the reports; may be called more than once. Appearance and LookAndFeel stay readable.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If _owner Is Nothing Then Return
            RemoveHandler _appearance.Changed, AddressOf OnAppearanceChanged
            RemoveHandler _lookAndFeel.StyleChanged, AddressOf OnStyleChanged
            _owner = Nothing
        End Sub
    End Class
End Namespace
