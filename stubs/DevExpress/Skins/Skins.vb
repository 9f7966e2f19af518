' Stand-in for the DevExpress skin registry that the XtraForm of DevExpress/src reads. No skin exists here: form
' skins are off, and a skin's elements carry no colours of their own.
Imports DevExpress.LookAndFeel

Namespace DevExpress.Skins

    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub

        ''' <summary>Skinned form frames: off, as no skin exists here.</summary>
        Public Shared ReadOnly Property AllowFormSkins As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public NotInheritable Class CommonSkins
        Public Const SkinForm As String = "Form"

        Private Shared ReadOnly _skins As New Dictionary(Of String, Skin)

        Private Sub New()
        End Sub

        ''' <summary>The skin that lookAndFeel names, one object per name.</summary>
        Public Shared Function GetSkin(ByVal lookAndFeel As UserLookAndFeel) As Skin
            Dim result As Skin = Nothing
            If Not _skins.TryGetValue(lookAndFeel.SkinName, result) Then
                result = New Skin
                _skins.Add(lookAndFeel.SkinName, result)
            End If
            Return result
        End Function
    End Class

    ''' <summary>A skin: its elements by name.</summary>
    Public Class Skin
        Private ReadOnly _elements As New Dictionary(Of String, SkinElement)

        Default Public ReadOnly Property Item(ByVal name As String) As SkinElement
            Get
                Dim result As SkinElement = Nothing
                If Not _elements.TryGetValue(name, result) Then
                    result = New SkinElement
                    _elements.Add(name, result)
                End If
                Return result
            End Get
        End Property
    End Class

    ''' <summary>One element of a skin.</summary>
    Public Class SkinElement
        ''' <summary>Puts the element's colours into appearance: it has none here, so the
        ''' appearance keeps its own.</summary>
        Public Sub Apply(ByVal appearance As DevExpress.Utils.AppearanceDefault)
        End Sub
    End Class
End Namespace
