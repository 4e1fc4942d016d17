Imports System.Drawing.Printing

''' <summary>
''' Receipt print calls of Form5 and Form8. NewPrint starts an empty receipt, SetFont sets the font
''' of what follows, each Print adds a line, and DoPrint prints them top to bottom on one page of
''' the default printer.
''' </summary>
Public Module ReceiptPrinting
    Private Class ReceiptLine
        Public Picture As Image
        Public Size As Size
        Public Text As String
        Public Widths As Integer()
        Public Indent As Integer
        Public Font As Font
    End Class

    Private receipt As New List(Of ReceiptLine)
    Private currentFont As New Font("Courier New", 8)

    Public Sub NewPrint()
        receipt = New List(Of ReceiptLine)
    End Sub

    Public Sub SetFont(name As String, size As Single, style As FontStyle)
        currentFont = New Font(name, size, style)
    End Sub

    Public Sub Print(picture As Image, width As Integer, height As Integer)
        receipt.Add(New ReceiptLine With {.Picture = picture, .Size = New Size(width, height)})
    End Sub

    Public Sub Print(text As String)
        receipt.Add(New ReceiptLine With {.Text = text, .Font = currentFont})
    End Sub

    ''' <summary>
    ''' The ";"-separated parts of text stand in columns of the given widths. indent is how far, in
    ''' pixels, the first column starts from the left margin (both callers start at the margin: 0).
    ''' </summary>
    Public Sub Print(text As String, widths As Integer(), indent As Integer)
        receipt.Add(New ReceiptLine With {.Text = text, .Widths = widths, .Indent = indent, .Font = currentFont})
    End Sub

    Public Sub DoPrint()
        Using document As New PrintDocument()
            AddHandler document.PrintPage, AddressOf PrintPage
            document.Print()
        End Using
    End Sub

    Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim left As Single = e.MarginBounds.Left
        Dim y As Single = e.MarginBounds.Top
        For Each line In receipt
            If line.Picture IsNot Nothing Then
                e.Graphics.DrawImage(line.Picture, left, y, line.Size.Width, line.Size.Height)
                y += line.Size.Height
            ElseIf line.Widths Is Nothing Then
                e.Graphics.DrawString(line.Text, line.Font, Brushes.Black, left, y)
                y += line.Font.GetHeight(e.Graphics)
            Else
                Dim parts = line.Text.Split(";"c)
                Dim x As Single = left + line.Indent
                For i = 0 To line.Widths.Length - 1
                    ' A height of 0 leaves the cell unclipped below.
                    Dim cell As New RectangleF(x, y, line.Widths(i), 0)
                    e.Graphics.DrawString(If(i < parts.Length, parts(i), ""), line.Font, Brushes.Black, cell)
                    x += line.Widths(i)
                Next
                y += line.Font.GetHeight(e.Graphics)
            End If
        Next
        e.HasMorePages = False
    End Sub
End Module
