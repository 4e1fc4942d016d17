' Lets the user draw freehand orange strokes over the picture box image, undo them newest first,
' and save the image with the strokes drawn in as PNG. Each mouse press starts a new GraphicsPath
' in a shared list, left-button moves extend the newest one, and Paint redraws every path. Strokes
' stay only in the list until saving. A fixed image file can also be loaded into the box or
' converted to text by I2BB2I.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Public Class Form18_notorig
    ''' <summary>
    ''' Kept in drawing order, so the last entry is always the newest stroke.
    ''' </summary>
    Dim paths As New List(Of GraphicsPath)
    Dim current As GraphicsPath
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        current = New GraphicsPath()
        ' A zero-length line gives the path a last point for MouseMove to continue from.
        current.AddLine(e.Location, e.Location)
        paths.Add(current)
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        ' Moves without the left button held add nothing.
        If e.Button <> System.Windows.Forms.MouseButtons.Left Then Return
        current.AddLine(current.GetLastPoint(), e.Location)
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        current = Nothing
    End Sub

    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        For Each path As GraphicsPath In paths
            e.Graphics.DrawPath(Pens.Orange, path)
        Next
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return
        ' Drawing on a copy leaves PictureBox1.Image unchanged, so the strokes stay undoable.
        Dim bmp As New Bitmap(PictureBox1.Image)
        Dim g As Graphics = Graphics.FromImage(bmp)
        For Each pth As GraphicsPath In paths
            g.DrawPath(Pens.Orange, pth)
        Next pth
        g.Dispose()
        bmp.Save(SaveFileDialog1.FileName, ImageFormat.Png)
        bmp.Dispose()
    End Sub

    Private Sub UndoToolStripButton_Click(sender As Object, e As EventArgs) Handles UndoToolStripButton.Click
        If paths.Count > 0 Then
            paths.RemoveAt(paths.Count - 1) 'pila lifo
            PictureBox1.Refresh()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub CargarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CargarToolStripMenuItem.Click
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = System.Drawing.Image.FromFile("c:/imagen/pruebalimpia.png")
        ' The replaced image is disposed only after the swap.
        old.Dispose()

    End Sub

    Private Sub ConvertirATextoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConvertirATextoToolStripMenuItem.Click
        Dim bmp As Bitmap = New Bitmap("c:/imagen/pruebalimpia.png")
        TextBox1.Text = I2BB2I.ImageToBase64(bmp)
        bmp.Dispose()
        If File.Exists("C:\UserFiles\TestFiles\test.txt") Then My.Computer.FileSystem.CopyFile("C:\UserFiles\TestFiles\test.txt", "C:\UserFiles\TestFiles2\test.txt", True)
    End Sub
End Class
