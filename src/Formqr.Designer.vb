<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formqr
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formqr))
        txtQR = New TextBox()
        QrCodeImgControl1 = New Gma.QrCodeNet.Encoding.Windows.Forms.QrCodeImgControl()
        Button1qr = New Button()
        CType(QrCodeImgControl1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' txtQR
        ' 
        txtQR.Location = New Point(36, 18)
        txtQR.Margin = New Padding(3, 2, 3, 2)
        txtQR.Name = "txtQR"
        txtQR.Size = New Size(359, 22)
        txtQR.TabIndex = 0
        ' 
        ' QrCodeImgControl1
        ' 
        QrCodeImgControl1.ErrorCorrectLevel = Gma.QrCodeNet.Encoding.ErrorCorrectionLevel.M
        QrCodeImgControl1.Image = CType(resources.GetObject("QrCodeImgControl1.Image"), Image)
        QrCodeImgControl1.Location = New Point(36, 57)
        QrCodeImgControl1.Margin = New Padding(3, 2, 3, 2)
        QrCodeImgControl1.Name = "QrCodeImgControl1"
        QrCodeImgControl1.QuietZoneModule = Gma.QrCodeNet.Encoding.Windows.Render.QuietZoneModules.Two
        QrCodeImgControl1.Size = New Size(358, 209)
        QrCodeImgControl1.SizeMode = PictureBoxSizeMode.CenterImage
        QrCodeImgControl1.TabIndex = 1
        QrCodeImgControl1.TabStop = False
        QrCodeImgControl1.Text = "QrCodeImgControl1"
        ' 
        ' Button1qr
        ' 
        Button1qr.Location = New Point(36, 335)
        Button1qr.Margin = New Padding(3, 2, 3, 2)
        Button1qr.Name = "Button1qr"
        Button1qr.Size = New Size(358, 30)
        Button1qr.TabIndex = 2
        Button1qr.Text = "Guardar"
        Button1qr.UseVisualStyleBackColor = True
        ' 
        ' Formqr
        ' 
        AutoScaleDimensions = New SizeF(8F, 16F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(436, 390)
        Controls.Add(Button1qr)
        Controls.Add(QrCodeImgControl1)
        Controls.Add(txtQR)
        Margin = New Padding(3, 2, 3, 2)
        Name = "Formqr"
        Text = "Generador QR"
        CType(QrCodeImgControl1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents txtQR As TextBox
    Friend WithEvents QrCodeImgControl1 As Gma.QrCodeNet.Encoding.Windows.Forms.QrCodeImgControl
    Friend WithEvents Button1qr As Button
End Class
