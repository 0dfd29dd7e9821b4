<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConjuntosChaves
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBoxConjuntos = New System.Windows.Forms.ListBox()
        Me.ButtonNovoConjunto = New System.Windows.Forms.Button()
        Me.ButtonExcluirConjunto = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxNome = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxExcecoes = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxSomas = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxQuantidadeGrupos = New System.Windows.Forms.TextBox()
        Me.ButtonLimitacoes = New System.Windows.Forms.Button()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListBoxGrupos = New System.Windows.Forms.ListBox()
        Me.ButtonNovoGrupo = New System.Windows.Forms.Button()
        Me.ButtonExcluirGrupo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelDezenas = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelQuantita = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBoxExce = New System.Windows.Forms.GroupBox()
        Me.PanelFiltroEstatisticasExce = New System.Windows.Forms.Panel()
        Me.ButtonFiltroEstConjuntosExce = New System.Windows.Forms.Button()
        Me.CbAtivarFiltroEstConjuntosExce = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSomas = New System.Windows.Forms.GroupBox()
        Me.PanelFiltroEstatisticasSomas = New System.Windows.Forms.Panel()
        Me.ButtonFiltroEstConjuntosSomas = New System.Windows.Forms.Button()
        Me.CbAtivarFiltroEstConjuntosSomas = New System.Windows.Forms.CheckBox()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.PanelDezenas.SuspendLayout()
        Me.PanelQuantita.SuspendLayout()
        Me.GroupBoxExce.SuspendLayout()
        Me.PanelFiltroEstatisticasExce.SuspendLayout()
        Me.GroupBoxSomas.SuspendLayout()
        Me.PanelFiltroEstatisticasSomas.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Conjuntos"
        '
        'ListBoxConjuntos
        '
        Me.ListBoxConjuntos.FormattingEnabled = True
        Me.ListBoxConjuntos.Location = New System.Drawing.Point(12, 27)
        Me.ListBoxConjuntos.Name = "ListBoxConjuntos"
        Me.ListBoxConjuntos.Size = New System.Drawing.Size(150, 186)
        Me.ListBoxConjuntos.TabIndex = 1
        '
        'ButtonNovoConjunto
        '
        Me.ButtonNovoConjunto.Location = New System.Drawing.Point(12, 218)
        Me.ButtonNovoConjunto.Name = "ButtonNovoConjunto"
        Me.ButtonNovoConjunto.Size = New System.Drawing.Size(72, 23)
        Me.ButtonNovoConjunto.TabIndex = 2
        Me.ButtonNovoConjunto.Text = "Novo"
        Me.ButtonNovoConjunto.UseVisualStyleBackColor = True
        '
        'ButtonExcluirConjunto
        '
        Me.ButtonExcluirConjunto.Location = New System.Drawing.Point(90, 218)
        Me.ButtonExcluirConjunto.Name = "ButtonExcluirConjunto"
        Me.ButtonExcluirConjunto.Size = New System.Drawing.Size(72, 23)
        Me.ButtonExcluirConjunto.TabIndex = 3
        Me.ButtonExcluirConjunto.Text = "Excluir"
        Me.ButtonExcluirConjunto.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Nome"
        '
        'TextBoxNome
        '
        Me.TextBoxNome.Location = New System.Drawing.Point(330, 27)
        Me.TextBoxNome.Name = "TextBoxNome"
        Me.TextBoxNome.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxNome.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(180, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Exceções às regras (grupos)"
        '
        'TextBoxExcecoes
        '
        Me.TextBoxExcecoes.BackColor = System.Drawing.Color.White
        Me.TextBoxExcecoes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxExcecoes.Location = New System.Drawing.Point(330, 57)
        Me.TextBoxExcecoes.Name = "TextBoxExcecoes"
        Me.TextBoxExcecoes.ReadOnly = True
        Me.TextBoxExcecoes.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxExcecoes.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Somas (quantidades)"
        '
        'TextBoxSomas
        '
        Me.TextBoxSomas.Location = New System.Drawing.Point(330, 87)
        Me.TextBoxSomas.Name = "TextBoxSomas"
        Me.TextBoxSomas.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxSomas.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(180, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Quantidade de grupos"
        '
        'TextBoxQuantidadeGrupos
        '
        Me.TextBoxQuantidadeGrupos.BackColor = System.Drawing.Color.White
        Me.TextBoxQuantidadeGrupos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBoxQuantidadeGrupos.Location = New System.Drawing.Point(330, 117)
        Me.TextBoxQuantidadeGrupos.Name = "TextBoxQuantidadeGrupos"
        Me.TextBoxQuantidadeGrupos.ReadOnly = True
        Me.TextBoxQuantidadeGrupos.Size = New System.Drawing.Size(250, 20)
        Me.TextBoxQuantidadeGrupos.TabIndex = 11
        '
        'ButtonLimitacoes
        '
        Me.ButtonLimitacoes.Location = New System.Drawing.Point(330, 147)
        Me.ButtonLimitacoes.Name = "ButtonLimitacoes"
        Me.ButtonLimitacoes.Size = New System.Drawing.Size(100, 23)
        Me.ButtonLimitacoes.TabIndex = 12
        Me.ButtonLimitacoes.Text = "Limitações"
        Me.ButtonLimitacoes.UseVisualStyleBackColor = True
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.Location = New System.Drawing.Point(600, 30)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(280, 110)
        Me.LabelDescrizione.TabIndex = 13
        Me.LabelDescrizione.Text = "Clique nas caixas Exceções e Quantidade de grupos para configurá-las. Somas: quantidades de dezenas dos grupos na aposta, ex. 5>8,10."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 255)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Grupos"
        '
        'ListBoxGrupos
        '
        Me.ListBoxGrupos.FormattingEnabled = True
        Me.ListBoxGrupos.Location = New System.Drawing.Point(12, 273)
        Me.ListBoxGrupos.Name = "ListBoxGrupos"
        Me.ListBoxGrupos.Size = New System.Drawing.Size(150, 186)
        Me.ListBoxGrupos.TabIndex = 15
        '
        'ButtonNovoGrupo
        '
        Me.ButtonNovoGrupo.Location = New System.Drawing.Point(12, 464)
        Me.ButtonNovoGrupo.Name = "ButtonNovoGrupo"
        Me.ButtonNovoGrupo.Size = New System.Drawing.Size(72, 23)
        Me.ButtonNovoGrupo.TabIndex = 16
        Me.ButtonNovoGrupo.Text = "Novo"
        Me.ButtonNovoGrupo.UseVisualStyleBackColor = True
        '
        'ButtonExcluirGrupo
        '
        Me.ButtonExcluirGrupo.Location = New System.Drawing.Point(90, 464)
        Me.ButtonExcluirGrupo.Name = "ButtonExcluirGrupo"
        Me.ButtonExcluirGrupo.Size = New System.Drawing.Size(72, 23)
        Me.ButtonExcluirGrupo.TabIndex = 17
        Me.ButtonExcluirGrupo.Text = "Excluir"
        Me.ButtonExcluirGrupo.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(180, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Dezenas do grupo"
        '
        'PanelDezenas
        '
        Me.PanelDezenas.Location = New System.Drawing.Point(180, 273)
        Me.PanelDezenas.Name = "PanelDezenas"
        Me.PanelDezenas.Size = New System.Drawing.Size(160, 160)
        Me.PanelDezenas.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(360, 255)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Quantidade de dezenas do grupo na aposta"
        '
        'PanelQuantita
        '
        Me.PanelQuantita.Location = New System.Drawing.Point(360, 273)
        Me.PanelQuantita.Name = "PanelQuantita"
        Me.PanelQuantita.Size = New System.Drawing.Size(520, 50)
        Me.PanelQuantita.TabIndex = 21
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(360, 330)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(520, 30)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Vermelho: permitida - Amarelo: permitida como exceção - Bege: não permitida"
        '
        'GroupBoxExce
        '
        Me.GroupBoxExce.Controls.Add(Me.PanelFiltroEstatisticasExce)
        Me.GroupBoxExce.Location = New System.Drawing.Point(12, 500)
        Me.GroupBoxExce.Name = "GroupBoxExce"
        Me.GroupBoxExce.Size = New System.Drawing.Size(300, 70)
        Me.GroupBoxExce.TabIndex = 23
        Me.GroupBoxExce.Text = "Filtro Estatísticas Exceções"
        '
        'PanelFiltroEstatisticasExce
        '
        Me.PanelFiltroEstatisticasExce.Controls.Add(Me.CbAtivarFiltroEstConjuntosExce)
        Me.PanelFiltroEstatisticasExce.Controls.Add(Me.ButtonFiltroEstConjuntosExce)
        Me.PanelFiltroEstatisticasExce.Location = New System.Drawing.Point(6, 19)
        Me.PanelFiltroEstatisticasExce.Name = "PanelFiltroEstatisticasExce"
        Me.PanelFiltroEstatisticasExce.Size = New System.Drawing.Size(288, 45)
        Me.PanelFiltroEstatisticasExce.TabIndex = 24
        '
        'ButtonFiltroEstConjuntosExce
        '
        Me.ButtonFiltroEstConjuntosExce.Location = New System.Drawing.Point(3, 10)
        Me.ButtonFiltroEstConjuntosExce.Name = "ButtonFiltroEstConjuntosExce"
        Me.ButtonFiltroEstConjuntosExce.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstConjuntosExce.TabIndex = 25
        Me.ButtonFiltroEstConjuntosExce.Text = "Configurar"
        Me.ButtonFiltroEstConjuntosExce.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstConjuntosExce
        '
        Me.CbAtivarFiltroEstConjuntosExce.AutoSize = True
        Me.CbAtivarFiltroEstConjuntosExce.Enabled = False
        Me.CbAtivarFiltroEstConjuntosExce.Location = New System.Drawing.Point(100, 14)
        Me.CbAtivarFiltroEstConjuntosExce.Name = "CbAtivarFiltroEstConjuntosExce"
        Me.CbAtivarFiltroEstConjuntosExce.Size = New System.Drawing.Size(60, 17)
        Me.CbAtivarFiltroEstConjuntosExce.TabIndex = 26
        Me.CbAtivarFiltroEstConjuntosExce.Text = "Ativar"
        Me.CbAtivarFiltroEstConjuntosExce.UseVisualStyleBackColor = True
        '
        'GroupBoxSomas
        '
        Me.GroupBoxSomas.Controls.Add(Me.PanelFiltroEstatisticasSomas)
        Me.GroupBoxSomas.Location = New System.Drawing.Point(330, 500)
        Me.GroupBoxSomas.Name = "GroupBoxSomas"
        Me.GroupBoxSomas.Size = New System.Drawing.Size(300, 70)
        Me.GroupBoxSomas.TabIndex = 27
        Me.GroupBoxSomas.Text = "Filtro Estatísticas Somas"
        '
        'PanelFiltroEstatisticasSomas
        '
        Me.PanelFiltroEstatisticasSomas.Controls.Add(Me.CbAtivarFiltroEstConjuntosSomas)
        Me.PanelFiltroEstatisticasSomas.Controls.Add(Me.ButtonFiltroEstConjuntosSomas)
        Me.PanelFiltroEstatisticasSomas.Location = New System.Drawing.Point(6, 19)
        Me.PanelFiltroEstatisticasSomas.Name = "PanelFiltroEstatisticasSomas"
        Me.PanelFiltroEstatisticasSomas.Size = New System.Drawing.Size(288, 45)
        Me.PanelFiltroEstatisticasSomas.TabIndex = 28
        '
        'ButtonFiltroEstConjuntosSomas
        '
        Me.ButtonFiltroEstConjuntosSomas.Location = New System.Drawing.Point(3, 10)
        Me.ButtonFiltroEstConjuntosSomas.Name = "ButtonFiltroEstConjuntosSomas"
        Me.ButtonFiltroEstConjuntosSomas.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstConjuntosSomas.TabIndex = 29
        Me.ButtonFiltroEstConjuntosSomas.Text = "Configurar"
        Me.ButtonFiltroEstConjuntosSomas.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstConjuntosSomas
        '
        Me.CbAtivarFiltroEstConjuntosSomas.AutoSize = True
        Me.CbAtivarFiltroEstConjuntosSomas.Enabled = False
        Me.CbAtivarFiltroEstConjuntosSomas.Location = New System.Drawing.Point(100, 14)
        Me.CbAtivarFiltroEstConjuntosSomas.Name = "CbAtivarFiltroEstConjuntosSomas"
        Me.CbAtivarFiltroEstConjuntosSomas.Size = New System.Drawing.Size(60, 17)
        Me.CbAtivarFiltroEstConjuntosSomas.TabIndex = 30
        Me.CbAtivarFiltroEstConjuntosSomas.Text = "Ativar"
        Me.CbAtivarFiltroEstConjuntosSomas.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(805, 547)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 31
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'ConjuntosChaves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonFechar
        Me.ClientSize = New System.Drawing.Size(892, 582)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.GroupBoxSomas)
        Me.Controls.Add(Me.GroupBoxExce)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PanelQuantita)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PanelDezenas)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ButtonExcluirGrupo)
        Me.Controls.Add(Me.ButtonNovoGrupo)
        Me.Controls.Add(Me.ListBoxGrupos)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.ButtonLimitacoes)
        Me.Controls.Add(Me.TextBoxQuantidadeGrupos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxSomas)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBoxExcecoes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxNome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonExcluirConjunto)
        Me.Controls.Add(Me.ButtonNovoConjunto)
        Me.Controls.Add(Me.ListBoxConjuntos)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ConjuntosChaves"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Conjuntos de filtros Chaves"
        Me.PanelDezenas.ResumeLayout(False)
        Me.PanelQuantita.ResumeLayout(False)
        Me.GroupBoxExce.ResumeLayout(False)
        Me.GroupBoxExce.PerformLayout()
        Me.PanelFiltroEstatisticasExce.ResumeLayout(False)
        Me.PanelFiltroEstatisticasExce.PerformLayout()
        Me.GroupBoxSomas.ResumeLayout(False)
        Me.GroupBoxSomas.PerformLayout()
        Me.PanelFiltroEstatisticasSomas.ResumeLayout(False)
        Me.PanelFiltroEstatisticasSomas.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBoxConjuntos As System.Windows.Forms.ListBox
    Friend WithEvents ButtonNovoConjunto As System.Windows.Forms.Button
    Friend WithEvents ButtonExcluirConjunto As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNome As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxExcecoes As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSomas As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxQuantidadeGrupos As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLimitacoes As System.Windows.Forms.Button
    Friend WithEvents LabelDescrizione As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListBoxGrupos As System.Windows.Forms.ListBox
    Friend WithEvents ButtonNovoGrupo As System.Windows.Forms.Button
    Friend WithEvents ButtonExcluirGrupo As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PanelDezenas As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PanelQuantita As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxExce As System.Windows.Forms.GroupBox
    Friend WithEvents PanelFiltroEstatisticasExce As System.Windows.Forms.Panel
    Friend WithEvents ButtonFiltroEstConjuntosExce As System.Windows.Forms.Button
    Friend WithEvents CbAtivarFiltroEstConjuntosExce As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxSomas As System.Windows.Forms.GroupBox
    Friend WithEvents PanelFiltroEstatisticasSomas As System.Windows.Forms.Panel
    Friend WithEvents ButtonFiltroEstConjuntosSomas As System.Windows.Forms.Button
    Friend WithEvents CbAtivarFiltroEstConjuntosSomas As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
End Class
