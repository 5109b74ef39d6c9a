<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class configuration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(configuration))
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.cbLanguagePair = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.clearPath = New System.Windows.Forms.LinkLabel
        Me.btnSpeechPath = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.speechPathBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericTransparency = New System.Windows.Forms.NumericUpDown
        Me.browsePath = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Transparency:"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(105, 158)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'cbLanguagePair
        '
        Me.cbLanguagePair.AutoSize = True
        Me.cbLanguagePair.Location = New System.Drawing.Point(9, 55)
        Me.cbLanguagePair.Name = "cbLanguagePair"
        Me.cbLanguagePair.Size = New System.Drawing.Size(160, 17)
        Me.cbLanguagePair.TabIndex = 6
        Me.cbLanguagePair.Text = "Remember my language pair"
        Me.cbLanguagePair.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.clearPath)
        Me.GroupBox1.Controls.Add(Me.btnSpeechPath)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.speechPathBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.NumericTransparency)
        Me.GroupBox1.Controls.Add(Me.cbLanguagePair)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 146)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'clearPath
        '
        Me.clearPath.AutoSize = True
        Me.clearPath.Location = New System.Drawing.Point(7, 114)
        Me.clearPath.Name = "clearPath"
        Me.clearPath.Size = New System.Drawing.Size(93, 13)
        Me.clearPath.TabIndex = 13
        Me.clearPath.TabStop = True
        Me.clearPath.Text = "Clear speech path"
        '
        'btnSpeechPath
        '
        Me.btnSpeechPath.Location = New System.Drawing.Point(226, 91)
        Me.btnSpeechPath.Name = "btnSpeechPath"
        Me.btnSpeechPath.Size = New System.Drawing.Size(43, 23)
        Me.btnSpeechPath.TabIndex = 12
        Me.btnSpeechPath.Text = "..."
        Me.btnSpeechPath.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Path for saving speech:"
        '
        'speechPathBox
        '
        Me.speechPathBox.Enabled = False
        Me.speechPathBox.Location = New System.Drawing.Point(9, 91)
        Me.speechPathBox.Name = "speechPathBox"
        Me.speechPathBox.Size = New System.Drawing.Size(211, 20)
        Me.speechPathBox.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "%"
        '
        'NumericTransparency
        '
        Me.NumericTransparency.Location = New System.Drawing.Point(10, 29)
        Me.NumericTransparency.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericTransparency.Name = "NumericTransparency"
        Me.NumericTransparency.Size = New System.Drawing.Size(42, 20)
        Me.NumericTransparency.TabIndex = 7
        Me.NumericTransparency.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'configuration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 192)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "configuration"
        Me.Text = "Options"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cbLanguagePair As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericTransparency As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents speechPathBox As System.Windows.Forms.TextBox
    Friend WithEvents btnSpeechPath As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents browsePath As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents clearPath As System.Windows.Forms.LinkLabel
End Class
