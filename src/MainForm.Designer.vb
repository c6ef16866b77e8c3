<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.OutputBox = New System.Windows.Forms.TextBox()
        Me.FormatCRadio = New System.Windows.Forms.RadioButton()
        Me.FormatBRadio = New System.Windows.Forms.RadioButton()
        Me.FormatPRadio = New System.Windows.Forms.RadioButton()
        Me.FormatGroup = New System.Windows.Forms.GroupBox()
        Me.FormatGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'OutputBox
        '
        Me.OutputBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutputBox.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputBox.Location = New System.Drawing.Point(12, 12)
        Me.OutputBox.Multiline = True
        Me.OutputBox.Name = "OutputBox"
        Me.OutputBox.Size = New System.Drawing.Size(613, 301)
        Me.OutputBox.TabIndex = 0
        '
        'FormatCRadio
        '
        Me.FormatCRadio.AutoSize = True
        Me.FormatCRadio.Checked = True
        Me.FormatCRadio.Location = New System.Drawing.Point(6, 20)
        Me.FormatCRadio.Name = "FormatCRadio"
        Me.FormatCRadio.Size = New System.Drawing.Size(57, 17)
        Me.FormatCRadio.TabIndex = 0
        Me.FormatCRadio.TabStop = True
        Me.FormatCRadio.Text = "Pixels"
        Me.FormatCRadio.UseVisualStyleBackColor = True
        '
        'FormatBRadio
        '
        Me.FormatBRadio.AutoSize = True
        Me.FormatBRadio.Location = New System.Drawing.Point(69, 20)
        Me.FormatBRadio.Name = "FormatBRadio"
        Me.FormatBRadio.Size = New System.Drawing.Size(74, 17)
        Me.FormatBRadio.TabIndex = 1
        Me.FormatBRadio.Text = "Binary(2)"
        Me.FormatBRadio.UseVisualStyleBackColor = True
        '
        'FormatPRadio
        '
        Me.FormatPRadio.AutoSize = True
        Me.FormatPRadio.Location = New System.Drawing.Point(149, 20)
        Me.FormatPRadio.Name = "FormatPRadio"
        Me.FormatPRadio.Size = New System.Drawing.Size(80, 17)
        Me.FormatPRadio.TabIndex = 2
        Me.FormatPRadio.Text = "Condensed"
        Me.FormatPRadio.UseVisualStyleBackColor = True
        '
        'FormatGroup
        '
        Me.FormatGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormatGroup.Controls.Add(Me.FormatCRadio)
        Me.FormatGroup.Controls.Add(Me.FormatPRadio)
        Me.FormatGroup.Controls.Add(Me.FormatBRadio)
        Me.FormatGroup.Location = New System.Drawing.Point(12, 319)
        Me.FormatGroup.Name = "FormatGroup"
        Me.FormatGroup.Size = New System.Drawing.Size(613, 53)
        Me.FormatGroup.TabIndex = 3
        Me.FormatGroup.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(637, 384)
        Me.Controls.Add(Me.FormatGroup)
        Me.Controls.Add(Me.OutputBox)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Error Check"
        Me.FormatGroup.ResumeLayout(False)
        Me.FormatGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OutputBox As System.Windows.Forms.TextBox
    Friend WithEvents FormatPRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FormatBRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FormatCRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FormatGroup As System.Windows.Forms.GroupBox
End Class
