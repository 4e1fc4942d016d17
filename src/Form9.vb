''' <summary>
''' Everything this form shows comes from its designer partial class.
''' </summary>
Public Class Form9

End Class
