' Stand-in for the QrCode.Net control library (not served by any package registry here).
' Only the members Formqr uses; the encoding itself is done by the QRCoder package.
Imports System.Drawing
Imports System.Windows.Forms
Imports QRCoder

Namespace Gma.QrCodeNet.Encoding
    Public Enum ErrorCorrectionLevel
        L
        M
        Q
        H
    End Enum
End Namespace

Namespace Gma.QrCodeNet.Encoding.Windows.Render
    ' The value is the width of the blank border, in modules.
    Public Enum QuietZoneModules
        Zero = 0
        Two = 2
        Four = 4
    End Enum
End Namespace

Namespace Gma.QrCodeNet.Encoding.Windows.Forms
    ''' <summary>
    ''' A PictureBox whose Image is the QR code of its Text.
    ''' </summary>
    Public Class QrCodeImgControl
        Inherits PictureBox

        Private Const ModulePixels As Integer = 4
        Private level As ErrorCorrectionLevel = ErrorCorrectionLevel.M
        Private quietZone As Render.QuietZoneModules = Render.QuietZoneModules.Two

        Public Property ErrorCorrectLevel As ErrorCorrectionLevel
            Get
                Return level
            End Get
            Set(value As ErrorCorrectionLevel)
                level = value
                Redraw()
            End Set
        End Property

        Public Property QuietZoneModule As Render.QuietZoneModules
            Get
                Return quietZone
            End Get
            Set(value As Render.QuietZoneModules)
                quietZone = value
                Redraw()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Redraw()
            End Set
        End Property

        Private Sub Redraw()
            If Text Is Nothing Then Return
            Dim ecc = CType([Enum].Parse(GetType(QRCodeGenerator.ECCLevel), level.ToString()), QRCodeGenerator.ECCLevel)
            Using generator As New QRCodeGenerator(), data = generator.CreateQrCode(Text, ecc), code As New QRCode(data)
                Using plain = code.GetGraphic(ModulePixels, Color.Black, Color.White, False)
                    Dim border = CInt(quietZone) * ModulePixels
                    Dim framed As New Bitmap(plain.Width + 2 * border, plain.Height + 2 * border)
                    Using g = Graphics.FromImage(framed)
                        g.Clear(Color.White)
                        g.DrawImageUnscaled(plain, border, border)
                    End Using
                    Image = framed
                End Using
            End Using
        End Sub
    End Class
End Namespace
