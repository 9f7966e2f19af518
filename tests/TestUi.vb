Imports System.IO
Imports System.Reflection
Imports Xunit

' The forms share one display and the program keeps Shared state: run the tests one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What the tests need to run the program's forms: its folder, its data files, and the
''' modal dialogs it opens.</summary>
Public Module TestUi

    ''' <summary>The program's folder (Application.StartupPath): here the test host's folder.</summary>
    Public ReadOnly Property AppDir As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>Copies files from data/ (the server stand-in's price files), or else from the
    ''' program's output (the files that ship with it), into the program's folder.</summary>
    Public Sub Place(ParamArray names() As String)
        Dim output = Path.GetDirectoryName(GetType(TestUi).Assembly.Location)
        For Each name In names
            Dim source = Path.Combine(output, "data", name)
            If Not File.Exists(source) Then source = Path.Combine(output, name)
            File.Copy(source, Path.Combine(AppDir, name), True)
        Next
    End Sub

    ''' <summary>Runs action; each modal form that opens meanwhile goes to onDialog (True: it was
    ''' handled there), else it is closed. Returns the texts of the closed message boxes, and
    ''' "[TypeName]" for other closed forms.</summary>
    Public Function Answering(ByVal action As Action, Optional ByVal onDialog As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Modal OrElse Not f.Visible OrElse seen.Contains(f) Then Continue For
                    seen.Add(f)
                    Dim message = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If message IsNot Nothing Then
                        texts.Add(CStr(message.GetValue(f)))
                        f.Close()
                    ElseIf onDialog Is Nothing OrElse Not onDialog(f) Then
                        texts.Add("[" & f.GetType().Name & "]")
                        f.Close()
                    End If
                Next
            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Return texts
    End Function
End Module
