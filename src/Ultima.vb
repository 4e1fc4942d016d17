''' <summary>
''' Holds one string property, bb, initialized empty rather than Nothing.
''' </summary>
Public Class Ultima

    Public Property bb As String = ""

End Class
