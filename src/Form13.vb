''' <summary>
''' Plain form opened by Form2's hidden Button10.
''' </summary>
Public Class Form13
    Inherits System.Windows.Forms.Form
End Class
