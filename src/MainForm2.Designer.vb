<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm2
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm2))
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.NewButton = New System.Windows.Forms.ToolStripButton
        Me.OpenButton = New System.Windows.Forms.ToolStripButton
        Me.SaveButton = New System.Windows.Forms.ToolStripButton
        Me.ViewButton = New System.Windows.Forms.ToolStripButton
        Me.GenerateButton = New System.Windows.Forms.ToolStripButton
        Me.ImportButton = New System.Windows.Forms.ToolStripButton
        Me.ExportButton = New System.Windows.Forms.ToolStripButton
        Me.ReplaceButton = New System.Windows.Forms.ToolStripButton
        Me.ImageToResButton = New System.Windows.Forms.ToolStripButton
        Me.DeleteButton = New System.Windows.Forms.ToolStripButton
        Me.HelpButton = New System.Windows.Forms.ToolStripButton
        Me.AboutButton = New System.Windows.Forms.ToolStripButton
        Me.ContentPanel = New System.Windows.Forms.Panel
        Me.ResourceGrid = New System.Windows.Forms.DataGridView
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SizeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OffsetColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.AboutLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewFileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileMenuSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageToResMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolStrip.SuspendLayout()
        Me.ContentPanel.SuspendLayout()
        CType(Me.ResourceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolStrip
        '
        Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewButton, Me.OpenButton, Me.SaveButton, Me.ViewButton, Me.GenerateButton, Me.ImportButton, Me.ExportButton, Me.ReplaceButton, Me.ImageToResButton, Me.DeleteButton, Me.HelpButton, Me.AboutButton})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.MainToolStrip.Name = "ToolStrip1"
        Me.MainToolStrip.Size = New System.Drawing.Size(473, 39)
        Me.MainToolStrip.TabIndex = 3
        Me.MainToolStrip.Text = "ToolStrip1"
        '
        'NewButton
        '
        Me.NewButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewButton.Image = Global.CodeViewer.AppResources.NewDocument_32x32
        Me.NewButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewButton.Name = "btnNew"
        Me.NewButton.Size = New System.Drawing.Size(36, 36)
        Me.NewButton.Text = "Import"
        Me.NewButton.ToolTipText = "New Resource File"
        '
        'OpenButton
        '
        Me.OpenButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenButton.Image = Global.CodeViewer.AppResources.Folder
        Me.OpenButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenButton.Name = "btnOpen"
        Me.OpenButton.Size = New System.Drawing.Size(36, 36)
        Me.OpenButton.ToolTipText = "Open Resource file"
        '
        'SaveButton
        '
        Me.SaveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveButton.Image = Global.CodeViewer.AppResources.base_floppydisk_32
        Me.SaveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveButton.ToolTipText = "Save to Resource file"
        '
        'ViewButton
        '
        Me.ViewButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ViewButton.Image = Global.CodeViewer.AppResources.search_32x32
        Me.ViewButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewButton.Name = "btnView"
        Me.ViewButton.Size = New System.Drawing.Size(36, 36)
        Me.ViewButton.Text = "View"
        '
        'GenerateButton
        '
        Me.GenerateButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GenerateButton.Image = Global.CodeViewer.AppResources.base_cog_32
        Me.GenerateButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.GenerateButton.Name = "btnGenerate"
        Me.GenerateButton.Size = New System.Drawing.Size(36, 36)
        Me.GenerateButton.ToolTipText = "Generate (Not avaliable yet)"
        '
        'ImportButton
        '
        Me.ImportButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportButton.Image = Global.CodeViewer.AppResources.import
        Me.ImportButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImportButton.Name = "btnImport"
        Me.ImportButton.Size = New System.Drawing.Size(36, 36)
        Me.ImportButton.Text = "Import"
        '
        'ExportButton
        '
        Me.ExportButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportButton.Image = Global.CodeViewer.AppResources.export2
        Me.ExportButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportButton.Name = "btnExport"
        Me.ExportButton.Size = New System.Drawing.Size(36, 36)
        Me.ExportButton.Text = "Export"
        '
        'ReplaceButton
        '
        Me.ReplaceButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReplaceButton.Image = Global.CodeViewer.AppResources.replace2
        Me.ReplaceButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ReplaceButton.Name = "btnReplace"
        Me.ReplaceButton.Size = New System.Drawing.Size(36, 36)
        Me.ReplaceButton.ToolTipText = "Replace"
        '
        'ImageToResButton
        '
        Me.ImageToResButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImageToResButton.Image = Global.CodeViewer.AppResources.base_picture_32
        Me.ImageToResButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImageToResButton.Name = "btnImageToRes"
        Me.ImageToResButton.Size = New System.Drawing.Size(36, 36)
        Me.ImageToResButton.Text = "Convert"
        Me.ImageToResButton.ToolTipText = "Convert Image to Resource data..."
        '
        'DeleteButton
        '
        Me.DeleteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteButton.Image = Global.CodeViewer.AppResources.delete
        Me.DeleteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteButton.Name = "btnDelete"
        Me.DeleteButton.Size = New System.Drawing.Size(36, 36)
        Me.DeleteButton.Text = "Convert"
        Me.DeleteButton.ToolTipText = "Delete"
        '
        'HelpButton
        '
        Me.HelpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpButton.Image = Global.CodeViewer.AppResources.help_32x32
        Me.HelpButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpButton.Name = "btnHelp"
        Me.HelpButton.Size = New System.Drawing.Size(36, 36)
        Me.HelpButton.Text = "Help"
        '
        'AboutButton
        '
        Me.AboutButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AboutButton.Image = Global.CodeViewer.AppResources.info_32x32
        Me.AboutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutButton.Name = "btnAbout"
        Me.AboutButton.Size = New System.Drawing.Size(36, 36)
        Me.AboutButton.Text = "Convert"
        Me.AboutButton.ToolTipText = "About"
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.ResourceGrid)
        Me.ContentPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentPanel.Location = New System.Drawing.Point(0, 63)
        Me.ContentPanel.Name = "Panel1"
        Me.ContentPanel.Size = New System.Drawing.Size(473, 351)
        Me.ContentPanel.TabIndex = 4
        '
        'ResourceGrid
        '
        Me.ResourceGrid.AllowUserToAddRows = False
        Me.ResourceGrid.AllowUserToDeleteRows = False
        Me.ResourceGrid.AllowUserToResizeRows = False
        Me.ResourceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResourceGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdColumn, Me.NameColumn, Me.TypeColumn, Me.SizeColumn, Me.OffsetColumn})
        Me.ResourceGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResourceGrid.Location = New System.Drawing.Point(0, 0)
        Me.ResourceGrid.MultiSelect = False
        Me.ResourceGrid.Name = "dgv"
        Me.ResourceGrid.ReadOnly = True
        Me.ResourceGrid.RowHeadersVisible = False
        Me.ResourceGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResourceGrid.Size = New System.Drawing.Size(473, 351)
        Me.ResourceGrid.TabIndex = 1
        '
        'IdColumn
        '
        Me.IdColumn.HeaderText = "ID"
        Me.IdColumn.Name = "colID"
        Me.IdColumn.ReadOnly = True
        Me.IdColumn.Visible = False
        '
        'NameColumn
        '
        Me.NameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NameColumn.HeaderText = "Name"
        Me.NameColumn.Name = "colName"
        Me.NameColumn.ReadOnly = True
        '
        'TypeColumn
        '
        Me.TypeColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.TypeColumn.DefaultCellStyle = DataGridViewCellStyle7
        Me.TypeColumn.HeaderText = "Type"
        Me.TypeColumn.Name = "colType"
        Me.TypeColumn.ReadOnly = True
        Me.TypeColumn.Width = 56
        '
        'SizeColumn
        '
        Me.SizeColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SizeColumn.DefaultCellStyle = DataGridViewCellStyle8
        Me.SizeColumn.FillWeight = 30.0!
        Me.SizeColumn.HeaderText = "Size (Byte)"
        Me.SizeColumn.Name = "colSize"
        Me.SizeColumn.ReadOnly = True
        '
        'OffsetColumn
        '
        Me.OffsetColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.OffsetColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.OffsetColumn.FillWeight = 40.0!
        Me.OffsetColumn.HeaderText = "Data Offset"
        Me.OffsetColumn.Name = "colOffset"
        Me.OffsetColumn.ReadOnly = True
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 392)
        Me.StatusBar.Name = "StatusStrip1"
        Me.StatusBar.Size = New System.Drawing.Size(473, 22)
        Me.StatusBar.TabIndex = 5
        Me.StatusBar.Text = "StatusStrip1"
        '
        'AboutLabel
        '
        Me.AboutLabel.IsLink = True
        Me.AboutLabel.Name = "lblAbout"
        Me.AboutLabel.Size = New System.Drawing.Size(49, 17)
        Me.AboutLabel.Text = "About"
        Me.AboutLabel.Visible = False
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ToolsMenuItem, Me.HelpMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MenuStrip1"
        Me.MainMenu.Size = New System.Drawing.Size(473, 24)
        Me.MainMenu.TabIndex = 6
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewFileMenuItem, Me.OpenMenuItem, Me.SaveMenuItem, Me.FileMenuSeparator, Me.ExitMenuItem})
        Me.FileMenuItem.Name = "FileToolStripMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "File"
        '
        'NewFileMenuItem
        '
        Me.NewFileMenuItem.Image = Global.CodeViewer.AppResources.NewDocument_32x32
        Me.NewFileMenuItem.Name = "NewResourceFileToolStripMenuItem"
        Me.NewFileMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.NewFileMenuItem.Text = "New Resource File"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = Global.CodeViewer.AppResources.Folder
        Me.OpenMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.OpenMenuItem.Text = "Open..."
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = Global.CodeViewer.AppResources.base_floppydisk_32
        Me.SaveMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SaveMenuItem.Text = "Save..."
        '
        'FileMenuSeparator
        '
        Me.FileMenuSeparator.Name = "ToolStripMenuItem1"
        Me.FileMenuSeparator.Size = New System.Drawing.Size(181, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ExitMenuItem.Text = "Exit"
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImageToResMenuItem})
        Me.ToolsMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenuItem.Text = "Tools"
        '
        'ImageToResMenuItem
        '
        Me.ImageToResMenuItem.Image = Global.CodeViewer.AppResources.base_picture_32
        Me.ImageToResMenuItem.Name = "ConvertImageToResourceDataToolStripMenuItem"
        Me.ImageToResMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ImageToResMenuItem.Text = "Convert Image to Resource data..."
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem, Me.AboutMenuItem})
        Me.HelpMenu.Name = "HelpToolStripMenuItem"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "Help"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = Global.CodeViewer.AppResources.help_16x16
        Me.HelpMenuItem.Name = "HelpToolStripMenuItem1"
        Me.HelpMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.HelpMenuItem.Text = "Help"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutMenuItem.Text = "About"
        '
        'MainForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 414)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.MainMenu)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MainForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VTFT Resource Editor"
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.ContentPanel.ResumeLayout(False)
        CType(Me.ResourceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ReplaceButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents ResourceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents OpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImportButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend Shadows WithEvents HelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GenerateButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SizeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OffsetColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageToResButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageToResMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutButton As System.Windows.Forms.ToolStripButton

End Class
