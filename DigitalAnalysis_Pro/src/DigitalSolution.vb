''' <summary>
''' Declares a public class that has no fields, methods or behaviour yet.
''' </summary>
Public Class DigitalSolution

End Class
