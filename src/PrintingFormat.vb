''' <summary>
''' Alignment formats for receipt columns: text near (left) or far (right) and centred on the line.
''' </summary>
Public Class PrintingFormat
    Public ReadOnly Property MidLeft As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center}
    Public ReadOnly Property MidRight As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
End Class
