Namespace Global.CLSys

    ''' <summary>The program's version, shown in the main window's header and sent to CheckUpdate.</summary>
    Public NotInheritable Class VSys
        Public Const Version As String = "1.0"
    End Class

End Namespace
