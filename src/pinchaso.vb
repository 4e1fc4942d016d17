''' <summary>
''' Holds a subset of Student's property names, all strings that default to empty, with no Image or
''' client fields.
''' </summary>
Public Class Pinchaso
    Public Property Ultima As String = ""
    Public Property City As String = ""
    Public Property FullName As String = ""
    Public Property ID As String = ""
    Public Property Modelo As String = ""
    Public Property RollNo As String = ""
    Public Property Grade As String = ""
    Public Property Section As String = ""
    Public Property Sucursu As String = ""
    Public Property Tecrespo As String = ""
    Public Property UrlTall As String = ""
End Class
