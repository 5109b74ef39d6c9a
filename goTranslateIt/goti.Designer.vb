<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class goti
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(goti))
        Me.btnTranslate = New System.Windows.Forms.Button
        Me.rtbResult = New System.Windows.Forms.RichTextBox
        Me.ResultContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.btnSpeak = New System.Windows.Forms.Button
        Me.LanguageFrom = New System.Windows.Forms.ComboBox
        Me.LanguageTo = New System.Windows.Forms.ComboBox
        Me.btnSwapLanguages = New System.Windows.Forms.Button
        Me.rtbFrom = New System.Windows.Forms.RichTextBox
        Me.SourceTextContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoChanges = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoChanges = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteFromClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertSymbolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AppToolstrip = New System.Windows.Forms.ToolStrip
        Me.LoadFile = New System.Windows.Forms.ToolStripButton
        Me.LoadMultipleFiles = New System.Windows.Forms.ToolStripButton
        Me.SaveFile = New System.Windows.Forms.ToolStripButton
        Me.Options = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutApp = New System.Windows.Forms.ToolStripButton
        Me.ExitApp = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ResultContext.SuspendLayout()
        Me.SourceTextContext.SuspendLayout()
        Me.AppToolstrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnTranslate
        '
        Me.btnTranslate.Location = New System.Drawing.Point(148, 422)
        Me.btnTranslate.Name = "btnTranslate"
        Me.btnTranslate.Size = New System.Drawing.Size(75, 23)
        Me.btnTranslate.TabIndex = 7
        Me.btnTranslate.Text = "Translate"
        Me.btnTranslate.UseVisualStyleBackColor = True
        '
        'rtbResult
        '
        Me.rtbResult.ContextMenuStrip = Me.ResultContext
        Me.rtbResult.Location = New System.Drawing.Point(12, 232)
        Me.rtbResult.MaxLength = 5000
        Me.rtbResult.Name = "rtbResult"
        Me.rtbResult.ReadOnly = True
        Me.rtbResult.Size = New System.Drawing.Size(443, 141)
        Me.rtbResult.TabIndex = 3
        Me.rtbResult.Text = ""
        '
        'ResultContext
        '
        Me.ResultContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboard})
        Me.ResultContext.Name = "ContextMenuStrip2"
        Me.ResultContext.Size = New System.Drawing.Size(103, 26)
        '
        'CopyToClipboard
        '
        Me.CopyToClipboard.Name = "CopyToClipboard"
        Me.CopyToClipboard.Size = New System.Drawing.Size(102, 22)
        Me.CopyToClipboard.Text = "Copy"
        '
        'btnSpeak
        '
        Me.btnSpeak.Location = New System.Drawing.Point(243, 422)
        Me.btnSpeak.Name = "btnSpeak"
        Me.btnSpeak.Size = New System.Drawing.Size(75, 23)
        Me.btnSpeak.TabIndex = 8
        Me.btnSpeak.Text = "Speak"
        Me.btnSpeak.UseVisualStyleBackColor = True
        '
        'LanguageFrom
        '
        Me.LanguageFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageFrom.FormattingEnabled = True
        Me.LanguageFrom.Location = New System.Drawing.Point(84, 395)
        Me.LanguageFrom.Name = "LanguageFrom"
        Me.LanguageFrom.Size = New System.Drawing.Size(121, 21)
        Me.LanguageFrom.TabIndex = 4
        '
        'LanguageTo
        '
        Me.LanguageTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageTo.FormattingEnabled = True
        Me.LanguageTo.Location = New System.Drawing.Point(253, 393)
        Me.LanguageTo.Name = "LanguageTo"
        Me.LanguageTo.Size = New System.Drawing.Size(129, 21)
        Me.LanguageTo.TabIndex = 6
        '
        'btnSwapLanguages
        '
        Me.btnSwapLanguages.Location = New System.Drawing.Point(211, 393)
        Me.btnSwapLanguages.Name = "btnSwapLanguages"
        Me.btnSwapLanguages.Size = New System.Drawing.Size(36, 23)
        Me.btnSwapLanguages.TabIndex = 5
        Me.btnSwapLanguages.Text = "<=>"
        Me.btnSwapLanguages.UseVisualStyleBackColor = True
        '
        'rtbFrom
        '
        Me.rtbFrom.ContextMenuStrip = Me.SourceTextContext
        Me.rtbFrom.Location = New System.Drawing.Point(12, 72)
        Me.rtbFrom.MaxLength = 5000
        Me.rtbFrom.Name = "rtbFrom"
        Me.rtbFrom.Size = New System.Drawing.Size(443, 141)
        Me.rtbFrom.TabIndex = 1
        Me.rtbFrom.Text = ""
        '
        'SourceTextContext
        '
        Me.SourceTextContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoChanges, Me.RedoChanges, Me.PasteFromClipboard, Me.InsertSymbolToolStripMenuItem})
        Me.SourceTextContext.Name = "ContextMenuStrip1"
        Me.SourceTextContext.Size = New System.Drawing.Size(146, 92)
        '
        'UndoChanges
        '
        Me.UndoChanges.Name = "UndoChanges"
        Me.UndoChanges.Size = New System.Drawing.Size(145, 22)
        Me.UndoChanges.Text = "Undo"
        '
        'RedoChanges
        '
        Me.RedoChanges.Name = "RedoChanges"
        Me.RedoChanges.Size = New System.Drawing.Size(145, 22)
        Me.RedoChanges.Text = "Redo"
        '
        'PasteFromClipboard
        '
        Me.PasteFromClipboard.Name = "PasteFromClipboard"
        Me.PasteFromClipboard.Size = New System.Drawing.Size(145, 22)
        Me.PasteFromClipboard.Text = "Paste"
        '
        'InsertSymbolToolStripMenuItem
        '
        Me.InsertSymbolToolStripMenuItem.Name = "InsertSymbolToolStripMenuItem"
        Me.InsertSymbolToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.InsertSymbolToolStripMenuItem.Text = "Insert symbol"
        '
        'AppToolstrip
        '
        Me.AppToolstrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AppToolstrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.AppToolstrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFile, Me.LoadMultipleFiles, Me.SaveFile, Me.Options, Me.ToolStripSeparator1, Me.AboutApp, Me.ExitApp})
        Me.AppToolstrip.Location = New System.Drawing.Point(0, 0)
        Me.AppToolstrip.Name = "AppToolstrip"
        Me.AppToolstrip.Size = New System.Drawing.Size(467, 39)
        Me.AppToolstrip.TabIndex = 9
        Me.AppToolstrip.Text = "ToolStrip1"
        '
        'LoadFile
        '
        Me.LoadFile.Image = CType(resources.GetObject("LoadFile.Image"), System.Drawing.Image)
        Me.LoadFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LoadFile.Name = "LoadFile"
        Me.LoadFile.Size = New System.Drawing.Size(69, 36)
        Me.LoadFile.Text = "Load"
        '
        'LoadMultipleFiles
        '
        Me.LoadMultipleFiles.Image = CType(resources.GetObject("LoadMultipleFiles.Image"), System.Drawing.Image)
        Me.LoadMultipleFiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LoadMultipleFiles.Name = "LoadMultipleFiles"
        Me.LoadMultipleFiles.Size = New System.Drawing.Size(87, 36)
        Me.LoadMultipleFiles.Text = "Multiple"
        Me.LoadMultipleFiles.ToolTipText = "Load multiple files"
        '
        'SaveFile
        '
        Me.SaveFile.Image = CType(resources.GetObject("SaveFile.Image"), System.Drawing.Image)
        Me.SaveFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveFile.Name = "SaveFile"
        Me.SaveFile.Size = New System.Drawing.Size(67, 36)
        Me.SaveFile.Text = "Save"
        '
        'Options
        '
        Me.Options.Image = CType(resources.GetObject("Options.Image"), System.Drawing.Image)
        Me.Options.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Options.Name = "Options"
        Me.Options.Size = New System.Drawing.Size(85, 36)
        Me.Options.Text = "Options"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'AboutApp
        '
        Me.AboutApp.Image = CType(resources.GetObject("AboutApp.Image"), System.Drawing.Image)
        Me.AboutApp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutApp.Name = "AboutApp"
        Me.AboutApp.Size = New System.Drawing.Size(76, 36)
        Me.AboutApp.Text = "About"
        '
        'ExitApp
        '
        Me.ExitApp.Image = CType(resources.GetObject("ExitApp.Image"), System.Drawing.Image)
        Me.ExitApp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitApp.Name = "ExitApp"
        Me.ExitApp.Size = New System.Drawing.Size(61, 36)
        Me.ExitApp.Text = "Exit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Text for translation:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Translated text:"
        '
        'goti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 461)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AppToolstrip)
        Me.Controls.Add(Me.rtbFrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LanguageFrom)
        Me.Controls.Add(Me.btnSwapLanguages)
        Me.Controls.Add(Me.rtbResult)
        Me.Controls.Add(Me.btnSpeak)
        Me.Controls.Add(Me.LanguageTo)
        Me.Controls.Add(Me.btnTranslate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "goti"
        Me.Text = "goTranslateIt 3.5"
        Me.ResultContext.ResumeLayout(False)
        Me.SourceTextContext.ResumeLayout(False)
        Me.AppToolstrip.ResumeLayout(False)
        Me.AppToolstrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTranslate As System.Windows.Forms.Button
    Friend WithEvents rtbResult As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSpeak As System.Windows.Forms.Button
    Friend WithEvents LanguageFrom As System.Windows.Forms.ComboBox
    Friend WithEvents LanguageTo As System.Windows.Forms.ComboBox
    Friend WithEvents btnSwapLanguages As System.Windows.Forms.Button
    Friend WithEvents rtbFrom As System.Windows.Forms.RichTextBox
    Friend WithEvents SourceTextContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoChanges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoChanges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteFromClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppToolstrip As System.Windows.Forms.ToolStrip
    Friend WithEvents LoadFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents Options As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutApp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitApp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents InsertSymbolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadMultipleFiles As System.Windows.Forms.ToolStripButton
End Class
