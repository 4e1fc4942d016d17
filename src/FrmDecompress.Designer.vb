<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDecompress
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
        Me.LblPath = New System.Windows.Forms.Label()
        Me.TxtPath = New System.Windows.Forms.TextBox()
        Me.BtnCompress = New System.Windows.Forms.Button()
        Me.BtnDecompress = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblPath
        '
        Me.LblPath.AutoSize = True
        Me.LblPath.Location = New System.Drawing.Point(16, 20)
        Me.LblPath.Name = "LblPath"
        Me.LblPath.Size = New System.Drawing.Size(140, 16)
        Me.LblPath.TabIndex = 0
        Me.LblPath.Text = "Carpeta o archivo .zip:"
        '
        'TxtPath
        '
        Me.TxtPath.Location = New System.Drawing.Point(170, 17)
        Me.TxtPath.Name = "TxtPath"
        Me.TxtPath.Size = New System.Drawing.Size(330, 22)
        Me.TxtPath.TabIndex = 1
        '
        'BtnCompress
        '
        Me.BtnCompress.Location = New System.Drawing.Point(16, 100)
        Me.BtnCompress.Name = "BtnCompress"
        Me.BtnCompress.Size = New System.Drawing.Size(150, 40)
        Me.BtnCompress.TabIndex = 2
        Me.BtnCompress.Text = "Comprimir"
        Me.BtnCompress.UseVisualStyleBackColor = True
        '
        'BtnDecompress
        '
        Me.BtnDecompress.Location = New System.Drawing.Point(183, 100)
        Me.BtnDecompress.Name = "BtnDecompress"
        Me.BtnDecompress.Size = New System.Drawing.Size(150, 40)
        Me.BtnDecompress.TabIndex = 3
        Me.BtnDecompress.Text = "Descomprimir"
        Me.BtnDecompress.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(350, 100)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(150, 40)
        Me.BtnBack.TabIndex = 4
        Me.BtnBack.Text = "Volver"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'FrmDecompress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 170)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.BtnDecompress)
        Me.Controls.Add(Me.BtnCompress)
        Me.Controls.Add(Me.TxtPath)
        Me.Controls.Add(Me.LblPath)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmDecompress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comprimir/Descomprimir"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblPath As Label
    Friend WithEvents TxtPath As TextBox
    Friend WithEvents BtnCompress As Button
    Friend WithEvents BtnDecompress As Button
    Friend WithEvents BtnBack As Button
End Class
