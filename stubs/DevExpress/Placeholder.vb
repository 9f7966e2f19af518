' Stand-in for the DevExpress library (placeholder until the grid stand-in lands).
Namespace DevExpress.Utils
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
End Namespace
