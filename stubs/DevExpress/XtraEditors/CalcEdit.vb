' Stand-in for the DevExpress CalcEdit, written from StockFrm that uses it: a text box for a
' number with a drop-down button that opens a calculator. Typing (unless the text editor is
' disabled) or the calculator's "=" sets Value and raises EditValueChanged.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Class CalcEdit
        Inherits Control

        Private ReadOnly box As New TextBox
        Private ReadOnly dropButton As New Button
        Private _value As Decimal

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AddHandler dropButton.Paint, Sub(s, e) ControlPaint.DrawComboButton(e.Graphics, dropButton.ClientRectangle, ButtonState.Flat)
            dropButton.Dock = DockStyle.Right
            dropButton.Width = 18
            box.Dock = DockStyle.Fill
            box.Text = "0"
            Controls.Add(box)
            Controls.Add(dropButton)
            AddHandler box.TextChanged, AddressOf box_TextChanged
            AddHandler dropButton.Click, AddressOf dropButton_Click
            AddHandler Properties.Changed, Sub() box.ReadOnly = (Properties.TextEditStyle = TextEditStyles.DisableTextEditor)
        End Sub

        Public ReadOnly Property Properties As New CalcEditProperties

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return _value
            End Get
            Set(ByVal value As Decimal)
                box.Text = value.ToString(CultureInfo.InvariantCulture)
            End Set
        End Property

        Private Sub box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim typed As Decimal = CDec(Val(box.Text))
            If typed = _value Then Return
            _value = typed
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub dropButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Using calc As New CalcPopup(_value)
                calc.Location = PointToScreen(New Point(0, Height))
                If calc.ShowDialog(FindForm()) = DialogResult.OK Then Value = calc.Result
            End Using
        End Sub
    End Class

    ''' <summary>A CalcEdit's settings.</summary>
    Public Class CalcEditProperties
        Implements ISupportInitialize

        Private _textEditStyle As TextEditStyles

        Friend Event Changed As EventHandler

        ''' <summary>
        ''' Buttons and LookAndFeel are only stored here, and the editor always shows its single
        ''' drop-down button in the platform style, whereas DevExpress draws the buttons listed in
        ''' Buttons, in the skin chosen by LookAndFeel.
        ''' </summary>
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(ByVal value As TextEditStyles)
                _textEditStyle = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The calculator that drops down under a CalcEdit: "=" (or Enter) hands the
    ''' result to the editor, Escape leaves it unchanged.</summary>
    Friend Class CalcPopup
        Inherits Form

        Private ReadOnly display As New Label
        Private entry As String
        Private total As Decimal
        Private pending As String = ""
        Private fresh As Boolean = True

        Public Sub New(ByVal start As Decimal)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.Manual
            ShowInTaskbar = False
            KeyPreview = True
            ClientSize = New Size(4 * 32 + 4, 6 * 28 + 4)
            entry = start.ToString(CultureInfo.InvariantCulture)
            display.SetBounds(2, 2, 4 * 32, 26)
            display.BorderStyle = BorderStyle.Fixed3D
            display.TextAlign = ContentAlignment.MiddleRight
            display.BackColor = SystemColors.Window
            display.Text = entry
            Controls.Add(display)
            ' This popup has only these seventeen keys, whereas the DevExpress calculator also has
            ' memory, square-root, percent and reciprocal keys.
            Dim keys() As String = {"7", "8", "9", "/", "4", "5", "6", "*", "1", "2", "3", "-", "0", ".", "=", "+", "C"}
            For i As Integer = 0 To keys.Length - 1
                Dim b As New Button With {.Text = keys(i), .TabStop = False}
                b.SetBounds(2 + (i Mod 4) * 32, 30 + (i \ 4) * 28, 32, 28)
                AddHandler b.Click, Sub(s, e) Press(CType(s, Button).Text)
                Controls.Add(b)
            Next
        End Sub

        ''' <summary>The value computed when "=" was pressed.</summary>
        Public ReadOnly Property Result As Decimal
            Get
                Return total
            End Get
        End Property

        Private Sub Press(ByVal key As String)
            Select Case key
                Case "C"
                    entry = "0"
                    total = 0
                    pending = ""
                    fresh = True
                Case "."
                    If fresh Then entry = "0"
                    If Not entry.Contains(".") Then entry &= "."
                    fresh = False
                Case "+", "-", "*", "/", "="
                    Apply()
                    pending = key
                    fresh = True
                    entry = total.ToString(CultureInfo.InvariantCulture)
                    If key = "=" Then DialogResult = DialogResult.OK
                Case Else
                    entry = If(fresh OrElse entry = "0", key, entry & key)
                    fresh = False
            End Select
            display.Text = entry
        End Sub

        ''' <summary>Applies the pending operator to the running total and the entry.</summary>
        Private Sub Apply()
            Dim x As Decimal = Decimal.Parse(entry, CultureInfo.InvariantCulture)
            Try
                Select Case pending
                    Case "+" : total += x
                    Case "-" : total -= x
                    Case "*" : total *= x
                    Case "/" : total /= x
                    Case Else : total = x
                End Select
            Catch ex As ArithmeticException
                total = 0
            End Try
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Dim key As String = If(e.KeyChar = ChrW(13), "=", If(e.KeyChar = ","c, ".", e.KeyChar.ToString().ToUpperInvariant()))
            If "0123456789.+-*/=C".Contains(key) Then Press(key)
            If e.KeyChar = ChrW(27) Then DialogResult = DialogResult.Cancel
        End Sub
    End Class
End Namespace
