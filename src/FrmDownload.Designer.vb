<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDownload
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
        Me.LblUrl = New System.Windows.Forms.Label()
        Me.TxtUrl = New System.Windows.Forms.TextBox()
        Me.LblFile = New System.Windows.Forms.Label()
        Me.TxtFile = New System.Windows.Forms.TextBox()
        Me.BtnDownload = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblUrl
        '
        Me.LblUrl.AutoSize = True
        Me.LblUrl.Location = New System.Drawing.Point(16, 20)
        Me.LblUrl.Name = "LblUrl"
        Me.LblUrl.Size = New System.Drawing.Size(140, 16)
        Me.LblUrl.TabIndex = 0
        Me.LblUrl.Text = "Direccion del archivo:"
        '
        'TxtUrl
        '
        Me.TxtUrl.Location = New System.Drawing.Point(170, 17)
        Me.TxtUrl.Name = "TxtUrl"
        Me.TxtUrl.Size = New System.Drawing.Size(330, 22)
        Me.TxtUrl.TabIndex = 1
        '
        'LblFile
        '
        Me.LblFile.AutoSize = True
        Me.LblFile.Location = New System.Drawing.Point(16, 60)
        Me.LblFile.Name = "LblFile"
        Me.LblFile.Size = New System.Drawing.Size(100, 16)
        Me.LblFile.TabIndex = 2
        Me.LblFile.Text = "Guardar como:"
        '
        'TxtFile
        '
        Me.TxtFile.Location = New System.Drawing.Point(170, 57)
        Me.TxtFile.Name = "TxtFile"
        Me.TxtFile.Size = New System.Drawing.Size(330, 22)
        Me.TxtFile.TabIndex = 3
        '
        'BtnDownload
        '
        Me.BtnDownload.Location = New System.Drawing.Point(170, 100)
        Me.BtnDownload.Name = "BtnDownload"
        Me.BtnDownload.Size = New System.Drawing.Size(160, 40)
        Me.BtnDownload.TabIndex = 4
        Me.BtnDownload.Text = "Descargar"
        Me.BtnDownload.UseVisualStyleBackColor = True
        '
        'FrmDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 170)
        Me.Controls.Add(Me.BtnDownload)
        Me.Controls.Add(Me.TxtFile)
        Me.Controls.Add(Me.LblFile)
        Me.Controls.Add(Me.TxtUrl)
        Me.Controls.Add(Me.LblUrl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmDownload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descargar recursos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblUrl As Label
    Friend WithEvents TxtUrl As TextBox
    Friend WithEvents LblFile As Label
    Friend WithEvents TxtFile As TextBox
    Friend WithEvents BtnDownload As Button
End Class
