<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.BackgroundPicture = New System.Windows.Forms.PictureBox()
        Me.HeadingLabel = New System.Windows.Forms.Label()
        Me.IconPicture = New System.Windows.Forms.PictureBox()
        CType(Me.BackgroundPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IconPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.SystemColors.Control
        Me.TitleLabel.Location = New System.Drawing.Point(87, 101)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(95, 26)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Visual TFT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resource Editor"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.BackColor = System.Drawing.SystemColors.Control
        Me.DescriptionLabel.Location = New System.Drawing.Point(36, 137)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(196, 13)
        Me.DescriptionLabel.TabIndex = 1
        Me.DescriptionLabel.Text = "© Jane Doe, John Roe"
        '
        'WebsiteLink
        '
        Me.WebsiteLink.AutoSize = True
        Me.WebsiteLink.BackColor = System.Drawing.SystemColors.Control
        Me.WebsiteLink.Location = New System.Drawing.Point(82, 157)
        Me.WebsiteLink.Name = "WebsiteLink"
        Me.WebsiteLink.Size = New System.Drawing.Size(104, 13)
        Me.WebsiteLink.TabIndex = 2
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = "author@mail.example"
        '
        'BackgroundPicture
        '
        Me.BackgroundPicture.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BackgroundPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackgroundPicture.Location = New System.Drawing.Point(0, 0)
        Me.BackgroundPicture.Name = "BackgroundPicture"
        Me.BackgroundPicture.Size = New System.Drawing.Size(278, 198)
        Me.BackgroundPicture.TabIndex = 3
        Me.BackgroundPicture.TabStop = False
        '
        'HeadingLabel
        '
        Me.HeadingLabel.AutoSize = True
        Me.HeadingLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeadingLabel.Location = New System.Drawing.Point(54, 84)
        Me.HeadingLabel.Name = "HeadingLabel"
        Me.HeadingLabel.Size = New System.Drawing.Size(160, 13)
        Me.HeadingLabel.TabIndex = 4
        Me.HeadingLabel.Text = "Version 1.0 beta (DD/MM/2018)"
        '
        'IconPicture
        '
        Me.IconPicture.Image = Global.CodeViewer.AppResources.WrenchIcon_64x63
        Me.IconPicture.Location = New System.Drawing.Point(102, 12)
        Me.IconPicture.Name = "IconPicture"
        Me.IconPicture.Size = New System.Drawing.Size(64, 63)
        Me.IconPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.IconPicture.TabIndex = 5
        Me.IconPicture.TabStop = False
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(278, 198)
        Me.Controls.Add(Me.IconPicture)
        Me.Controls.Add(Me.HeadingLabel)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.DescriptionLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.BackgroundPicture)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        CType(Me.BackgroundPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IconPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents BackgroundPicture As System.Windows.Forms.PictureBox
    Friend WithEvents HeadingLabel As System.Windows.Forms.Label
    Friend WithEvents IconPicture As System.Windows.Forms.PictureBox
End Class
