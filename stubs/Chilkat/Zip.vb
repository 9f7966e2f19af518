' Stand-in for the Chilkat zip component (Chilkat.Zip), written from its one caller,
' Client.UnZipFile. OpenZip and Unzip really read and extract the archive with
' System.IO.Compression. UnlockComponent is the component's licence check: it always refuses.
Imports System.IO
Imports System.IO.Compression

Namespace Chilkat

    Public Class Zip
        Private zipPath As String

        ''' <summary>The component's licence check: refuses every unlock code.</summary>
        Public Function UnlockComponent(ByVal unlockCode As String) As Boolean
            Return False
        End Function

        ''' <summary>Opens an existing .zip; False when it is missing or not a zip.</summary>
        Public Function OpenZip(ByVal zipFileName As String) As Boolean
            Try
                ZipFile.OpenRead(zipFileName).Dispose()
                zipPath = zipFileName
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Extracts every file of the open zip under dirPath, replacing files already there.
        ''' Returns the number of files extracted, or -1 on failure.
        ''' </summary>
        Public Function Unzip(ByVal dirPath As String) As Integer
            Try
                Dim count As Integer = 0
                Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                    For Each entry As ZipArchiveEntry In archive.Entries
                        Dim target As String = Path.Combine(dirPath, entry.FullName)
                        Directory.CreateDirectory(Path.GetDirectoryName(target))
                        If entry.Name <> "" Then
                            entry.ExtractToFile(target, True)
                            count += 1
                        End If
                    Next
                End Using
                Return count
            Catch ex As Exception
                Return -1
            End Try
        End Function
    End Class

End Namespace
