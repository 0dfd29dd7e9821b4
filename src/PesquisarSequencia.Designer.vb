<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PesquisarSequencia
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
        Me.LabelNomeFiltro = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxSequencia = New System.Windows.Forms.TextBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelNomeFiltro
        '
        Me.LabelNomeFiltro.AutoSize = True
        Me.LabelNomeFiltro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomeFiltro.ForeColor = System.Drawing.Color.Blue
        Me.LabelNomeFiltro.Location = New System.Drawing.Point(12, 12)
        Me.LabelNomeFiltro.Name = "LabelNomeFiltro"
        Me.LabelNomeFiltro.Size = New System.Drawing.Size(33, 14)
        Me.LabelNomeFiltro.TabIndex = 0
        Me.LabelNomeFiltro.Text = "filtro"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Digite a sequência a pesquisar, valores separados por ""-"" (""*"" = qualquer valor). Ex.: 3-*-5"
        '
        'TextBoxSequencia
        '
        Me.TextBoxSequencia.Location = New System.Drawing.Point(12, 72)
        Me.TextBoxSequencia.Name = "TextBoxSequencia"
        Me.TextBoxSequencia.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxSequencia.TabIndex = 2
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(156, 104)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 3
        Me.ButtonOk.Text = "Pesquisar"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonSair
        '
        Me.ButtonSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSair.Location = New System.Drawing.Point(237, 104)
        Me.ButtonSair.Name = "ButtonSair"
        Me.ButtonSair.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSair.TabIndex = 4
        Me.ButtonSair.Text = "Sair"
        Me.ButtonSair.UseVisualStyleBackColor = True
        '
        'PesquisarSequencia
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSair
        Me.ClientSize = New System.Drawing.Size(324, 139)
        Me.Controls.Add(Me.ButtonSair)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.TextBoxSequencia)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelNomeFiltro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PesquisarSequencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pesquisar sequência"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelNomeFiltro As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSequencia As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonSair As System.Windows.Forms.Button
End Class
