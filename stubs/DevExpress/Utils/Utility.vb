' Stand-in for the DevExpress licence queries that the About dialog of DevExpress/src makes. No licence of that
' library is installed here, so there is no serial, no user data, no edition and no product text.
Imports DevExpress.Utils.About

Namespace DevExpress.Utils

    ''' <summary>Licence queries. Nothing is registered here.</summary>
    Public NotInheritable Class Utility

        Private Sub New()
        End Sub

        ''' <summary>The serial of a product: "" as none is registered.</summary>
        Public Shared Function [Get](ByVal kind As ProductKind, ByVal stage As ProductInfoStage) As String
            Return ""
        End Function

        ''' <summary>The registered user: Nothing as none is registered.</summary>
        Public Shared Function GetInfo() As DevExpress.Internal.UserData
            Return Nothing
        End Function

        ''' <summary>The static About form is offered only to a registered user.</summary>
        Public Shared Function GetAllowStaticAbout() As Boolean
            Return GetInfo() IsNot Nothing
        End Function

        ''' <summary>The registered edition: none.</summary>
        Public Shared Function GetDXperienceKind() As ProductKind
            Return ProductKind.Default
        End Function

        ''' <summary>The products under evaluation: none listed.</summary>
        Public Shared Function GetTrialText() As String
            Return ""
        End Function

        ''' <summary>The registered products: none.</summary>
        Public Shared Function GetRegisteredText() As String
            Return ""
        End Function
    End Class
End Namespace

Namespace DevExpress.Internal

    ''' <summary>A registered user. None exists here, so it is never created.</summary>
    Public Class UserData
        Private Sub New()
        End Sub
    End Class
End Namespace
