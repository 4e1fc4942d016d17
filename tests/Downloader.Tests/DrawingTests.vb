Imports System.IO

' Damage drawing over the scooter outline: Pendientes (Form11) with PatinPaint (Form18_fin),
' and Form19 and Form18_notorig, started by name.
Public Class DrawingTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test and recreates the
    ''' folders, the blank picture and test.txt. SetCurrentDirectory changes the directory for the
    ''' whole process.
    ''' </summary>
    Public Sub New()
        ' The workshop PC's folders and files on its C: drive, in the working folder here.
        Directory.SetCurrentDirectory(Ui.WorkFolder)
        ' The folder c:/imagen/1 is where PatinPaint's save puts prueba.Jpeg, which the first test
        ' checks for.
        Directory.CreateDirectory("c:/imagen/1")
        Directory.CreateDirectory("c:/imagen/2")
        ' The blank 100 by 50 picture has the size that the Cargar check in the Form18_notorig
        ' test expects.
        Using clean As New Bitmap(100, 50)
            clean.Save("c:/imagen/pruebalimpia.png", Imaging.ImageFormat.Png)
        End Using
        ' This is the file that Form18_notorig's convertir a texto copies to TestFiles2.
        File.WriteAllText("C:\UserFiles\TestFiles\test.txt", "prueba")
    End Sub

    ''' <summary>
    ''' Color.Orange is 255,165,0. These ranges accept it and nearby shades, so a stroke still
    ''' counts after its picture has been re-encoded; the PNG checks compare the colour exactly.
    ''' </summary>
    Private Shared Function IsOrange(c As Color) As Boolean
        Return c.R > 200 AndAlso c.G > 100 AndAlso c.G < 210 AndAlso c.B < 120
    End Function

    ''' <summary>
    ''' Near-white passes when all three channels are above 235.
    ''' </summary>
    Private Shared Function IsWhite(c As Color) As Boolean
        Return c.R > 235 AndAlso c.G > 235 AndAlso c.B > 235
    End Function

    <Fact>
    Public Sub PendientesMarksUndoesSavesAndResets()
        Ui.SeedLogin()
        Ui.Run(Sub()
                   ' Form11 is reached as a user would reach it: through the seeded login, then
                   ' Form2's Button8.
                   Dim pending = Ui.OpenFromLogin(Of Downloader.Form11)(Function(login) login.Button8)
                   pending.Button1.PerformClick()
                   Dim paint = Ui.Forms().Form18_fin
                   Assert.True(paint.Visible)
                   Ui.Stroke(paint.PictureBox3, New Point(100, 100), New Point(150, 100), New Point(200, 100))
                   Ui.Stroke(paint.PictureBox3, New Point(100, 300), New Point(200, 300))
                   ' Both undo buttons repaint the strokes' picture box.
                   Dim painted = 0
                   AddHandler paint.PictureBox3.Paint, Sub() painted += 1
                   paint.Button3.PerformClick()
                   ' Button3 undoes the y = 300 stroke and repaints once. That stroke is drawn
                   ' again and undone with Button7, so only the y = 100 line remains. That is why
                   ' (150,100) is orange and (150,300) is white below.
                   Assert.Equal(1, painted)
                   Ui.Stroke(paint.PictureBox3, New Point(100, 300), New Point(200, 300))
                   paint.Button7.PerformClick()
                   ' Button6 saves the picture, disposes the paint form and hands Form11 the
                   ' marked picture as Base64 text.
                   paint.Button6.PerformClick()
                   Assert.True(paint.IsDisposed)
                   Assert.True(File.Exists("c:/imagen/1/prueba.Jpeg"))
                   ' 540 by 815 is the size of the scooter outline, the same as Form19's saved
                   ' picture.
                   Assert.Equal(New Size(540, 815), Downloader.I2BB2I.Base64ToImage(pending.TextBox10.Text).Size)
                   Dim marked = CType(pending.PictureBox2.Image, Bitmap)
                   ' The second argument prints the actual colour when the check fails.
                   Assert.True(IsOrange(marked.GetPixel(150, 100)), marked.GetPixel(150, 100).ToString())
                   Assert.True(IsWhite(marked.GetPixel(150, 300)))

                   ' PatinPaint starts from the marked picture; Reiniciar hands Form11 the blank outline.
                   pending.Button1.PerformClick()
                   ' The earlier Form18_fin was disposed, so this instance is a new one; it must
                   ' start from the marked picture.
                   Dim again = Ui.Forms().Form18_fin
                   Assert.True(IsOrange(CType(again.PictureBox3.Image, Bitmap).GetPixel(150, 100)))
                   again.Button8.PerformClick()
                   Assert.True(IsWhite(CType(pending.PictureBox2.Image, Bitmap).GetPixel(150, 100)))

                   ' Button2 hides Form11 and shows Form2.
                   pending.Button2.PerformClick()
                   Assert.False(pending.Visible)
                   Assert.True(Ui.Forms().Form2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form19SavesItsStrokesAndUndoRemovesThem()
        ' The full paths are taken before Ui.Run, relative to the work folder that the constructor
        ' made current.
        Dim withStroke = Path.GetFullPath("form19-a.png")
        Dim afterUndo = Path.GetFullPath("form19-b.png")
        Ui.Run(Sub()
                   Dim form = Ui.Forms().Form19
                   form.Show()
                   Assert.Contains(form.FileToolStripMenuItem, form.MenuStrip1.Items.Cast(Of ToolStripItem)())
                   Assert.Contains(form.UndoToolStripButton, form.ToolStrip1.Items.Cast(Of ToolStripItem)())
                   Ui.Stroke(form.PictureBox1, New Point(50, 60), New Point(120, 60))
                   Ui.Click(form.SaveAsToolStripMenuItem, withStroke)
                   Ui.Click(form.UndoToolStripButton)
                   Ui.Click(form.SaveAsToolStripMenuItem, afterUndo)
               End Sub)
        Using saved As New Bitmap(withStroke), undone As New Bitmap(afterUndo)
            Assert.Equal(New Size(540, 815), saved.Size)
            ' (80,60) lies on the stroke from x 50 to x 120 at y 60. After undo the same point is
            ' white, so undo removes the stroke from the saved image and not only from the screen.
            Assert.Equal(Color.Orange.ToArgb(), saved.GetPixel(80, 60).ToArgb())
            Assert.True(IsWhite(undone.GetPixel(80, 60)))
        End Using
    End Sub

    <Fact>
    Public Sub Form18NotorigSavesLoadsAndConvertsToText()
        Dim chosen = Path.GetFullPath("notorig.png")
        ' The copy target is deleted first, so the later read shows that convertir a texto wrote
        ' it during this run.
        File.Delete("C:\UserFiles\TestFiles2\test.txt")
        Ui.Run(Sub()
                   Dim form = Ui.Forms().Form18_notorig
                   form.Show()
                   Ui.Stroke(form.PictureBox1, New Point(30, 40), New Point(90, 40))
                   Ui.Click(form.SaveAsToolStripMenuItem, chosen)
                   Ui.Click(form.CargarToolStripMenuItem)
                   ' Cargar replaces the drawn picture with a 100 by 50 one.
                   Assert.Equal(New Size(100, 50), form.PictureBox1.Image.Size)
                   Ui.Click(form.ConvertirATextoToolStripMenuItem)
                   Assert.Equal(New Size(100, 50), Downloader.I2BB2I.Base64ToImage(form.TextBox1.Text).Size)
                   Assert.Equal("prueba", File.ReadAllText("C:\UserFiles\TestFiles2\test.txt"))

                   ' Without the test file, convertir a texto still fills in the Base64.
                   File.Delete("C:\UserFiles\TestFiles\test.txt")
                   ' The text box is emptied first, so NotEmpty proves that this second conversion
                   ' filled it.
                   form.TextBox1.Text = ""
                   Ui.Click(form.ConvertirATextoToolStripMenuItem)
                   Assert.NotEmpty(form.TextBox1.Text)
               End Sub)
        Using saved As New Bitmap(chosen)
            ' The file written by Save As before Cargar still holds the stroke at (60,40), which
            ' lies on the line from x 30 to x 90.
            Assert.Equal(Color.Orange.ToArgb(), saved.GetPixel(60, 40).ToArgb())
        End Using
    End Sub
End Class
