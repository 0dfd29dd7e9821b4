<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVerPulos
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
        Me.ListBoxPulos = New System.Windows.Forms.ListBox()
        Me.ButtonSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListBoxPulos
        '
        Me.ListBoxPulos.FormattingEnabled = True
        Me.ListBoxPulos.Location = New System.Drawing.Point(12, 12)
        Me.ListBoxPulos.Name = "ListBoxPulos"
        Me.ListBoxPulos.Size = New System.Drawing.Size(260, 199)
        Me.ListBoxPulos.TabIndex = 0
        '
        'ButtonSair
        '
        Me.ButtonSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSair.Location = New System.Drawing.Point(197, 222)
        Me.ButtonSair.Name = "ButtonSair"
        Me.ButtonSair.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSair.TabIndex = 1
        Me.ButtonSair.Text = "Sair"
        Me.ButtonSair.UseVisualStyleBackColor = True
        '
        'FormVerPulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSair
        Me.ClientSize = New System.Drawing.Size(284, 257)
        Me.Controls.Add(Me.ButtonSair)
        Me.Controls.Add(Me.ListBoxPulos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVerPulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pulos nos sorteios"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBoxPulos As System.Windows.Forms.ListBox
    Friend WithEvents ButtonSair As System.Windows.Forms.Button
End Class
