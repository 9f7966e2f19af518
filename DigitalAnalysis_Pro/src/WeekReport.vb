''' <summary>
''' A Windows Forms window whose class adds nothing to the base Form.
''' </summary>
Public Class WeekReport
    Inherits System.Windows.Forms.Form
End Class
