<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Descartar reemplazos de formulario para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.TimerDate = New System.Windows.Forms.Timer(Me.components)
        Me.LabelDatePC = New System.Windows.Forms.Label()
        Me.BtnDownload = New System.Windows.Forms.Button()
        Me.BtnDecompress = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TimerDate
        '
        Me.TimerDate.Enabled = True
        Me.TimerDate.Interval = 10
        '
        'LabelDatePC
        '
        Me.LabelDatePC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDatePC.AutoSize = True
        Me.LabelDatePC.ForeColor = System.Drawing.Color.Black
        Me.LabelDatePC.Location = New System.Drawing.Point(568, 369)
        Me.LabelDatePC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDatePC.Name = "LabelDatePC"
        Me.LabelDatePC.Size = New System.Drawing.Size(122, 16)
        Me.LabelDatePC.TabIndex = 2
        Me.LabelDatePC.Text = "00:00:00 00/00/0000"
        '
        'BtnDownload
        '
        Me.BtnDownload.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnDownload.Location = New System.Drawing.Point(256, 363)
        Me.BtnDownload.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDownload.Name = "BtnDownload"
        Me.BtnDownload.Size = New System.Drawing.Size(219, 28)
        Me.BtnDownload.TabIndex = 3
        Me.BtnDownload.Text = "Descargar recursos"
        Me.BtnDownload.UseVisualStyleBackColor = True
        '
        'BtnDecompress
        '
        Me.BtnDecompress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnDecompress.Location = New System.Drawing.Point(22, 363)
        Me.BtnDecompress.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnDecompress.Name = "BtnDecompress"
        Me.BtnDecompress.Size = New System.Drawing.Size(226, 28)
        Me.BtnDecompress.TabIndex = 4
        Me.BtnDecompress.Text = "Comprimir/Descomprimir"
        Me.BtnDecompress.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(703, 404)
        Me.Controls.Add(Me.BtnDecompress)
        Me.Controls.Add(Me.BtnDownload)
        Me.Controls.Add(Me.LabelDatePC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asistente de descarga de recursos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerDate As Timer
    Friend WithEvents LabelDatePC As Label
    Friend WithEvents BtnDownload As Button
    Friend WithEvents BtnDecompress As Button
End Class
