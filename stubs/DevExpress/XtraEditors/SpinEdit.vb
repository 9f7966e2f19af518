' Stand-in for the DevExpress SpinEdit, written from the Digital form that uses it: a text box
' for a number with up and down buttons. Text is what the user typed; Value is its number.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Class SpinEdit
        Inherits UpDownBase

        Public Sub New()
            ' A number reads left to right; in a right-to-left form Mono would put it under the buttons.
            For Each c As Control In Controls
                c.RightToLeft = RightToLeft.No
            Next
        End Sub

        Public ReadOnly Property Properties As New SpinEditProperties

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        ''' <summary>The number in the text box (0 when it holds none).</summary>
        Public Property Value As Decimal
            Get
                Return CDec(Val(Text))
            End Get
            Set(ByVal value As Decimal)
                Text = value.ToString(CultureInfo.InvariantCulture)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = Convert.ToDecimal(value, CultureInfo.InvariantCulture)
            End Set
        End Property

        Public Overrides Sub UpButton()
            Value += 1
        End Sub

        Public Overrides Sub DownButton()
            Value -= 1
        End Sub

        Protected Overrides Sub UpdateEditText()
            Value = Value
        End Sub
    End Class

    ''' <summary>A SpinEdit's settings.</summary>
    Public Class SpinEditProperties
        Implements ISupportInitialize

        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Property ValidateOnEnterKey As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
