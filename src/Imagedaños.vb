''' <summary>
''' Holds one string, Ultima, which starts empty rather than Nothing.
''' </summary>
Public Class Imagedaños
    Public Property Ultima As String = ""
End Class
