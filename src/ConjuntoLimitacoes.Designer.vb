<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConjuntoLimitacoes
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConjuntoLimitacoes))
        Me.PanelLimitacoes = New System.Windows.Forms.Panel
        Me.Barra = New System.Windows.Forms.VScrollBar
        Me.ButtonNovo = New System.Windows.Forms.Button
        Me.LabelDescricao = New System.Windows.Forms.Label
        Me.ButtonSalvar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PanelLimitacoes
        '
        Me.PanelLimitacoes.BackColor = System.Drawing.Color.White
        Me.PanelLimitacoes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLimitacoes.Location = New System.Drawing.Point(12, 84)
        Me.PanelLimitacoes.Name = "PanelLimitacoes"
        Me.PanelLimitacoes.Size = New System.Drawing.Size(678, 485)
        Me.PanelLimitacoes.TabIndex = 0
        '
        'Barra
        '
        Me.Barra.LargeChange = 4
        Me.Barra.Location = New System.Drawing.Point(693, 84)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(17, 487)
        Me.Barra.TabIndex = 2
        '
        'ButtonNovo
        '
        Me.ButtonNovo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonNovo.Location = New System.Drawing.Point(12, 55)
        Me.ButtonNovo.Name = "ButtonNovo"
        Me.ButtonNovo.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNovo.TabIndex = 3
        Me.ButtonNovo.Text = "Novo"
        Me.ButtonNovo.UseVisualStyleBackColor = True
        '
        'LabelDescricao
        '
        Me.LabelDescricao.Location = New System.Drawing.Point(12, 9)
        Me.LabelDescricao.Name = "LabelDescricao"
        Me.LabelDescricao.Size = New System.Drawing.Size(678, 43)
        Me.LabelDescricao.TabIndex = 4
        Me.LabelDescricao.Text = resources.GetString("LabelDescricao.Text")
        '
        'ButtonSalvar
        '
        Me.ButtonSalvar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonSalvar.Location = New System.Drawing.Point(615, 55)
        Me.ButtonSalvar.Name = "ButtonSalvar"
        Me.ButtonSalvar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSalvar.TabIndex = 5
        Me.ButtonSalvar.Text = "Salvar"
        Me.ButtonSalvar.UseVisualStyleBackColor = True
        '
        'ConjuntoLimitacoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 580)
        Me.Controls.Add(Me.ButtonSalvar)
        Me.Controls.Add(Me.LabelDescricao)
        Me.Controls.Add(Me.ButtonNovo)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.PanelLimitacoes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConjuntoLimitacoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Limitações de quantidades"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelLimitacoes As System.Windows.Forms.Panel
    Friend WithEvents Barra As System.Windows.Forms.VScrollBar
    Friend WithEvents ButtonNovo As System.Windows.Forms.Button
    Friend WithEvents LabelDescricao As System.Windows.Forms.Label
    Friend WithEvents ButtonSalvar As System.Windows.Forms.Button
End Class
