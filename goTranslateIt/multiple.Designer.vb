<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class multiple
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
        Me.btnChooseFiles = New System.Windows.Forms.Button
        Me.openFiles = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'btnChooseFiles
        '
        Me.btnChooseFiles.Location = New System.Drawing.Point(12, 12)
        Me.btnChooseFiles.Name = "btnChooseFiles"
        Me.btnChooseFiles.Size = New System.Drawing.Size(160, 23)
        Me.btnChooseFiles.TabIndex = 0
        Me.btnChooseFiles.Text = "Choose files to load..."
        Me.btnChooseFiles.UseVisualStyleBackColor = True
        '
        'openFiles
        '
        Me.openFiles.Filter = "txt files (*.txt)|*.txt|rtf files (*.rtf)|*.rtf|xml files (*.xml)|*.xml"
        Me.openFiles.Multiselect = True
        Me.openFiles.RestoreDirectory = True
        '
        'multiple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 47)
        Me.Controls.Add(Me.btnChooseFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "multiple"
        Me.Text = "Load multiple files"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnChooseFiles As System.Windows.Forms.Button
    Friend WithEvents openFiles As System.Windows.Forms.OpenFileDialog
End Class
