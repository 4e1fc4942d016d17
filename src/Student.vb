''' <summary>
''' Plain record of student, client and workshop details, kept entirely as strings. Every property
''' starts as an empty string, so none is Nothing until set. Image holds a Base64-encoded image,
''' which Base64Codec.GetImageFromBase64 can turn into a bitmap and ConvertImageToBase64 can produce
''' from an image.
''' </summary>
Public Class Student
    Public Property FullName As String = ""
    Public Property RollNo As String = ""
    Public Property Ultima As String = ""
    Public Property Grade As String = ""
    Public Property Section As String = ""
    Public Property Presupu As String = ""
    Public Property Sucursu As String = ""
    Public Property Detalle As String = ""
    Public Property Detalle2 As String = ""
    Public Property Tecrespo As String = ""
    Public Property UrlTall As String = ""
    Public Property Modelo As String = ""
    Public Property Clinom As String = ""
    Public Property Clidni As String = ""
    Public Property Clitel As String = ""
    Public Property Patatus As String = ""
    Public Property Name As String = ""
    Public Property ID As String = ""
    Public Property Gender As String = ""
    Public Property City As String = ""
    Public Property Image As String = "" ' Image Stream in Base64 String format
    Public Property Localidad As String = ""
    Public Property Pais As String = ""
End Class
