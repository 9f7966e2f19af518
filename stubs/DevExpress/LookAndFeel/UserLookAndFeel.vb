' Stand-in for the DevExpress look-and-feel types. Skins are never active here: ActiveStyle is
' always a plain style, and the skin name is only kept.
Namespace DevExpress.LookAndFeel

    Public Enum ActiveLookAndFeelStyle
        Flat
        Skin
    End Enum

    Public Interface ISupportLookAndFeel
        ReadOnly Property IgnoreChildren As Boolean
        ReadOnly Property LookAndFeel As UserLookAndFeel
    End Interface

    ''' <summary>The look-and-feel settings of a control.</summary>
    Public Class UserLookAndFeel
        Private _skinName As String = ""
        Private _useDefault As Boolean = True

        ''' <summary>Raised when the skin name or the use of the default changes.</summary>
        Public Event StyleChanged As EventHandler

        Public Property SkinName As String
            Get
                Return _skinName
            End Get
            Set(ByVal value As String)
                _skinName = value
                RaiseEvent StyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property UseDefaultLookAndFeel As Boolean
            Get
                Return _useDefault
            End Get
            Set(ByVal value As Boolean)
                _useDefault = value
                RaiseEvent StyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>No skin painter exists here, so the active style is never Skin.</summary>
        Public ReadOnly Property ActiveStyle As ActiveLookAndFeelStyle
            Get
                Return ActiveLookAndFeelStyle.Flat
            End Get
        End Property

        Public Sub SetSkinStyle(ByVal skinName As String)
            _useDefault = False
            Me.SkinName = skinName
        End Sub

        ''' <summary>True when the settings differ from the defaults (designer hook).</summary>
        Public Function ShouldSerialize() As Boolean
            Return _skinName <> "" OrElse Not _useDefault
        End Function
    End Class
End Namespace
