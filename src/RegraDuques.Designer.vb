<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegraDuques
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
        Me.LabelDescrizioneRegra = New System.Windows.Forms.Label()
        Me.PanelQuantidade = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonEstatistica = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelDescrizioneRegra
        '
        Me.LabelDescrizioneRegra.BackColor = System.Drawing.Color.LightGray
        Me.LabelDescrizioneRegra.Location = New System.Drawing.Point(15, 151)
        Me.LabelDescrizioneRegra.Name = "LabelDescrizioneRegra"
        Me.LabelDescrizioneRegra.Size = New System.Drawing.Size(737, 23)
        Me.LabelDescrizioneRegra.TabIndex = 87
        Me.LabelDescrizioneRegra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelQuantidade
        '
        Me.PanelQuantidade.AutoSize = True
        Me.PanelQuantidade.Location = New System.Drawing.Point(15, 232)
        Me.PanelQuantidade.Name = "PanelQuantidade"
        Me.PanelQuantidade.Size = New System.Drawing.Size(537, 28)
        Me.PanelQuantidade.TabIndex = 86
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(360, 303)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(371, 13)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Para ver a estatística deste filtro baixar os sorteios, clicando no botão abaixo."
        '
        'ButtonEstatistica
        '
        Me.ButtonEstatistica.Location = New System.Drawing.Point(638, 319)
        Me.ButtonEstatistica.Name = "ButtonEstatistica"
        Me.ButtonEstatistica.Size = New System.Drawing.Size(93, 23)
        Me.ButtonEstatistica.TabIndex = 84
        Me.ButtonEstatistica.Text = "Baixar sorteios"
        Me.ButtonEstatistica.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(555, 387)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 83
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(656, 387)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 82
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(409, 13)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Informar a quantidade de exceções (linhas ), nas quais a regra pode não ser atendi" & _
    "da"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(15, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(737, 35)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "A estatística é criada comparando as quantidades selecionadas nas varias linhas e" & _
    " os sorteios. Portanto, mudando as quantidades selecionadas, irá mudar a estatís" & _
    "tica também."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(740, 57)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "As exceções às regras permitem que uma aposta passe pelo filtro Duques mesmo quando, em algumas duplas de posições, a quantidade de dezenas pares cai fora das quantidades selecionadas. Selecionar abaixo quantas duplas (exceções) podem não atender a regra."
        '
        'RegraDuques
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(764, 426)
        Me.Controls.Add(Me.LabelDescrizioneRegra)
        Me.Controls.Add(Me.PanelQuantidade)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonEstatistica)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegraDuques"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Configurações de ""Exceções às Regras"" do filtro ""Duques"""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelDescrizioneRegra As System.Windows.Forms.Label
    Friend WithEvents PanelQuantidade As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonEstatistica As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
