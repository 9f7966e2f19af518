' Stand-in for the DevExpress info label that the About dialog of DevExpress/src shows: a row of text pieces,
' each in its own colour, wrapped word by word within the label; clickable pieces raise ItemClick.
Imports System.Collections.ObjectModel
Imports System.Text.RegularExpressions

Namespace DevExpress.Utils.Controls

    ''' <summary>One text piece of a LabelInfo. Active pieces are clickable.</summary>
    Public Class LabelInfoText
        Public Sub New(ByVal text As String, ByVal color As Color, ByVal active As Boolean)
            Me.Text = text
            Me.Color = color
            Me.Active = active
        End Sub

        Public ReadOnly Property Text As String
        ''' <summary>Color.Empty: the label's ForeColor.</summary>
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Active As Boolean
    End Class

    Public Class LabelInfoTextCollection
        Inherits Collection(Of LabelInfoText)

        Private ReadOnly _owner As Control

        Public Sub New(ByVal owner As Control)
            _owner = owner
        End Sub

        Public Overloads Function Add(ByVal text As String) As LabelInfoText
            Return Add(text, Color.Empty, False)
        End Function

        Public Overloads Function Add(ByVal text As String, ByVal active As Boolean) As LabelInfoText
            Return Add(text, Color.Empty, active)
        End Function

        Public Overloads Function Add(ByVal text As String, ByVal color As Color, ByVal active As Boolean) As LabelInfoText
            Dim item As New LabelInfoText(text, color, active)
            Add(item)
            Return item
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As LabelInfoText)
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
    End Class

    Public Class LabelInfoItemClickEventArgs
        Inherits EventArgs

        Public Sub New(ByVal infoText As LabelInfoText)
            Me.InfoText = infoText
        End Sub

        Public ReadOnly Property InfoText As LabelInfoText
    End Class

    ''' <summary>Shows its Texts in order. A line break inside a text starts a new line; the text
    ''' "&lt;BREAK&gt;" ends the current line unless it is still empty.</summary>
    Public Class LabelInfo
        Inherits Control

        Private Const BreakText As String = "<BREAK>"
        Private Shared ReadOnly Format As StringFormat = CreateFormat()
        Private ReadOnly _pieces As New List(Of Piece)

        ''' <summary>One laid-out word of a text.</summary>
        Private Class Piece
            Public Item As LabelInfoText
            Public Word As String
            Public Bounds As RectangleF
        End Class

        Public Event ItemClick As EventHandler(Of LabelInfoItemClickEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            SetStyle(ControlStyles.Selectable, False)
            Texts = New LabelInfoTextCollection(Me)
        End Sub

        Public ReadOnly Property Texts As LabelInfoTextCollection

        Private Shared Function CreateFormat() As StringFormat
            Dim result As StringFormat = CType(StringFormat.GenericTypographic.Clone(), StringFormat)
            result.FormatFlags = result.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Return result
        End Function

        ''' <summary>Places each word (with its trailing spaces) after the one before, moving to a
        ''' new line where it would pass the right edge.</summary>
        Private Sub LayoutTexts(ByVal g As Graphics)
            _pieces.Clear()
            Dim x, y As Single
            Dim lineHeight As Single = Font.GetHeight(g)
            For Each item As LabelInfoText In Texts
                If item.Text = BreakText Then
                    If x > 0 Then x = 0 : y += lineHeight
                    Continue For
                End If
                Dim lines() As String = item.Text.Replace(ControlChars.Cr, "").Split(ControlChars.Lf)
                For i As Integer = 0 To lines.Length - 1
                    If i > 0 Then x = 0 : y += lineHeight
                    For Each word As Match In Regex.Matches(lines(i), "\S*\s*")
                        If word.Value = "" Then Continue For
                        Dim w As Single = g.MeasureString(word.Value, Font, PointF.Empty, Format).Width
                        If x > 0 AndAlso x + w > Width Then x = 0 : y += lineHeight
                        _pieces.Add(New Piece With {.Item = item, .Word = word.Value, .Bounds = New RectangleF(x, y, w, lineHeight)})
                        x += w
                    Next
                Next
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            LayoutTexts(e.Graphics)
            For Each piece As Piece In _pieces
                Using brush As New SolidBrush(If(piece.Item.Color.IsEmpty, ForeColor, piece.Item.Color))
                    e.Graphics.DrawString(piece.Word, Font, brush, piece.Bounds.Location, Format)
                End Using
            Next
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>A click on a word of an active text raises ItemClick with that text.</summary>
        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each piece As Piece In _pieces
                If piece.Item.Active AndAlso piece.Bounds.Contains(e.Location) Then
                    RaiseEvent ItemClick(Me, New LabelInfoItemClickEventArgs(piece.Item))
                    Return
                End If
            Next
        End Sub
    End Class
End Namespace
