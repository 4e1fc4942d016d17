' Lets the user draw orange freehand strokes over a background image, then flattens those strokes
' onto a copy of the image, saves it as a JPEG and hands it to Form11 as base64 text. The mouse
' handlers build one GraphicsPath per stroke in the shared paths list, and Paint draws that list
' over PictureBox3 on every refresh. PictureBox1 keeps the unmarked background, so undo only has
' to drop the last path and repaint. The finishing buttons write the file, fill TextBox1 and
' Form11.TextBox10, call Form11.patin_upd and close this form.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.IO

Public Class Form18_fin
    Dim base64 As Object = 0
    Dim bmp As Bitmap
    ''' <summary>
    ''' One path per stroke in drawing order, so removing the last entry undoes the most recent
    ''' stroke.
    ''' </summary>
    Private paths As New List(Of GraphicsPath)()
    ''' <summary>
    ''' Set on MouseDown and cleared on MouseUp, so it only refers to the stroke in progress.
    ''' </summary>
    Private current As GraphicsPath

    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox3.MouseDown
        current = New GraphicsPath()
        ' A zero-length segment seeds the path so GetLastPoint already has a point when the first
        ' MouseMove arrives.
        current.AddLine(e.Location, e.Location)
        paths.Add(current)
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox3.MouseMove

        If (e.Button = MouseButtons.Left) Then
            ' Each move appends a segment from the previous end to the cursor, for example (10,10)
            ' to (14,12). Refresh raises Paint so the stroke shows while it is drawn.
            current.AddLine(current.GetLastPoint(), e.Location)
            PictureBox3.Refresh()
        End If

    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PictureBox3.MouseUp
        current = Nothing
    End Sub

    Private Sub PictureBox3_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox3.Paint

        ' Strokes are drawn on top of the image rather than into it, so a path removed from the
        ' list disappears on the next refresh.
        For Each path As GraphicsPath In paths
            e.Graphics.DrawPath(Pens.Orange, path)
        Next

    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk

        ' Draws on a copy of the clean background, and stroke coordinates are used directly as
        ' pixel coordinates of that copy.
        Dim bitmap As New Bitmap(PictureBox1.Image)
        Dim g As Graphics = Graphics.FromImage(bitmap)
        For Each path As GraphicsPath In paths
            g.DrawPath(Pens.Orange, path)
        Next
        PictureBox2.Image = bitmap
        g.Dispose()
    End Sub

    Private Sub UndoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If paths.Count > 0 Then
            ' An empty list is left as it is.
            paths.RemoveAt(paths.Count - 1)
            PictureBox3.Refresh()
        End If

    End Sub

#Region "draw"

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form11.Show()
        Me.Hide()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If paths.Count > 0 Then
            Me.paths.RemoveAt(paths.Count - 1)
            PictureBox3.Refresh()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' An existing file is sent to the recycle bin before it is rewritten. A new file is also
        ' copied to c:/imagen/2/prueba2.Jpeg.
        If My.Computer.FileSystem.FileExists("c:/imagen/1/prueba.Jpeg") Then
            FileClose(1)

            My.Computer.FileSystem.DeleteFile("c:/imagen/1/prueba.Jpeg", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.ThrowException)
            FileClose(1)
            FileClose(1)
            Dim bitmap As New Bitmap(PictureBox1.Image)

            Dim ga As Graphics = Graphics.FromImage(bitmap)
            For Each path As GraphicsPath In paths
                ga.DrawPath(Pens.Orange, path)
            Next

            ga.Dispose()
            bitmap.Save("c:/imagen/1/prueba.Jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
            FileClose(1)

            ' Reloads the saved file so the base64 text carries the JPEG-encoded result rather
            ' than the in-memory bitmap.
            Dim bm As New Bitmap("c:/imagen/1/prueba.Jpeg")
            FileClose(1)

            TextBox1.Text = I2BB2I.ImageToBase64(bm)
            Form11.TextBox10.Text = I2BB2I.ImageToBase64(bm)
            bitmap.Dispose()
            bm.Dispose()

        ElseIf Not My.Computer.FileSystem.FileExists("c:/imagen/1/prueba.Jpeg") Then
            FileClose(1)

            Dim bitmap As New Bitmap(PictureBox1.Image)

            Dim ga As Graphics = Graphics.FromImage(bitmap)
            For Each path As GraphicsPath In paths
                ga.DrawPath(Pens.Orange, path)
            Next

            ga.Dispose()
            bitmap.Save("c:/imagen/1/prueba.Jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
            FileClose(1)

            My.Computer.FileSystem.CopyFile("c:/imagen/1/prueba.Jpeg",
    "c:/imagen/2/prueba2.Jpeg", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)
            FileClose(1)
            Dim bm As New Bitmap("c:/imagen/1/prueba.Jpeg")

            TextBox1.Text = I2BB2I.ImageToBase64(bm)
            Form11.TextBox10.Text = I2BB2I.ImageToBase64(bm)
            bitmap.Dispose()
            bm.Dispose()
        End If
        ' Form11 is shown and refreshed with patin_upd before this form closes.
        Form11.Show()
        Form11.patin_upd()
        Me.Close()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Decodes TextBox1 back into an image and previews it in PictureBox2.
        bmp = I2BB2I.Base64ToImage(Me.TextBox1.Text)
        Me.PictureBox2.Image = bmp

    End Sub


#End Region

    Private Sub Form18_fin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Uses Form11's current picture as the background when it has one, otherwise the
        ' fondo_ojo_orig resource.
        If Form11.PictureBox2.Image Is Nothing Then

            PictureBox1.Image = My.Resources.fondo_ojo_orig
            PictureBox3.Image = My.Resources.fondo_ojo_orig
        Else
            PictureBox1.Image = Form11.PictureBox2.Image
            PictureBox3.Image = Form11.PictureBox2.Image

        End If

    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

    End Sub

    ''' <summary>
    ''' Flattens and saves like Button2, but overwrites the file in place with no delete or copy
    ''' step.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click


        Dim bitmap As New Bitmap(PictureBox1.Image)
        Dim g As Graphics = Graphics.FromImage(bitmap)
        For Each path As GraphicsPath In paths
            g.DrawPath(Pens.Orange, path)
        Next

        g.Dispose()
        bitmap.Save("c:/imagen/1/prueba.Jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
        bitmap.Dispose()

        FileClose(1) 'a veces se queda un archivo abierto
        Dim bm As New Bitmap("c:/imagen/1/prueba.Jpeg")

        FileClose(1)
        TextBox1.Text = I2BB2I.ImageToBase64(bm)
        Form11.TextBox10.Text = I2BB2I.ImageToBase64(bm)
        bitmap.Dispose()


        TextBox1.Text = I2BB2I.ImageToBase64(bm)
        Form11.TextBox10.Text = I2BB2I.ImageToBase64(bm)
        bitmap.Dispose()
        bm.Dispose() 'libera la imagen guardada y me deja sobrescribir la imagen desde lña base 64
        Form11.Show()
        Form11.patin_upd()
        Me.Close()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Removes the most recent stroke, the same as Button3.
        If paths.Count > 0 Then
            paths.RemoveAt(paths.Count - 1)
            PictureBox3.Refresh()
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Discards the strokes and sends the original resource image to Form11 as base64.
        PictureBox3.Image = My.Resources.fondo_ojo_orig
        Form11.TextBox10.Text = I2BB2I.ImageToBase64(PictureBox3.Image)
        Form11.Show()
        Form11.patin_upd()
        Me.Close()
    End Sub

End Class
