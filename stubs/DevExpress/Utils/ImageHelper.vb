' Stand-in for the DevExpress image helpers that the About dialog of DevExpress/src uses: loading an image from an
' assembly's resources, and the ImageCollection type whose assembly holds the dialog's images.
' The library's artwork cannot be had here: a missing image gives a blank placeholder.
Imports System.IO
Imports System.Reflection

Namespace DevExpress.Utils

    Public NotInheritable Class ImageHelper

        ''' <summary>Size of the blank placeholder: the About layout needs 400 wide and room below y 409.</summary>
        Private Shared ReadOnly PlaceholderSize As New Size(400, 450)

        Private Sub New()
        End Sub

        ''' <summary>Loads the resource named name, or ending in "." &amp; name, from asm;
        ''' a blank placeholder image when the assembly has no such resource.</summary>
        Public Shared Function CreateImageFromResources(ByVal name As String, ByVal asm As Assembly) As Image
            For Each resource As String In asm.GetManifestResourceNames()
                If resource = name OrElse resource.EndsWith("." & name) Then
                    Using stream As Stream = asm.GetManifestResourceStream(resource)
                        Using img As Image = Image.FromStream(stream)
                            Return New Bitmap(img)
                        End Using
                    End Using
                End If
            Next
            Return New Bitmap(PlaceholderSize.Width, PlaceholderSize.Height)
        End Function
    End Class

    ''' <summary>A list of images. Only its type is used: its assembly holds the About images.</summary>
    Public Class ImageCollection
    End Class
End Namespace
