<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFileHandling
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFileHandling))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileHandlingHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutFileHandlingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSaveButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSaveAsButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripOpenButton = New System.Windows.Forms.ToolStripButton()
        Me.lblTextLabel = New System.Windows.Forms.Label()
        Me.txtTextBox = New System.Windows.Forms.TextBox()
        Me.grpRadio = New System.Windows.Forms.GroupBox()
        Me.rdo2 = New System.Windows.Forms.RadioButton()
        Me.rdo1 = New System.Windows.Forms.RadioButton()
        Me.chk1 = New System.Windows.Forms.CheckBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.cbo1 = New System.Windows.Forms.ComboBox()
        Me.sve1 = New System.Windows.Forms.SaveFileDialog()
        Me.open1 = New System.Windows.Forms.OpenFileDialog()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.trackBar = New System.Windows.Forms.TrackBar()
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sveImage1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.grpRadio.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.trackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(448, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+S"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As..."
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeyDisplayString = "Alt+F4"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileHandlingHelpToolStripMenuItem, Me.AboutFileHandlingToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'FileHandlingHelpToolStripMenuItem
        '
        Me.FileHandlingHelpToolStripMenuItem.Name = "FileHandlingHelpToolStripMenuItem"
        Me.FileHandlingHelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.FileHandlingHelpToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.FileHandlingHelpToolStripMenuItem.Text = "File Handling help"
        '
        'AboutFileHandlingToolStripMenuItem
        '
        Me.AboutFileHandlingToolStripMenuItem.Name = "AboutFileHandlingToolStripMenuItem"
        Me.AboutFileHandlingToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AboutFileHandlingToolStripMenuItem.Text = "About File Handling"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSaveButton, Me.ToolStripSaveAsButton, Me.ToolStripOpenButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(448, 39)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSaveButton
        '
        Me.ToolStripSaveButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSaveButton.Image = CType(resources.GetObject("ToolStripSaveButton.Image"), System.Drawing.Image)
        Me.ToolStripSaveButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSaveButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSaveButton.Name = "ToolStripSaveButton"
        Me.ToolStripSaveButton.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripSaveButton.Text = "Save"
        '
        'ToolStripSaveAsButton
        '
        Me.ToolStripSaveAsButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSaveAsButton.Image = CType(resources.GetObject("ToolStripSaveAsButton.Image"), System.Drawing.Image)
        Me.ToolStripSaveAsButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSaveAsButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSaveAsButton.Name = "ToolStripSaveAsButton"
        Me.ToolStripSaveAsButton.Size = New System.Drawing.Size(37, 36)
        Me.ToolStripSaveAsButton.Text = "Save As"
        '
        'ToolStripOpenButton
        '
        Me.ToolStripOpenButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripOpenButton.Image = CType(resources.GetObject("ToolStripOpenButton.Image"), System.Drawing.Image)
        Me.ToolStripOpenButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripOpenButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripOpenButton.Name = "ToolStripOpenButton"
        Me.ToolStripOpenButton.Size = New System.Drawing.Size(37, 36)
        Me.ToolStripOpenButton.Text = "Open"
        '
        'lblTextLabel
        '
        Me.lblTextLabel.AutoSize = True
        Me.lblTextLabel.Location = New System.Drawing.Point(12, 74)
        Me.lblTextLabel.Name = "lblTextLabel"
        Me.lblTextLabel.Size = New System.Drawing.Size(115, 13)
        Me.lblTextLabel.TabIndex = 2
        Me.lblTextLabel.Text = "Type something here..."
        '
        'txtTextBox
        '
        Me.txtTextBox.Location = New System.Drawing.Point(132, 73)
        Me.txtTextBox.Name = "txtTextBox"
        Me.txtTextBox.Size = New System.Drawing.Size(100, 20)
        Me.txtTextBox.TabIndex = 3
        '
        'grpRadio
        '
        Me.grpRadio.Controls.Add(Me.rdo2)
        Me.grpRadio.Controls.Add(Me.rdo1)
        Me.grpRadio.Location = New System.Drawing.Point(20, 109)
        Me.grpRadio.Name = "grpRadio"
        Me.grpRadio.Size = New System.Drawing.Size(211, 77)
        Me.grpRadio.TabIndex = 4
        Me.grpRadio.TabStop = False
        Me.grpRadio.Text = "Radio Group"
        '
        'rdo2
        '
        Me.rdo2.AutoSize = True
        Me.rdo2.Location = New System.Drawing.Point(14, 48)
        Me.rdo2.Name = "rdo2"
        Me.rdo2.Size = New System.Drawing.Size(67, 17)
        Me.rdo2.TabIndex = 1
        Me.rdo2.TabStop = True
        Me.rdo2.Text = "Choice 2"
        Me.rdo2.UseVisualStyleBackColor = True
        '
        'rdo1
        '
        Me.rdo1.AutoSize = True
        Me.rdo1.Checked = True
        Me.rdo1.Location = New System.Drawing.Point(13, 22)
        Me.rdo1.Name = "rdo1"
        Me.rdo1.Size = New System.Drawing.Size(67, 17)
        Me.rdo1.TabIndex = 0
        Me.rdo1.TabStop = True
        Me.rdo1.Text = "Choice 1"
        Me.rdo1.UseVisualStyleBackColor = True
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Location = New System.Drawing.Point(16, 202)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(125, 17)
        Me.chk1.TabIndex = 5
        Me.chk1.Text = "Check/Uncheck this"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(273, 215)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(137, 35)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'cbo1
        '
        Me.cbo1.FormattingEnabled = True
        Me.cbo1.Items.AddRange(New Object() {"Windows", "Mac", "Linux"})
        Me.cbo1.Location = New System.Drawing.Point(17, 227)
        Me.cbo1.Name = "cbo1"
        Me.cbo1.Size = New System.Drawing.Size(205, 21)
        Me.cbo1.TabIndex = 8
        '
        'sve1
        '
        Me.sve1.Filter = "GBCMS file|*.gbcms|All files|*.txt"
        Me.sve1.Title = "Save Document"
        '
        'open1
        '
        Me.open1.Filter = "GBCMS file|*.gbcms"
        '
        'pic1
        '
        Me.pic1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.pic1.Image = CType(resources.GetObject("pic1.Image"), System.Drawing.Image)
        Me.pic1.Location = New System.Drawing.Point(250, 72)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(86, 77)
        Me.pic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic1.TabIndex = 9
        Me.pic1.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SaveImageToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 92)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'trackBar
        '
        Me.trackBar.LargeChange = 20
        Me.trackBar.Location = New System.Drawing.Point(234, 159)
        Me.trackBar.Maximum = 100
        Me.trackBar.Name = "trackBar"
        Me.trackBar.Size = New System.Drawing.Size(115, 45)
        Me.trackBar.TabIndex = 10
        Me.trackBar.Value = 50
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save Image"
        '
        'sveImage1
        '
        Me.sveImage1.Filter = "JPEG file|*.jpg|PNG file|*.png"
        '
        'frmFileHandling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(448, 271)
        Me.Controls.Add(Me.trackBar)
        Me.Controls.Add(Me.pic1)
        Me.Controls.Add(Me.cbo1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.chk1)
        Me.Controls.Add(Me.grpRadio)
        Me.Controls.Add(Me.txtTextBox)
        Me.Controls.Add(Me.lblTextLabel)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmFileHandling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "File Handling"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grpRadio.ResumeLayout(False)
        Me.grpRadio.PerformLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.trackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutFileHandlingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSaveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSaveAsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblTextLabel As System.Windows.Forms.Label
    Friend WithEvents txtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents grpRadio As System.Windows.Forms.GroupBox
    Friend WithEvents rdo2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdo1 As System.Windows.Forms.RadioButton
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripOpenButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbo1 As System.Windows.Forms.ComboBox
    Friend WithEvents sve1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents open1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileHandlingHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents trackBar As System.Windows.Forms.TrackBar
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sveImage1 As System.Windows.Forms.SaveFileDialog
End Class
