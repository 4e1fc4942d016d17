<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImageViwer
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
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.txtBase64Input = New System.Windows.Forms.TextBox()
        Me.PanelMiddle = New System.Windows.Forms.Panel()
        Me.btnUpConv = New System.Windows.Forms.Button()
        Me.btnDownConv = New System.Windows.Forms.Button()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtfilename = New System.Windows.Forms.TextBox()
        Me.PictureBoxImage = New System.Windows.Forms.PictureBox()
        Me.PanelTop.SuspendLayout()
        Me.PanelMiddle.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        CType(Me.PictureBoxImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.lblHeader)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(530, 30)
        Me.PanelTop.TabIndex = 0
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Location = New System.Drawing.Point(12, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(133, 13)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Paste Base64 String here :"
        '
        'txtBase64Input
        '
        Me.txtBase64Input.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtBase64Input.Location = New System.Drawing.Point(0, 30)
        Me.txtBase64Input.Multiline = True
        Me.txtBase64Input.Name = "txtBase64Input"
        Me.txtBase64Input.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBase64Input.Size = New System.Drawing.Size(530, 141)
        Me.txtBase64Input.TabIndex = 1
        '
        'PanelMiddle
        '
        Me.PanelMiddle.Controls.Add(Me.btnUpConv)
        Me.PanelMiddle.Controls.Add(Me.btnDownConv)
        Me.PanelMiddle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMiddle.Location = New System.Drawing.Point(0, 171)
        Me.PanelMiddle.Name = "PanelMiddle"
        Me.PanelMiddle.Size = New System.Drawing.Size(530, 41)
        Me.PanelMiddle.TabIndex = 2
        '
        'btnUpConv
        '
        Me.btnUpConv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnUpConv.Location = New System.Drawing.Point(246, 6)
        Me.btnUpConv.Name = "btnUpConv"
        Me.btnUpConv.Size = New System.Drawing.Size(29, 23)
        Me.btnUpConv.TabIndex = 1
        Me.btnUpConv.UseVisualStyleBackColor = True
        '
        'btnDownConv
        '
        Me.btnDownConv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.btnDownConv.Location = New System.Drawing.Point(211, 6)
        Me.btnDownConv.Name = "btnDownConv"
        Me.btnDownConv.Size = New System.Drawing.Size(29, 23)
        Me.btnDownConv.TabIndex = 0
        Me.btnDownConv.UseVisualStyleBackColor = True
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.lblLocation)
        Me.PanelBottom.Controls.Add(Me.btnBrowse)
        Me.PanelBottom.Controls.Add(Me.txtfilename)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 457)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(530, 45)
        Me.PanelBottom.TabIndex = 4
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(34, 13)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(54, 13)
        Me.lblLocation.TabIndex = 2
        Me.lblLocation.Text = "Location :"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(443, 9)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(36, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "..."
        Me.btnBrowse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtfilename
        '
        Me.txtfilename.Location = New System.Drawing.Point(94, 10)
        Me.txtfilename.Name = "txtfilename"
        Me.txtfilename.Size = New System.Drawing.Size(343, 20)
        Me.txtfilename.TabIndex = 0
        '
        'PictureBoxImage
        '
        Me.PictureBoxImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxImage.Location = New System.Drawing.Point(0, 212)
        Me.PictureBoxImage.Name = "PictureBoxImage"
        Me.PictureBoxImage.Size = New System.Drawing.Size(530, 245)
        Me.PictureBoxImage.TabIndex = 5
        Me.PictureBoxImage.TabStop = False
        '
        'frmImageViwer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 502)
        Me.Controls.Add(Me.PictureBoxImage)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelMiddle)
        Me.Controls.Add(Me.txtBase64Input)
        Me.Controls.Add(Me.PanelTop)
        Me.Name = "frmImageViwer"
        Me.Text = "ImageViwer"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelMiddle.ResumeLayout(False)
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        CType(Me.PictureBoxImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelTop As Panel
    Friend WithEvents txtBase64Input As TextBox
    Friend WithEvents PanelMiddle As Panel
    Friend WithEvents PanelBottom As Panel
    Friend WithEvents btnUpConv As Button
    Friend WithEvents btnDownConv As Button
    Friend WithEvents lblLocation As Label
    Friend WithEvents btnBrowse As Button
    Friend WithEvents PictureBoxImage As PictureBox
    Friend WithEvents lblHeader As Label
    Friend WithEvents txtfilename As TextBox
End Class
