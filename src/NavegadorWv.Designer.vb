<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NavegadorWv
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
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.ButtonAbrirSite = New System.Windows.Forms.Button()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelMsg
        '
        Me.LabelMsg.Location = New System.Drawing.Point(12, 12)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(400, 80)
        Me.LabelMsg.TabIndex = 0
        '
        'ButtonAbrirSite
        '
        Me.ButtonAbrirSite.Location = New System.Drawing.Point(12, 100)
        Me.ButtonAbrirSite.Name = "ButtonAbrirSite"
        Me.ButtonAbrirSite.Size = New System.Drawing.Size(200, 23)
        Me.ButtonAbrirSite.TabIndex = 1
        Me.ButtonAbrirSite.Text = "Abrir Loterias Online no navegador"
        Me.ButtonAbrirSite.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(337, 100)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 2
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'NavegadorWv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonFechar
        Me.ClientSize = New System.Drawing.Size(424, 135)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.ButtonAbrirSite)
        Me.Controls.Add(Me.LabelMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NavegadorWv"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TelriLix - Loterias Online da Caixa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents ButtonAbrirSite As System.Windows.Forms.Button
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
End Class
