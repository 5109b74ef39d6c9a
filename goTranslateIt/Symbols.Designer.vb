<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Symbols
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
        Me.SymbolList = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'SymbolList
        '
        Me.SymbolList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SymbolList.FormattingEnabled = True
        Me.SymbolList.Items.AddRange(New Object() {"©", "®", "™", "€", "£", "¥", "¢", "§", "¶", "°", "±", "×", "÷", "µ", "«", "»", "¿", "¡", "…", "•"})
        Me.SymbolList.Location = New System.Drawing.Point(0, 0)
        Me.SymbolList.Name = "SymbolList"
        Me.SymbolList.Size = New System.Drawing.Size(124, 264)
        Me.SymbolList.TabIndex = 0
        '
        'Symbols
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(124, 264)
        Me.Controls.Add(Me.SymbolList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Symbols"
        Me.Text = "Insert symbol"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SymbolList As System.Windows.Forms.ListBox
End Class
