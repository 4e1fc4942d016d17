''' <summary>
''' Lets the user draw freehand strokes on a picture box and keeps each stroke as a GraphicsPath in
''' a list. Mouse down starts a path and appends it to the list, moving with the left button held
''' extends it, and mouse up drops the reference. Paint redraws every stored path in orange. Undo
''' disposes and removes the newest path, and saving draws all paths over a copy of the picture's
''' image and writes it as a PNG.
''' </summary>
Public Class Form19
    ''' <summary>
    ''' List order is drawing order, so undo always takes the most recent stroke from the end.
    ''' </summary>
    Private paths As New List(Of System.Drawing.Drawing2D.GraphicsPath)
    ''' <summary>
    ''' Refers to the same object as the last list entry from mouse down until mouse up.
    ''' </summary>
    Private current As System.Drawing.Drawing2D.GraphicsPath
    Private Sub PictureBox1_MouseDown(ByVal sender As Object,
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Begin a new GraphicsPath.
        current = New System.Drawing.Drawing2D.GraphicsPath
        ' A zero-length line gives the path a first point, which GetLastPoint in MouseMove needs.
        current.AddLine(e.Location, e.Location)

        ' Save it in the List.
        paths.Add(current)
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object,
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' See if we are drawing.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Add to the current GraphicsPath.
            current.AddLine(current.GetLastPoint, e.Location)

            ' Redraw.
            PictureBox1.Refresh()
        End If
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object,
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Finish the current GraphicsPath.
        current = Nothing
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object,
        ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Draw the GraphicsPaths.
        For Each path As System.Drawing.Drawing2D.GraphicsPath In
                paths
            e.Graphics.DrawPath(Pens.Orange, path)
        Next path
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object,
      ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object,
      ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' Save down the bitmap.
        Dim bm As New Bitmap(PictureBox1.Image)
        Dim gr As Graphics =
                Graphics.FromImage(bm)
        ' Drawing onto the copy leaves the picture box's own image unchanged.
        For Each path As System.Drawing.Drawing2D.GraphicsPath In
                paths
            gr.DrawPath(Pens.Orange, path)
        Next path
        gr.Dispose()
        bm.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Png)
        bm.Dispose()
    End Sub

    Private Sub UndoToolStripButton_Click(ByVal sender As System.Object,
      ByVal e As System.EventArgs) Handles UndoToolStripButton.Click
        ' Guards against index -1 when the list is empty.
        If paths.Count > 0 Then
            ' Remove the last GraphicsPath.
            paths(paths.Count - 1).Dispose()
            ' Disposal happens first because the list holds the only stored reference.
            paths.RemoveAt(paths.Count - 1)

            ' Redraw.
            Me.PictureBox1.Refresh()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

    End Sub
End Class
