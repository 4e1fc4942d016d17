''' <summary>
''' Plain form that Form2 creates at load and closes on exit.
''' </summary>
Public Class Form10
    Inherits System.Windows.Forms.Form
End Class
