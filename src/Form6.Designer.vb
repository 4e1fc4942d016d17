<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DeleteBtn = New System.Windows.Forms.Button()
        Me.UpdateBtn = New System.Windows.Forms.Button()
        Me.SelectBtn = New System.Windows.Forms.Button()
        Me.InsertBtn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SecTbox = New System.Windows.Forms.TextBox()
        Me.gradeTbox = New System.Windows.Forms.TextBox()
        Me.rollTbox = New System.Windows.Forms.TextBox()
        Me.nameTbox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(665, 498)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 73)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Volver"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DeleteBtn
        '
        Me.DeleteBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DeleteBtn.Location = New System.Drawing.Point(269, 498)
        Me.DeleteBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.DeleteBtn.Name = "DeleteBtn"
        Me.DeleteBtn.Size = New System.Drawing.Size(168, 73)
        Me.DeleteBtn.TabIndex = 51
        Me.DeleteBtn.Text = "Eliminar"
        Me.DeleteBtn.UseVisualStyleBackColor = True
        '
        'UpdateBtn
        '
        Me.UpdateBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.UpdateBtn.Location = New System.Drawing.Point(75, 498)
        Me.UpdateBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.UpdateBtn.Name = "UpdateBtn"
        Me.UpdateBtn.Size = New System.Drawing.Size(168, 73)
        Me.UpdateBtn.TabIndex = 50
        Me.UpdateBtn.Text = "Actualizar"
        Me.UpdateBtn.UseVisualStyleBackColor = True
        '
        'SelectBtn
        '
        Me.SelectBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.SelectBtn.Location = New System.Drawing.Point(269, 405)
        Me.SelectBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.SelectBtn.Name = "SelectBtn"
        Me.SelectBtn.Size = New System.Drawing.Size(168, 73)
        Me.SelectBtn.TabIndex = 49
        Me.SelectBtn.Text = "Consultar"
        Me.SelectBtn.UseVisualStyleBackColor = True
        '
        'InsertBtn
        '
        Me.InsertBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.InsertBtn.Location = New System.Drawing.Point(78, 405)
        Me.InsertBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.InsertBtn.Name = "InsertBtn"
        Me.InsertBtn.Size = New System.Drawing.Size(168, 73)
        Me.InsertBtn.TabIndex = 48
        Me.InsertBtn.Text = "Añadir"
        Me.InsertBtn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(55, 163)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 25)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Cantidad:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(55, 247)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 25)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Detalle:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(55, 89)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 25)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Codigo:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(55, 8)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 25)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Modelo:"
        '
        'SecTbox
        '
        Me.SecTbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecTbox.Location = New System.Drawing.Point(237, 160)
        Me.SecTbox.Margin = New System.Windows.Forms.Padding(4)
        Me.SecTbox.Name = "SecTbox"
        Me.SecTbox.Size = New System.Drawing.Size(287, 30)
        Me.SecTbox.TabIndex = 43
        '
        'gradeTbox
        '
        Me.gradeTbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gradeTbox.Location = New System.Drawing.Point(157, 247)
        Me.gradeTbox.Margin = New System.Windows.Forms.Padding(4)
        Me.gradeTbox.Name = "gradeTbox"
        Me.gradeTbox.Size = New System.Drawing.Size(367, 30)
        Me.gradeTbox.TabIndex = 42
        '
        'rollTbox
        '
        Me.rollTbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rollTbox.Location = New System.Drawing.Point(233, 84)
        Me.rollTbox.Margin = New System.Windows.Forms.Padding(4)
        Me.rollTbox.Name = "rollTbox"
        Me.rollTbox.Size = New System.Drawing.Size(287, 30)
        Me.rollTbox.TabIndex = 41
        '
        'nameTbox
        '
        Me.nameTbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameTbox.Location = New System.Drawing.Point(233, 8)
        Me.nameTbox.Margin = New System.Windows.Forms.Padding(4)
        Me.nameTbox.Name = "nameTbox"
        Me.nameTbox.Size = New System.Drawing.Size(287, 30)
        Me.nameTbox.TabIndex = 40
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1025, 634)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DeleteBtn)
        Me.Controls.Add(Me.UpdateBtn)
        Me.Controls.Add(Me.SelectBtn)
        Me.Controls.Add(Me.InsertBtn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SecTbox)
        Me.Controls.Add(Me.gradeTbox)
        Me.Controls.Add(Me.rollTbox)
        Me.Controls.Add(Me.nameTbox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form6"
        Me.Text = "Panel de stock"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents DeleteBtn As Button
    Friend WithEvents UpdateBtn As Button
    Friend WithEvents SelectBtn As Button
    Friend WithEvents InsertBtn As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents SecTbox As TextBox
    Friend WithEvents gradeTbox As TextBox
    Friend WithEvents rollTbox As TextBox
    Friend WithEvents nameTbox As TextBox
End Class
