<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BoxEstatisticas
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TextBoxEstatisticas = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBoxEstatisticas
        '
        Me.TextBoxEstatisticas.BackColor = System.Drawing.Color.White
        Me.TextBoxEstatisticas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxEstatisticas.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxEstatisticas.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxEstatisticas.Multiline = True
        Me.TextBoxEstatisticas.Name = "TextBoxEstatisticas"
        Me.TextBoxEstatisticas.ReadOnly = True
        Me.TextBoxEstatisticas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxEstatisticas.Size = New System.Drawing.Size(150, 300)
        Me.TextBoxEstatisticas.TabIndex = 0
        '
        'BoxEstatisticas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(150, 300)
        Me.Controls.Add(Me.TextBoxEstatisticas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BoxEstatisticas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "   Estatísticas"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxEstatisticas As System.Windows.Forms.TextBox
End Class
