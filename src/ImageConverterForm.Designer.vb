<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageConverterForm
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
        Me.PreviewPicture = New System.Windows.Forms.PictureBox()
        Me.OpenImageButton = New System.Windows.Forms.Button()
        Me.ConvertButton = New System.Windows.Forms.Button()
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PreviewPicture
        '
        Me.PreviewPicture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreviewPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PreviewPicture.Location = New System.Drawing.Point(12, 12)
        Me.PreviewPicture.Name = "PreviewPicture"
        Me.PreviewPicture.Size = New System.Drawing.Size(296, 216)
        Me.PreviewPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PreviewPicture.TabIndex = 0
        Me.PreviewPicture.TabStop = False
        '
        'OpenImageButton
        '
        Me.OpenImageButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenImageButton.Location = New System.Drawing.Point(152, 237)
        Me.OpenImageButton.Name = "OpenImageButton"
        Me.OpenImageButton.Size = New System.Drawing.Size(75, 23)
        Me.OpenImageButton.TabIndex = 1
        Me.OpenImageButton.Text = "Open..."
        Me.OpenImageButton.UseVisualStyleBackColor = True
        '
        'ConvertButton
        '
        Me.ConvertButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConvertButton.Location = New System.Drawing.Point(233, 237)
        Me.ConvertButton.Name = "ConvertButton"
        Me.ConvertButton.Size = New System.Drawing.Size(75, 23)
        Me.ConvertButton.TabIndex = 2
        Me.ConvertButton.Text = "Convert..."
        Me.ConvertButton.UseVisualStyleBackColor = True
        '
        'ImageConverterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 272)
        Me.Controls.Add(Me.ConvertButton)
        Me.Controls.Add(Me.OpenImageButton)
        Me.Controls.Add(Me.PreviewPicture)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ImageConverterForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Convert Image to Resource data"
        CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PreviewPicture As System.Windows.Forms.PictureBox
    Friend WithEvents OpenImageButton As System.Windows.Forms.Button
    Friend WithEvents ConvertButton As System.Windows.Forms.Button
End Class
