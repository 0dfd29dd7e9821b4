Partial Class Lotofacil
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        Me.PanelNovesForaGeral.Controls.Add(Me.LabelDescrizioneNovesFora)
        Me.PanelNovesForaGeral.Location = New System.Drawing.Point(3, 4)
        Me.PanelNovesForaGeral.Name = "PanelNovesForaGeral"
        Me.PanelNovesForaGeral.Size = New System.Drawing.Size(908, 488)
        Me.PanelNovesForaGeral.TabIndex = 0
        '
        'GbFiltroEstNovefora
        '
        Me.GbFiltroEstNovefora.Controls.Add(Me.Label13)
        Me.GbFiltroEstNovefora.Controls.Add(Me.ButtonFiltroEstNovefora)
        Me.GbFiltroEstNovefora.Controls.Add(Me.CbAtivarFiltroEstNovefora)
        Me.GbFiltroEstNovefora.Location = New System.Drawing.Point(35, 262)
        Me.GbFiltroEstNovefora.Name = "GbFiltroEstNovefora"
        Me.GbFiltroEstNovefora.Size = New System.Drawing.Size(708, 143)
        Me.GbFiltroEstNovefora.TabIndex = 95
        Me.GbFiltroEstNovefora.TabStop = False
        Me.GbFiltroEstNovefora.Text = "Filtro Estatísticas"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(28, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(623, 40)
        Me.Label13.TabIndex = 94
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'ButtonFiltroEstNovefora
        '
        Me.ButtonFiltroEstNovefora.Enabled = False
        Me.ButtonFiltroEstNovefora.Location = New System.Drawing.Point(179, 104)
        Me.ButtonFiltroEstNovefora.Name = "ButtonFiltroEstNovefora"
        Me.ButtonFiltroEstNovefora.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstNovefora.TabIndex = 93
        Me.ButtonFiltroEstNovefora.Text = "Configurar"
        Me.ButtonFiltroEstNovefora.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstNovefora
        '
        Me.CbAtivarFiltroEstNovefora.AutoSize = True
        Me.CbAtivarFiltroEstNovefora.Enabled = False
        Me.CbAtivarFiltroEstNovefora.Location = New System.Drawing.Point(91, 108)
        Me.CbAtivarFiltroEstNovefora.Name = "CbAtivarFiltroEstNovefora"
        Me.CbAtivarFiltroEstNovefora.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstNovefora.TabIndex = 92
        Me.CbAtivarFiltroEstNovefora.Text = "Ativar"
        Me.CbAtivarFiltroEstNovefora.UseVisualStyleBackColor = True
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(32, 141)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(133, 13)
        Me.Label114.TabIndex = 90
        Me.Label114.Text = "Selecionar Noves fora"
        '
        'PanelNovesFora
        '
        Me.PanelNovesFora.AutoSize = True
        Me.PanelNovesFora.Location = New System.Drawing.Point(35, 157)
        Me.PanelNovesFora.Name = "PanelNovesFora"
        Me.PanelNovesFora.Size = New System.Drawing.Size(413, 61)
        Me.PanelNovesFora.TabIndex = 89
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(15, 43)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(764, 61)
        Me.Label113.TabIndex = 88
        Me.Label113.Text = resources.GetString("Label113.Text")
        '
        'LabelDescrizioneNovesFora
        '
        Me.LabelDescrizioneNovesFora.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneNovesFora.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneNovesFora.Location = New System.Drawing.Point(493, 3)
        Me.LabelDescrizioneNovesFora.Name = "LabelDescrizioneNovesFora"
        Me.LabelDescrizioneNovesFora.Size = New System.Drawing.Size(412, 23)
        Me.LabelDescrizioneNovesFora.TabIndex = 87
        Me.LabelDescrizioneNovesFora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageAlgarismos
        '
        Me.TabPageAlgarismos.Controls.Add(Me.TabControlAlgarismos)
        Me.TabPageAlgarismos.Location = New System.Drawing.Point(4, 40)
        Me.TabPageAlgarismos.Name = "TabPageAlgarismos"
        Me.TabPageAlgarismos.Size = New System.Drawing.Size(914, 495)
        Me.TabPageAlgarismos.TabIndex = 20
        Me.TabPageAlgarismos.Text = "Algarismos"
        Me.TabPageAlgarismos.UseVisualStyleBackColor = True
        '
        'TabControlAlgarismos
        '
        Me.TabControlAlgarismos.Controls.Add(Me.TabControlAlgarismos_TabPageQuantidade)
        Me.TabControlAlgarismos.Controls.Add(Me.TabControlAlgarismos_TabPageSomas)
        Me.TabControlAlgarismos.Controls.Add(Me.TabControlAlgarismos_TabPageSomaDigitos)
        Me.TabControlAlgarismos.Location = New System.Drawing.Point(3, 16)
        Me.TabControlAlgarismos.Name = "TabControlAlgarismos"
        Me.TabControlAlgarismos.SelectedIndex = 0
        Me.TabControlAlgarismos.Size = New System.Drawing.Size(908, 476)
        Me.TabControlAlgarismos.TabIndex = 2
        '
        'TabControlAlgarismos_TabPageQuantidade
        '
        Me.TabControlAlgarismos_TabPageQuantidade.Controls.Add(Me.PanelAlgarismosQuantidadeGeral)
        Me.TabControlAlgarismos_TabPageQuantidade.Location = New System.Drawing.Point(4, 22)
        Me.TabControlAlgarismos_TabPageQuantidade.Name = "TabControlAlgarismos_TabPageQuantidade"
        Me.TabControlAlgarismos_TabPageQuantidade.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlAlgarismos_TabPageQuantidade.Size = New System.Drawing.Size(900, 450)
        Me.TabControlAlgarismos_TabPageQuantidade.TabIndex = 0
        Me.TabControlAlgarismos_TabPageQuantidade.Text = "Quantidade"
        Me.TabControlAlgarismos_TabPageQuantidade.UseVisualStyleBackColor = True
        '
        'PanelAlgarismosQuantidadeGeral
        '
        Me.PanelAlgarismosQuantidadeGeral.Controls.Add(Me.GbFiltroEstAlgarismos)
        Me.PanelAlgarismosQuantidadeGeral.Controls.Add(Me.LabelQuantidadeDeAlgarismos)
        Me.PanelAlgarismosQuantidadeGeral.Controls.Add(Me.PanelAlgarismosDx)
        Me.PanelAlgarismosQuantidadeGeral.Controls.Add(Me.PanelAlgarismosSx)
        Me.PanelAlgarismosQuantidadeGeral.Controls.Add(Me.Label118)
        Me.PanelAlgarismosQuantidadeGeral.Controls.Add(Me.LabelDescrizioneAlgarismos)
        Me.PanelAlgarismosQuantidadeGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelAlgarismosQuantidadeGeral.Name = "PanelAlgarismosQuantidadeGeral"
        Me.PanelAlgarismosQuantidadeGeral.Size = New System.Drawing.Size(894, 456)
        Me.PanelAlgarismosQuantidadeGeral.TabIndex = 1
        '
        'GbFiltroEstAlgarismos
        '
        Me.GbFiltroEstAlgarismos.Controls.Add(Me.ButtonFiltroEstAlgarismos)
        Me.GbFiltroEstAlgarismos.Controls.Add(Me.CbAtivarFiltroEstAlgarismos)
        Me.GbFiltroEstAlgarismos.Location = New System.Drawing.Point(510, 29)
        Me.GbFiltroEstAlgarismos.Name = "GbFiltroEstAlgarismos"
        Me.GbFiltroEstAlgarismos.Size = New System.Drawing.Size(200, 58)
        Me.GbFiltroEstAlgarismos.TabIndex = 93
        Me.GbFiltroEstAlgarismos.TabStop = False
        Me.GbFiltroEstAlgarismos.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstAlgarismos
        '
        Me.ButtonFiltroEstAlgarismos.Enabled = False
        Me.ButtonFiltroEstAlgarismos.Location = New System.Drawing.Point(119, 29)
        Me.ButtonFiltroEstAlgarismos.Name = "ButtonFiltroEstAlgarismos"
        Me.ButtonFiltroEstAlgarismos.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstAlgarismos.TabIndex = 93
        Me.ButtonFiltroEstAlgarismos.Text = "Configurar"
        Me.ButtonFiltroEstAlgarismos.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstAlgarismos
        '
        Me.CbAtivarFiltroEstAlgarismos.AutoSize = True
        Me.CbAtivarFiltroEstAlgarismos.Enabled = False
        Me.CbAtivarFiltroEstAlgarismos.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstAlgarismos.Name = "CbAtivarFiltroEstAlgarismos"
        Me.CbAtivarFiltroEstAlgarismos.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstAlgarismos.TabIndex = 92
        Me.CbAtivarFiltroEstAlgarismos.Text = "Ativar"
        Me.CbAtivarFiltroEstAlgarismos.UseVisualStyleBackColor = True
        '
        'LabelQuantidadeDeAlgarismos
        '
        Me.LabelQuantidadeDeAlgarismos.BackColor = System.Drawing.Color.NavajoWhite
        Me.LabelQuantidadeDeAlgarismos.Location = New System.Drawing.Point(125, 91)
        Me.LabelQuantidadeDeAlgarismos.Name = "LabelQuantidadeDeAlgarismos"
        Me.LabelQuantidadeDeAlgarismos.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelQuantidadeDeAlgarismos.Size = New System.Drawing.Size(590, 15)
        Me.LabelQuantidadeDeAlgarismos.TabIndex = 91
        Me.LabelQuantidadeDeAlgarismos.Text = "Quantidade de algarismos"
        Me.LabelQuantidadeDeAlgarismos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelAlgarismosDx
        '
        Me.PanelAlgarismosDx.AutoScroll = True
        Me.PanelAlgarismosDx.AutoSize = True
        Me.PanelAlgarismosDx.Location = New System.Drawing.Point(125, 109)
        Me.PanelAlgarismosDx.Name = "PanelAlgarismosDx"
        Me.PanelAlgarismosDx.Size = New System.Drawing.Size(590, 313)
        Me.PanelAlgarismosDx.TabIndex = 90
        '
        'PanelAlgarismosSx
        '
        Me.PanelAlgarismosSx.AutoSize = True
        Me.PanelAlgarismosSx.Location = New System.Drawing.Point(10, 109)
        Me.PanelAlgarismosSx.Name = "PanelAlgarismosSx"
        Me.PanelAlgarismosSx.Size = New System.Drawing.Size(111, 313)
        Me.PanelAlgarismosSx.TabIndex = 89
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(3, 8)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(394, 52)
        Me.Label118.TabIndex = 88
        Me.Label118.Text = "Quantidade de algarismos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Combinação de exemplo: 01" &
    ", 03, 04, 10, 11, 12, 13, 16, 18, 19, 20, 22, 23, 24, 25" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Na combinaçã" &
    "o " &
    "acima tem 5 algarismos (0), 9 algarismos (1), 7 algarismos (2), etc.."
        '
        'LabelDescrizioneAlgarismos
        '
        Me.LabelDescrizioneAlgarismos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneAlgarismos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneAlgarismos.Location = New System.Drawing.Point(507, 4)
        Me.LabelDescrizioneAlgarismos.Name = "LabelDescrizioneAlgarismos"
        Me.LabelDescrizioneAlgarismos.Size = New System.Drawing.Size(384, 23)
        Me.LabelDescrizioneAlgarismos.TabIndex = 87
        Me.LabelDescrizioneAlgarismos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControlAlgarismos_TabPageSomas
        '
        Me.TabControlAlgarismos_TabPageSomas.Controls.Add(Me.PanelAlgSomasGeral)
        Me.TabControlAlgarismos_TabPageSomas.Location = New System.Drawing.Point(4, 22)
        Me.TabControlAlgarismos_TabPageSomas.Name = "TabControlAlgarismos_TabPageSomas"
        Me.TabControlAlgarismos_TabPageSomas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlAlgarismos_TabPageSomas.Size = New System.Drawing.Size(900, 450)
        Me.TabControlAlgarismos_TabPageSomas.TabIndex = 1
        Me.TabControlAlgarismos_TabPageSomas.Text = "Soma dos algarismos"
        Me.TabControlAlgarismos_TabPageSomas.UseVisualStyleBackColor = True
        '
        'PanelAlgSomasGeral
        '
        Me.PanelAlgSomasGeral.Controls.Add(Me.Label149)
        Me.PanelAlgSomasGeral.Controls.Add(Me.Panel12)
        Me.PanelAlgSomasGeral.Controls.Add(Me.LinkLabelLimparAlgSomas)
        Me.PanelAlgSomasGeral.Controls.Add(Me.PanelAlgSomas)
        Me.PanelAlgSomasGeral.Controls.Add(Me.PanelSelecionarAlgSomasMelhores)
        Me.PanelAlgSomasGeral.Controls.Add(Me.LabelDescrizioneAlgSomas)
        Me.PanelAlgSomasGeral.Controls.Add(Me.LabelAlgSomasMinMax)
        Me.PanelAlgSomasGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelAlgSomasGeral.Name = "PanelAlgSomasGeral"
        Me.PanelAlgSomasGeral.Size = New System.Drawing.Size(891, 444)
        Me.PanelAlgSomasGeral.TabIndex = 0
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(9, 6)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(516, 72)
        Me.Label149.TabIndex = 68
        Me.Label149.Text = resources.GetString("Label149.Text")
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label153)
        Me.Panel12.Controls.Add(Me.Label154)
        Me.Panel12.Controls.Add(Me.Label155)
        Me.Panel12.Location = New System.Drawing.Point(555, 94)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(322, 50)
        Me.Panel12.TabIndex = 67
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(3, 2)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(301, 13)
        Me.Label153.TabIndex = 51
        Me.Label153.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(3, 33)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(293, 13)
        Me.Label154.TabIndex = 53
        Me.Label154.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(3, 18)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(300, 13)
        Me.Label155.TabIndex = 52
        Me.Label155.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'LinkLabelLimparAlgSomas
        '
        Me.LinkLabelLimparAlgSomas.AutoSize = True
        Me.LinkLabelLimparAlgSomas.Location = New System.Drawing.Point(15, 143)
        Me.LinkLabelLimparAlgSomas.Name = "LinkLabelLimparAlgSomas"
        Me.LinkLabelLimparAlgSomas.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparAlgSomas.TabIndex = 66
        Me.LinkLabelLimparAlgSomas.TabStop = True
        Me.LinkLabelLimparAlgSomas.Text = "Limpar"
        '
        'PanelAlgSomas
        '
        Me.PanelAlgSomas.AutoSize = True
        Me.PanelAlgSomas.Location = New System.Drawing.Point(3, 168)
        Me.PanelAlgSomas.Name = "PanelAlgSomas"
        Me.PanelAlgSomas.Size = New System.Drawing.Size(740, 196)
        Me.PanelAlgSomas.TabIndex = 65
        '
        'PanelSelecionarAlgSomasMelhores
        '
        Me.PanelSelecionarAlgSomasMelhores.BackColor = System.Drawing.Color.Linen
        Me.PanelSelecionarAlgSomasMelhores.Controls.Add(Me.Label151)
        Me.PanelSelecionarAlgSomasMelhores.Controls.Add(Me.CbSelecionarAlgSomasMelhores)
        Me.PanelSelecionarAlgSomasMelhores.Controls.Add(Me.Label152)
        Me.PanelSelecionarAlgSomasMelhores.Enabled = False
        Me.PanelSelecionarAlgSomasMelhores.Location = New System.Drawing.Point(12, 104)
        Me.PanelSelecionarAlgSomasMelhores.Name = "PanelSelecionarAlgSomasMelhores"
        Me.PanelSelecionarAlgSomasMelhores.Size = New System.Drawing.Size(246, 27)
        Me.PanelSelecionarAlgSomasMelhores.TabIndex = 64
        Me.PanelSelecionarAlgSomasMelhores.Visible = False
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(146, 6)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(84, 13)
        Me.Label151.TabIndex = 40
        Me.Label151.Text = "Somas melhores"
        '
        'CbSelecionarAlgSomasMelhores
        '
        Me.CbSelecionarAlgSomasMelhores.FormattingEnabled = True
        Me.CbSelecionarAlgSomasMelhores.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "35", "40", "50", "60", "70", "80"})
        Me.CbSelecionarAlgSomasMelhores.Location = New System.Drawing.Point(83, 3)
        Me.CbSelecionarAlgSomasMelhores.Name = "CbSelecionarAlgSomasMelhores"
        Me.CbSelecionarAlgSomasMelhores.Size = New System.Drawing.Size(46, 21)
        Me.CbSelecionarAlgSomasMelhores.TabIndex = 39
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(3, 6)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(74, 13)
        Me.Label152.TabIndex = 38
        Me.Label152.Text = "Selecionar as "
        '
        'LabelDescrizioneAlgSomas
        '
        Me.LabelDescrizioneAlgSomas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneAlgSomas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneAlgSomas.Location = New System.Drawing.Point(542, 6)
        Me.LabelDescrizioneAlgSomas.Name = "LabelDescrizioneAlgSomas"
        Me.LabelDescrizioneAlgSomas.Size = New System.Drawing.Size(344, 23)
        Me.LabelDescrizioneAlgSomas.TabIndex = 63
        Me.LabelDescrizioneAlgSomas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAlgSomasMinMax
        '
        Me.LabelAlgSomasMinMax.AutoSize = True
        Me.LabelAlgSomasMinMax.Location = New System.Drawing.Point(9, 78)
        Me.LabelAlgSomasMinMax.Name = "LabelAlgSomasMinMax"
        Me.LabelAlgSomasMinMax.Size = New System.Drawing.Size(29, 13)
        Me.LabelAlgSomasMinMax.TabIndex = 62
        Me.LabelAlgSomasMinMax.Text = "label"
        '
        'TabControlAlgarismos_TabPageSomaDigitos
        '
        Me.TabControlAlgarismos_TabPageSomaDigitos.Controls.Add(Me.PanelSomaDigitosGeral)
        Me.TabControlAlgarismos_TabPageSomaDigitos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlAlgarismos_TabPageSomaDigitos.Name = "TabControlAlgarismos_TabPageSomaDigitos"
        Me.TabControlAlgarismos_TabPageSomaDigitos.Size = New System.Drawing.Size(900, 450)
        Me.TabControlAlgarismos_TabPageSomaDigitos.TabIndex = 2
        Me.TabControlAlgarismos_TabPageSomaDigitos.Text = "Soma dos Digitos"
        Me.TabControlAlgarismos_TabPageSomaDigitos.UseVisualStyleBackColor = True
        '
        'PanelSomaDigitosGeral
        '
        Me.PanelSomaDigitosGeral.Controls.Add(Me.Label156)
        Me.PanelSomaDigitosGeral.Controls.Add(Me.LabelDescrizioneSomaDigitos)
        Me.PanelSomaDigitosGeral.Controls.Add(Me.PanelSomaDigitos)
        Me.PanelSomaDigitosGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelSomaDigitosGeral.Name = "PanelSomaDigitosGeral"
        Me.PanelSomaDigitosGeral.Size = New System.Drawing.Size(894, 444)
        Me.PanelSomaDigitosGeral.TabIndex = 0
        '
        'Label156
        '
        Me.Label156.Location = New System.Drawing.Point(14, 14)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(514, 82)
        Me.Label156.TabIndex = 51
        Me.Label156.Text = "Soma dos digitos das dezenas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "As" &
    " dezenas de 1 a 9  tem um digito, as dezenas de 10 a 25  tem 2 digitos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O fil" &
    "tro faz a soma dos digitos das dezenas de uma combinação."
        '
        'LabelDescrizioneSomaDigitos
        '
        Me.LabelDescrizioneSomaDigitos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneSomaDigitos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneSomaDigitos.Location = New System.Drawing.Point(609, 4)
        Me.LabelDescrizioneSomaDigitos.Name = "LabelDescrizioneSomaDigitos"
        Me.LabelDescrizioneSomaDigitos.Size = New System.Drawing.Size(282, 23)
        Me.LabelDescrizioneSomaDigitos.TabIndex = 50
        Me.LabelDescrizioneSomaDigitos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSomaDigitos
        '
        Me.PanelSomaDigitos.AutoSize = True
        Me.PanelSomaDigitos.Location = New System.Drawing.Point(152, 144)
        Me.PanelSomaDigitos.Name = "PanelSomaDigitos"
        Me.PanelSomaDigitos.Size = New System.Drawing.Size(200, 41)
        Me.PanelSomaDigitos.TabIndex = 0
        '
        'TabPagePulos
        '
        Me.TabPagePulos.Controls.Add(Me.TabControlPulos)
        Me.TabPagePulos.Location = New System.Drawing.Point(4, 40)
        Me.TabPagePulos.Name = "TabPagePulos"
        Me.TabPagePulos.Size = New System.Drawing.Size(914, 495)
        Me.TabPagePulos.TabIndex = 24
        Me.TabPagePulos.Text = "Pulos"
        Me.TabPagePulos.UseVisualStyleBackColor = True
        '
        'TabControlPulos
        '
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPageDistancia)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPagePulo)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPagePulo3x5)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPageColunasInternos)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPageColunasExternos)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPageLinhasInternos)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPageLinhasExternos)
        Me.TabControlPulos.Controls.Add(Me.TabControlPulos_TabPageInterrupcoes)
        Me.TabControlPulos.Location = New System.Drawing.Point(3, 7)
        Me.TabControlPulos.Name = "TabControlPulos"
        Me.TabControlPulos.SelectedIndex = 0
        Me.TabControlPulos.Size = New System.Drawing.Size(908, 485)
        Me.TabControlPulos.TabIndex = 0
        '
        'TabControlPulos_TabPageDistancia
        '
        Me.TabControlPulos_TabPageDistancia.Controls.Add(Me.PanelMaxDistanciaGeral)
        Me.TabControlPulos_TabPageDistancia.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPageDistancia.Name = "TabControlPulos_TabPageDistancia"
        Me.TabControlPulos_TabPageDistancia.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlPulos_TabPageDistancia.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPageDistancia.TabIndex = 0
        Me.TabControlPulos_TabPageDistancia.Text = "Distância"
        Me.TabControlPulos_TabPageDistancia.UseVisualStyleBackColor = True
        '
        'PanelMaxDistanciaGeral
        '
        Me.PanelMaxDistanciaGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMaxDistanciaGeral.AutoScroll = True
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.LabelDescrizioneMaxDistancia)
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.LLExemploDistancia)
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.Label122)
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.Label121)
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.PanelPuloMassimoDx)
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.Label23)
        Me.PanelMaxDistanciaGeral.Controls.Add(Me.PanelMaxDistancia)
        Me.PanelMaxDistanciaGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelMaxDistanciaGeral.Name = "PanelMaxDistanciaGeral"
        Me.PanelMaxDistanciaGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelMaxDistanciaGeral.TabIndex = 51
        '
        'LabelDescrizioneMaxDistancia
        '
        Me.LabelDescrizioneMaxDistancia.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneMaxDistancia.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneMaxDistancia.Location = New System.Drawing.Point(465, 6)
        Me.LabelDescrizioneMaxDistancia.Name = "LabelDescrizioneMaxDistancia"
        Me.LabelDescrizioneMaxDistancia.Size = New System.Drawing.Size(426, 23)
        Me.LabelDescrizioneMaxDistancia.TabIndex = 48
        Me.LabelDescrizioneMaxDistancia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LLExemploDistancia
        '
        Me.LLExemploDistancia.AutoSize = True
        Me.LLExemploDistancia.Enabled = False
        Me.LLExemploDistancia.Location = New System.Drawing.Point(832, 36)
        Me.LLExemploDistancia.Name = "LLExemploDistancia"
        Me.LLExemploDistancia.Size = New System.Drawing.Size(47, 13)
        Me.LLExemploDistancia.TabIndex = 54
        Me.LLExemploDistancia.TabStop = True
        Me.LLExemploDistancia.Text = "Exemplo"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(117, 90)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(218, 13)
        Me.Label122.TabIndex = 53
        Me.Label122.Text = "Quantidade de grupos com o mesmo espaço"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(42, 109)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(48, 13)
        Me.Label121.TabIndex = 52
        Me.Label121.Text = "Espaços"
        '
        'PanelPuloMassimoDx
        '
        Me.PanelPuloMassimoDx.AutoSize = True
        Me.PanelPuloMassimoDx.Controls.Add(Me.GbFiltroEstDistancia)
        Me.PanelPuloMassimoDx.Location = New System.Drawing.Point(113, 109)
        Me.PanelPuloMassimoDx.Name = "PanelPuloMassimoDx"
        Me.PanelPuloMassimoDx.Size = New System.Drawing.Size(748, 286)
        Me.PanelPuloMassimoDx.TabIndex = 51
        '
        'GbFiltroEstDistancia
        '
        Me.GbFiltroEstDistancia.Controls.Add(Me.ButtonFiltroEstDistancia)
        Me.GbFiltroEstDistancia.Controls.Add(Me.CbAtivarFiltroEstDistancia)
        Me.GbFiltroEstDistancia.Location = New System.Drawing.Point(477, 151)
        Me.GbFiltroEstDistancia.Name = "GbFiltroEstDistancia"
        Me.GbFiltroEstDistancia.Size = New System.Drawing.Size(200, 58)
        Me.GbFiltroEstDistancia.TabIndex = 94
        Me.GbFiltroEstDistancia.TabStop = False
        Me.GbFiltroEstDistancia.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstDistancia
        '
        Me.ButtonFiltroEstDistancia.Enabled = False
        Me.ButtonFiltroEstDistancia.Location = New System.Drawing.Point(119, 29)
        Me.ButtonFiltroEstDistancia.Name = "ButtonFiltroEstDistancia"
        Me.ButtonFiltroEstDistancia.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstDistancia.TabIndex = 93
        Me.ButtonFiltroEstDistancia.Text = "Configurar"
        Me.ButtonFiltroEstDistancia.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstDistancia
        '
        Me.CbAtivarFiltroEstDistancia.AutoSize = True
        Me.CbAtivarFiltroEstDistancia.Enabled = False
        Me.CbAtivarFiltroEstDistancia.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstDistancia.Name = "CbAtivarFiltroEstDistancia"
        Me.CbAtivarFiltroEstDistancia.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstDistancia.TabIndex = 92
        Me.CbAtivarFiltroEstDistancia.Text = "Ativar"
        Me.CbAtivarFiltroEstDistancia.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 36)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(692, 45)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = resources.GetString("Label23.Text")
        '
        'PanelMaxDistancia
        '
        Me.PanelMaxDistancia.AutoSize = True
        Me.PanelMaxDistancia.Location = New System.Drawing.Point(15, 134)
        Me.PanelMaxDistancia.Name = "PanelMaxDistancia"
        Me.PanelMaxDistancia.Size = New System.Drawing.Size(78, 261)
        Me.PanelMaxDistancia.TabIndex = 49
        '
        'TabControlPulos_TabPagePulo
        '
        Me.TabControlPulos_TabPagePulo.Controls.Add(Me.PanelPuloGeral)
        Me.TabControlPulos_TabPagePulo.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPagePulo.Name = "TabControlPulos_TabPagePulo"
        Me.TabControlPulos_TabPagePulo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlPulos_TabPagePulo.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPagePulo.TabIndex = 1
        Me.TabControlPulos_TabPagePulo.Text = "Posições"
        Me.TabControlPulos_TabPagePulo.UseVisualStyleBackColor = True
        '
        'PanelPuloGeral
        '
        Me.PanelPuloGeral.Controls.Add(Me.GbFiltroEstPuloPosicao)
        Me.PanelPuloGeral.Controls.Add(Me.Panel11)
        Me.PanelPuloGeral.Controls.Add(Me.ButtonRpulos)
        Me.PanelPuloGeral.Controls.Add(Me.LabelMousePulo)
        Me.PanelPuloGeral.Controls.Add(Me.ButtonRegraPulo)
        Me.PanelPuloGeral.Controls.Add(Me.LabelRegraPulo)
        Me.PanelPuloGeral.Controls.Add(Me.Label120)
        Me.PanelPuloGeral.Controls.Add(Me.LabelDescrizionePulo)
        Me.PanelPuloGeral.Controls.Add(Me.Label116)
        Me.PanelPuloGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPuloGeral.Name = "PanelPuloGeral"
        Me.PanelPuloGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPuloGeral.TabIndex = 0
        '
        'GbFiltroEstPuloPosicao
        '
        Me.GbFiltroEstPuloPosicao.Controls.Add(Me.ButtonFiltroEstPuloPosicao)
        Me.GbFiltroEstPuloPosicao.Controls.Add(Me.CbAtivarFiltroEstPuloPosicao)
        Me.GbFiltroEstPuloPosicao.Location = New System.Drawing.Point(761, 61)
        Me.GbFiltroEstPuloPosicao.Name = "GbFiltroEstPuloPosicao"
        Me.GbFiltroEstPuloPosicao.Size = New System.Drawing.Size(122, 112)
        Me.GbFiltroEstPuloPosicao.TabIndex = 98
        Me.GbFiltroEstPuloPosicao.TabStop = False
        Me.GbFiltroEstPuloPosicao.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstPuloPosicao
        '
        Me.ButtonFiltroEstPuloPosicao.Enabled = False
        Me.ButtonFiltroEstPuloPosicao.Location = New System.Drawing.Point(25, 72)
        Me.ButtonFiltroEstPuloPosicao.Name = "ButtonFiltroEstPuloPosicao"
        Me.ButtonFiltroEstPuloPosicao.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstPuloPosicao.TabIndex = 93
        Me.ButtonFiltroEstPuloPosicao.Text = "Configurar"
        Me.ButtonFiltroEstPuloPosicao.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstPuloPosicao
        '
        Me.CbAtivarFiltroEstPuloPosicao.AutoSize = True
        Me.CbAtivarFiltroEstPuloPosicao.Enabled = False
        Me.CbAtivarFiltroEstPuloPosicao.Location = New System.Drawing.Point(25, 39)
        Me.CbAtivarFiltroEstPuloPosicao.Name = "CbAtivarFiltroEstPuloPosicao"
        Me.CbAtivarFiltroEstPuloPosicao.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstPuloPosicao.TabIndex = 92
        Me.CbAtivarFiltroEstPuloPosicao.Text = "Ativar"
        Me.CbAtivarFiltroEstPuloPosicao.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.AutoScroll = True
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.PanelPulo)
        Me.Panel11.Controls.Add(Me.PanelPuloPosTotais)
        Me.Panel11.Location = New System.Drawing.Point(6, 61)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(739, 389)
        Me.Panel11.TabIndex = 99
        '
        'PanelPulo
        '
        Me.PanelPulo.AutoSize = True
        Me.PanelPulo.Location = New System.Drawing.Point(3, 3)
        Me.PanelPulo.Name = "PanelPulo"
        Me.PanelPulo.Size = New System.Drawing.Size(712, 280)
        Me.PanelPulo.TabIndex = 52
        '
        'PanelPuloPosTotais
        '
        Me.PanelPuloPosTotais.AutoSize = True
        Me.PanelPuloPosTotais.Controls.Add(Me.LabelPuloPosTexto)
        Me.PanelPuloPosTotais.Location = New System.Drawing.Point(20, 295)
        Me.PanelPuloPosTotais.Name = "PanelPuloPosTotais"
        Me.PanelPuloPosTotais.Size = New System.Drawing.Size(592, 67)
        Me.PanelPuloPosTotais.TabIndex = 97
        '
        'LabelPuloPosTexto
        '
        Me.LabelPuloPosTexto.AutoSize = True
        Me.LabelPuloPosTexto.Location = New System.Drawing.Point(3, 4)
        Me.LabelPuloPosTexto.Name = "LabelPuloPosTexto"
        Me.LabelPuloPosTexto.Size = New System.Drawing.Size(76, 13)
        Me.LabelPuloPosTexto.TabIndex = 98
        Me.LabelPuloPosTexto.Text = "Espaços totais"
        '
        'ButtonRpulos
        '
        Me.ButtonRpulos.Location = New System.Drawing.Point(296, 32)
        Me.ButtonRpulos.Name = "ButtonRpulos"
        Me.ButtonRpulos.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRpulos.TabIndex = 96
        Me.ButtonRpulos.Text = "Ver pulos"
        Me.ButtonRpulos.UseVisualStyleBackColor = True
        Me.ButtonRpulos.Visible = False
        '
        'LabelMousePulo
        '
        Me.LabelMousePulo.AutoSize = True
        Me.LabelMousePulo.ForeColor = System.Drawing.Color.Red
        Me.LabelMousePulo.Location = New System.Drawing.Point(69, 473)
        Me.LabelMousePulo.Name = "LabelMousePulo"
        Me.LabelMousePulo.Size = New System.Drawing.Size(0, 13)
        Me.LabelMousePulo.TabIndex = 95
        '
        'ButtonRegraPulo
        '
        Me.ButtonRegraPulo.Image = Global.TelriLix.My.Resources.Resources.FrecciaDx
        Me.ButtonRegraPulo.Location = New System.Drawing.Point(236, 32)
        Me.ButtonRegraPulo.Name = "ButtonRegraPulo"
        Me.ButtonRegraPulo.Size = New System.Drawing.Size(30, 23)
        Me.ButtonRegraPulo.TabIndex = 94
        Me.ToolTipRegra.SetToolTip(Me.ButtonRegraPulo, "Configurar")
        Me.ButtonRegraPulo.UseVisualStyleBackColor = True
        '
        'LabelRegraPulo
        '
        Me.LabelRegraPulo.BackColor = System.Drawing.Color.White
        Me.LabelRegraPulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRegraPulo.Location = New System.Drawing.Point(130, 32)
        Me.LabelRegraPulo.Name = "LabelRegraPulo"
        Me.LabelRegraPulo.Size = New System.Drawing.Size(100, 23)
        Me.LabelRegraPulo.TabIndex = 92
        Me.LabelRegraPulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(24, 37)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(100, 13)
        Me.Label120.TabIndex = 93
        Me.Label120.Text = "Exceções às regras"
        '
        'LabelDescrizionePulo
        '
        Me.LabelDescrizionePulo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulo.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulo.Location = New System.Drawing.Point(480, 7)
        Me.LabelDescrizionePulo.Name = "LabelDescrizionePulo"
        Me.LabelDescrizionePulo.Size = New System.Drawing.Size(411, 23)
        Me.LabelDescrizionePulo.TabIndex = 90
        Me.LabelDescrizionePulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(3, 3)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(273, 13)
        Me.Label116.TabIndex = 89
        Me.Label116.Text = "Quantidades de espaços entre as dezenas, por posição."
        '
        'TabControlPulos_TabPagePulo3x5
        '
        Me.TabControlPulos_TabPagePulo3x5.Controls.Add(Me.PanelPulo3x3Geral)
        Me.TabControlPulos_TabPagePulo3x5.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPagePulo3x5.Name = "TabControlPulos_TabPagePulo3x5"
        Me.TabControlPulos_TabPagePulo3x5.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPagePulo3x5.TabIndex = 2
        Me.TabControlPulos_TabPagePulo3x5.Text = "Grupos 3x5"
        Me.TabControlPulos_TabPagePulo3x5.UseVisualStyleBackColor = True
        '
        'PanelPulo3x3Geral
        '
        Me.PanelPulo3x3Geral.Controls.Add(Me.LLexemploPulo3x5)
        Me.PanelPulo3x3Geral.Controls.Add(Me.Label46)
        Me.PanelPulo3x3Geral.Controls.Add(Me.PanelPulo3x5Totais)
        Me.PanelPulo3x3Geral.Controls.Add(Me.PanelPulo3x5)
        Me.PanelPulo3x3Geral.Controls.Add(Me.LabelDescrizionePulo3x5)
        Me.PanelPulo3x3Geral.Controls.Add(Me.Label41)
        Me.PanelPulo3x3Geral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPulo3x3Geral.Name = "PanelPulo3x3Geral"
        Me.PanelPulo3x3Geral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPulo3x3Geral.TabIndex = 0
        '
        'LLexemploPulo3x5
        '
        Me.LLexemploPulo3x5.AutoSize = True
        Me.LLexemploPulo3x5.Enabled = False
        Me.LLexemploPulo3x5.Location = New System.Drawing.Point(833, 38)
        Me.LLexemploPulo3x5.Name = "LLexemploPulo3x5"
        Me.LLexemploPulo3x5.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploPulo3x5.TabIndex = 95
        Me.LLexemploPulo3x5.TabStop = True
        Me.LLexemploPulo3x5.Text = "Exemplo"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(77, 303)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(76, 13)
        Me.Label46.TabIndex = 94
        Me.Label46.Text = "Espaços totais"
        '
        'PanelPulo3x5Totais
        '
        Me.PanelPulo3x5Totais.AutoSize = True
        Me.PanelPulo3x5Totais.Location = New System.Drawing.Point(77, 322)
        Me.PanelPulo3x5Totais.Name = "PanelPulo3x5Totais"
        Me.PanelPulo3x5Totais.Size = New System.Drawing.Size(626, 69)
        Me.PanelPulo3x5Totais.TabIndex = 93
        '
        'PanelPulo3x5
        '
        Me.PanelPulo3x5.AutoSize = True
        Me.PanelPulo3x5.Location = New System.Drawing.Point(36, 110)
        Me.PanelPulo3x5.Name = "PanelPulo3x5"
        Me.PanelPulo3x5.Size = New System.Drawing.Size(667, 148)
        Me.PanelPulo3x5.TabIndex = 92
        '
        'LabelDescrizionePulo3x5
        '
        Me.LabelDescrizionePulo3x5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulo3x5.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulo3x5.Location = New System.Drawing.Point(480, 6)
        Me.LabelDescrizionePulo3x5.Name = "LabelDescrizionePulo3x5"
        Me.LabelDescrizionePulo3x5.Size = New System.Drawing.Size(411, 23)
        Me.LabelDescrizionePulo3x5.TabIndex = 91
        Me.LabelDescrizionePulo3x5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(3, 7)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(354, 32)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Quantidade de espaços entre as dezenas, por posição. Em grupos de três dezenas."
        '
        'TabControlPulos_TabPageColunasInternos
        '
        Me.TabControlPulos_TabPageColunasInternos.Controls.Add(Me.PanelPulosInternosColunasGeral)
        Me.TabControlPulos_TabPageColunasInternos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPageColunasInternos.Name = "TabControlPulos_TabPageColunasInternos"
        Me.TabControlPulos_TabPageColunasInternos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPageColunasInternos.TabIndex = 3
        Me.TabControlPulos_TabPageColunasInternos.Text = "Internos Colunas"
        Me.TabControlPulos_TabPageColunasInternos.UseVisualStyleBackColor = True
        '
        'PanelPulosInternosColunasGeral
        '
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.Label175)
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.Label70)
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.PanelPulosColunasInternosTotais)
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.PanelPulosColunasInternos)
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.LLexemploPulosColunasInternos)
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.LabelDescrizionePulosColunasInternos)
        Me.PanelPulosInternosColunasGeral.Controls.Add(Me.Label61)
        Me.PanelPulosInternosColunasGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPulosInternosColunasGeral.Name = "PanelPulosInternosColunasGeral"
        Me.PanelPulosInternosColunasGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPulosInternosColunasGeral.TabIndex = 0
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(60, 103)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(76, 13)
        Me.Label175.TabIndex = 100
        Me.Label175.Text = "Pulos internos."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(60, 306)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(104, 13)
        Me.Label70.TabIndex = 99
        Me.Label70.Text = "Pulos internos totais."
        '
        'PanelPulosColunasInternosTotais
        '
        Me.PanelPulosColunasInternosTotais.AutoSize = True
        Me.PanelPulosColunasInternosTotais.Location = New System.Drawing.Point(63, 322)
        Me.PanelPulosColunasInternosTotais.Name = "PanelPulosColunasInternosTotais"
        Me.PanelPulosColunasInternosTotais.Size = New System.Drawing.Size(626, 69)
        Me.PanelPulosColunasInternosTotais.TabIndex = 98
        '
        'PanelPulosColunasInternos
        '
        Me.PanelPulosColunasInternos.AutoSize = True
        Me.PanelPulosColunasInternos.Location = New System.Drawing.Point(63, 119)
        Me.PanelPulosColunasInternos.Name = "PanelPulosColunasInternos"
        Me.PanelPulosColunasInternos.Size = New System.Drawing.Size(667, 148)
        Me.PanelPulosColunasInternos.TabIndex = 97
        '
        'LLexemploPulosColunasInternos
        '
        Me.LLexemploPulosColunasInternos.AutoSize = True
        Me.LLexemploPulosColunasInternos.Enabled = False
        Me.LLexemploPulosColunasInternos.Location = New System.Drawing.Point(844, 38)
        Me.LLexemploPulosColunasInternos.Name = "LLexemploPulosColunasInternos"
        Me.LLexemploPulosColunasInternos.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploPulosColunasInternos.TabIndex = 96
        Me.LLexemploPulosColunasInternos.TabStop = True
        Me.LLexemploPulosColunasInternos.Text = "Exemplo"
        '
        'LabelDescrizionePulosColunasInternos
        '
        Me.LabelDescrizionePulosColunasInternos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosColunasInternos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosColunasInternos.Location = New System.Drawing.Point(480, 7)
        Me.LabelDescrizionePulosColunasInternos.Name = "LabelDescrizionePulosColunasInternos"
        Me.LabelDescrizionePulosColunasInternos.Size = New System.Drawing.Size(411, 23)
        Me.LabelDescrizionePulosColunasInternos.TabIndex = 92
        Me.LabelDescrizionePulosColunasInternos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(3, 7)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(354, 68)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = resources.GetString("Label61.Text")
        '
        'TabControlPulos_TabPageColunasExternos
        '
        Me.TabControlPulos_TabPageColunasExternos.Controls.Add(Me.PanelPulosColunasExternoGeral)
        Me.TabControlPulos_TabPageColunasExternos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPageColunasExternos.Name = "TabControlPulos_TabPageColunasExternos"
        Me.TabControlPulos_TabPageColunasExternos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPageColunasExternos.TabIndex = 4
        Me.TabControlPulos_TabPageColunasExternos.Text = "Externos Colunas"
        Me.TabControlPulos_TabPageColunasExternos.UseVisualStyleBackColor = True
        '
        'PanelPulosColunasExternoGeral
        '
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.Label176)
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.Label75)
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.PanelPulosColunasExternoTotais)
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.PanelPulosColunasExterno)
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.LLexemploPulosColunasExterno)
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.LabelDescrizionePulosColunasExterno)
        Me.PanelPulosColunasExternoGeral.Controls.Add(Me.Label93)
        Me.PanelPulosColunasExternoGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPulosColunasExternoGeral.Name = "PanelPulosColunasExternoGeral"
        Me.PanelPulosColunasExternoGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPulosColunasExternoGeral.TabIndex = 1
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(60, 103)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(79, 13)
        Me.Label176.TabIndex = 100
        Me.Label176.Text = "Pulos externos."
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(60, 306)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(107, 13)
        Me.Label75.TabIndex = 99
        Me.Label75.Text = "Pulos externos totais."
        '
        'PanelPulosColunasExternoTotais
        '
        Me.PanelPulosColunasExternoTotais.AutoSize = True
        Me.PanelPulosColunasExternoTotais.Location = New System.Drawing.Point(63, 322)
        Me.PanelPulosColunasExternoTotais.Name = "PanelPulosColunasExternoTotais"
        Me.PanelPulosColunasExternoTotais.Size = New System.Drawing.Size(626, 69)
        Me.PanelPulosColunasExternoTotais.TabIndex = 98
        '
        'PanelPulosColunasExterno
        '
        Me.PanelPulosColunasExterno.AutoSize = True
        Me.PanelPulosColunasExterno.Location = New System.Drawing.Point(63, 119)
        Me.PanelPulosColunasExterno.Name = "PanelPulosColunasExterno"
        Me.PanelPulosColunasExterno.Size = New System.Drawing.Size(667, 148)
        Me.PanelPulosColunasExterno.TabIndex = 97
        '
        'LLexemploPulosColunasExterno
        '
        Me.LLexemploPulosColunasExterno.AutoSize = True
        Me.LLexemploPulosColunasExterno.Enabled = False
        Me.LLexemploPulosColunasExterno.Location = New System.Drawing.Point(844, 45)
        Me.LLexemploPulosColunasExterno.Name = "LLexemploPulosColunasExterno"
        Me.LLexemploPulosColunasExterno.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploPulosColunasExterno.TabIndex = 96
        Me.LLexemploPulosColunasExterno.TabStop = True
        Me.LLexemploPulosColunasExterno.Text = "Exemplo"
        '
        'LabelDescrizionePulosColunasExterno
        '
        Me.LabelDescrizionePulosColunasExterno.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosColunasExterno.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosColunasExterno.Location = New System.Drawing.Point(443, 6)
        Me.LabelDescrizionePulosColunasExterno.Name = "LabelDescrizionePulosColunasExterno"
        Me.LabelDescrizionePulosColunasExterno.Size = New System.Drawing.Size(448, 30)
        Me.LabelDescrizionePulosColunasExterno.TabIndex = 92
        Me.LabelDescrizionePulosColunasExterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(3, 7)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(365, 68)
        Me.Label93.TabIndex = 1
        Me.Label93.Text = resources.GetString("Label93.Text")
        '
        'TabControlPulos_TabPageLinhasInternos
        '
        Me.TabControlPulos_TabPageLinhasInternos.Controls.Add(Me.PanelPulosInternosLinhasGeral)
        Me.TabControlPulos_TabPageLinhasInternos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPageLinhasInternos.Name = "TabControlPulos_TabPageLinhasInternos"
        Me.TabControlPulos_TabPageLinhasInternos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPageLinhasInternos.TabIndex = 5
        Me.TabControlPulos_TabPageLinhasInternos.Text = "Interno Linhas"
        Me.TabControlPulos_TabPageLinhasInternos.UseVisualStyleBackColor = True
        '
        'PanelPulosInternosLinhasGeral
        '
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.Label177)
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.Label124)
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.PanelPulosLinhasInternosTotais)
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.PanelPulosLinhasInternos)
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.LLexemploPulosLinhasInternos)
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.LabelDescrizionePulosLinhasInternos)
        Me.PanelPulosInternosLinhasGeral.Controls.Add(Me.Label127)
        Me.PanelPulosInternosLinhasGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPulosInternosLinhasGeral.Name = "PanelPulosInternosLinhasGeral"
        Me.PanelPulosInternosLinhasGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPulosInternosLinhasGeral.TabIndex = 1
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(60, 103)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(76, 13)
        Me.Label177.TabIndex = 100
        Me.Label177.Text = "Pulos internos."
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(60, 306)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(104, 13)
        Me.Label124.TabIndex = 99
        Me.Label124.Text = "Pulos internos totais."
        '
        'PanelPulosLinhasInternosTotais
        '
        Me.PanelPulosLinhasInternosTotais.AutoSize = True
        Me.PanelPulosLinhasInternosTotais.Location = New System.Drawing.Point(63, 322)
        Me.PanelPulosLinhasInternosTotais.Name = "PanelPulosLinhasInternosTotais"
        Me.PanelPulosLinhasInternosTotais.Size = New System.Drawing.Size(626, 69)
        Me.PanelPulosLinhasInternosTotais.TabIndex = 98
        '
        'PanelPulosLinhasInternos
        '
        Me.PanelPulosLinhasInternos.AutoSize = True
        Me.PanelPulosLinhasInternos.Location = New System.Drawing.Point(63, 119)
        Me.PanelPulosLinhasInternos.Name = "PanelPulosLinhasInternos"
        Me.PanelPulosLinhasInternos.Size = New System.Drawing.Size(667, 148)
        Me.PanelPulosLinhasInternos.TabIndex = 97
        '
        'LLexemploPulosLinhasInternos
        '
        Me.LLexemploPulosLinhasInternos.AutoSize = True
        Me.LLexemploPulosLinhasInternos.Enabled = False
        Me.LLexemploPulosLinhasInternos.Location = New System.Drawing.Point(844, 38)
        Me.LLexemploPulosLinhasInternos.Name = "LLexemploPulosLinhasInternos"
        Me.LLexemploPulosLinhasInternos.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploPulosLinhasInternos.TabIndex = 96
        Me.LLexemploPulosLinhasInternos.TabStop = True
        Me.LLexemploPulosLinhasInternos.Text = "Exemplo"
        '
        'LabelDescrizionePulosLinhasInternos
        '
        Me.LabelDescrizionePulosLinhasInternos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosLinhasInternos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosLinhasInternos.Location = New System.Drawing.Point(480, 7)
        Me.LabelDescrizionePulosLinhasInternos.Name = "LabelDescrizionePulosLinhasInternos"
        Me.LabelDescrizionePulosLinhasInternos.Size = New System.Drawing.Size(411, 23)
        Me.LabelDescrizionePulosLinhasInternos.TabIndex = 92
        Me.LabelDescrizionePulosLinhasInternos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(3, 7)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(354, 68)
        Me.Label127.TabIndex = 1
        Me.Label127.Text = resources.GetString("Label127.Text")
        '
        'TabControlPulos_TabPageLinhasExternos
        '
        Me.TabControlPulos_TabPageLinhasExternos.Controls.Add(Me.PanelPulosLinhasExternoGeral)
        Me.TabControlPulos_TabPageLinhasExternos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPageLinhasExternos.Name = "TabControlPulos_TabPageLinhasExternos"
        Me.TabControlPulos_TabPageLinhasExternos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPageLinhasExternos.TabIndex = 6
        Me.TabControlPulos_TabPageLinhasExternos.Text = "Externo Linhas"
        Me.TabControlPulos_TabPageLinhasExternos.UseVisualStyleBackColor = True
        '
        'PanelPulosLinhasExternoGeral
        '
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.Label178)
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.Label126)
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.PanelPulosLinhasExternoTotais)
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.PanelPulosLinhasExterno)
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.LLexemploPulosLinhasExterno)
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.LabelDescrizionePulosLinhasExterno)
        Me.PanelPulosLinhasExternoGeral.Controls.Add(Me.Label129)
        Me.PanelPulosLinhasExternoGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPulosLinhasExternoGeral.Name = "PanelPulosLinhasExternoGeral"
        Me.PanelPulosLinhasExternoGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPulosLinhasExternoGeral.TabIndex = 2
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(60, 103)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(79, 13)
        Me.Label178.TabIndex = 100
        Me.Label178.Text = "Pulos externos."
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(60, 306)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(107, 13)
        Me.Label126.TabIndex = 99
        Me.Label126.Text = "Pulos externos totais."
        '
        'PanelPulosLinhasExternoTotais
        '
        Me.PanelPulosLinhasExternoTotais.AutoSize = True
        Me.PanelPulosLinhasExternoTotais.Location = New System.Drawing.Point(63, 322)
        Me.PanelPulosLinhasExternoTotais.Name = "PanelPulosLinhasExternoTotais"
        Me.PanelPulosLinhasExternoTotais.Size = New System.Drawing.Size(626, 69)
        Me.PanelPulosLinhasExternoTotais.TabIndex = 98
        '
        'PanelPulosLinhasExterno
        '
        Me.PanelPulosLinhasExterno.AutoSize = True
        Me.PanelPulosLinhasExterno.Location = New System.Drawing.Point(63, 119)
        Me.PanelPulosLinhasExterno.Name = "PanelPulosLinhasExterno"
        Me.PanelPulosLinhasExterno.Size = New System.Drawing.Size(667, 148)
        Me.PanelPulosLinhasExterno.TabIndex = 97
        '
        'LLexemploPulosLinhasExterno
        '
        Me.LLexemploPulosLinhasExterno.AutoSize = True
        Me.LLexemploPulosLinhasExterno.Enabled = False
        Me.LLexemploPulosLinhasExterno.Location = New System.Drawing.Point(832, 49)
        Me.LLexemploPulosLinhasExterno.Name = "LLexemploPulosLinhasExterno"
        Me.LLexemploPulosLinhasExterno.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploPulosLinhasExterno.TabIndex = 96
        Me.LLexemploPulosLinhasExterno.TabStop = True
        Me.LLexemploPulosLinhasExterno.Text = "Exemplo"
        '
        'LabelDescrizionePulosLinhasExterno
        '
        Me.LabelDescrizionePulosLinhasExterno.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosLinhasExterno.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosLinhasExterno.Location = New System.Drawing.Point(443, 7)
        Me.LabelDescrizionePulosLinhasExterno.Name = "LabelDescrizionePulosLinhasExterno"
        Me.LabelDescrizionePulosLinhasExterno.Size = New System.Drawing.Size(448, 30)
        Me.LabelDescrizionePulosLinhasExterno.TabIndex = 92
        Me.LabelDescrizionePulosLinhasExterno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(3, 7)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(349, 68)
        Me.Label129.TabIndex = 1
        Me.Label129.Text = resources.GetString("Label129.Text")
        '
        'TabControlPulos_TabPageInterrupcoes
        '
        Me.TabControlPulos_TabPageInterrupcoes.Controls.Add(Me.PanelInterrupcoesGeral)
        Me.TabControlPulos_TabPageInterrupcoes.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPulos_TabPageInterrupcoes.Name = "TabControlPulos_TabPageInterrupcoes"
        Me.TabControlPulos_TabPageInterrupcoes.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPulos_TabPageInterrupcoes.TabIndex = 7
        Me.TabControlPulos_TabPageInterrupcoes.Text = "Espaços"
        Me.TabControlPulos_TabPageInterrupcoes.UseVisualStyleBackColor = True
        '
        'PanelInterrupcoesGeral
        '
        Me.PanelInterrupcoesGeral.Controls.Add(Me.LabelDescrizionePulosInterrupcoes)
        Me.PanelInterrupcoesGeral.Controls.Add(Me.PanelInterrupcoes)
        Me.PanelInterrupcoesGeral.Controls.Add(Me.Label203)
        Me.PanelInterrupcoesGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelInterrupcoesGeral.Name = "PanelInterrupcoesGeral"
        Me.PanelInterrupcoesGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelInterrupcoesGeral.TabIndex = 0
        '
        'LabelDescrizionePulosInterrupcoes
        '
        Me.LabelDescrizionePulosInterrupcoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosInterrupcoes.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosInterrupcoes.Location = New System.Drawing.Point(443, 7)
        Me.LabelDescrizionePulosInterrupcoes.Name = "LabelDescrizionePulosInterrupcoes"
        Me.LabelDescrizionePulosInterrupcoes.Size = New System.Drawing.Size(448, 30)
        Me.LabelDescrizionePulosInterrupcoes.TabIndex = 93
        Me.LabelDescrizionePulosInterrupcoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelInterrupcoes
        '
        Me.PanelInterrupcoes.AutoSize = True
        Me.PanelInterrupcoes.Location = New System.Drawing.Point(63, 150)
        Me.PanelInterrupcoes.Name = "PanelInterrupcoes"
        Me.PanelInterrupcoes.Size = New System.Drawing.Size(200, 100)
        Me.PanelInterrupcoes.TabIndex = 1
        '
        'Label203
        '
        Me.Label203.Location = New System.Drawing.Point(22, 27)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(664, 74)
        Me.Label203.TabIndex = 0
        Me.Label203.Text = resources.GetString("Label203.Text")
        '
        'TabPageQuadrantes
        '
        Me.TabPageQuadrantes.Controls.Add(Me.TabControlQuadrantes)
        Me.TabPageQuadrantes.Location = New System.Drawing.Point(4, 40)
        Me.TabPageQuadrantes.Name = "TabPageQuadrantes"
        Me.TabPageQuadrantes.Size = New System.Drawing.Size(914, 495)
        Me.TabPageQuadrantes.TabIndex = 29
        Me.TabPageQuadrantes.Text = "Quadrantes"
        Me.TabPageQuadrantes.UseVisualStyleBackColor = True
        '
        'TabControlQuadrantes
        '
        Me.TabControlQuadrantes.Controls.Add(Me.TabPageQuadrantes_Quantidade)
        Me.TabControlQuadrantes.Controls.Add(Me.TabPageQuadrantes_Repeticoes)
        Me.TabControlQuadrantes.Location = New System.Drawing.Point(3, 7)
        Me.TabControlQuadrantes.Name = "TabControlQuadrantes"
        Me.TabControlQuadrantes.SelectedIndex = 0
        Me.TabControlQuadrantes.Size = New System.Drawing.Size(908, 485)
        Me.TabControlQuadrantes.TabIndex = 0
        '
        'TabPageQuadrantes_Quantidade
        '
        Me.TabPageQuadrantes_Quantidade.Controls.Add(Me.PanelQuadrantes_QuantidadeGeral)
        Me.TabPageQuadrantes_Quantidade.Location = New System.Drawing.Point(4, 22)
        Me.TabPageQuadrantes_Quantidade.Name = "TabPageQuadrantes_Quantidade"
        Me.TabPageQuadrantes_Quantidade.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageQuadrantes_Quantidade.Size = New System.Drawing.Size(900, 459)
        Me.TabPageQuadrantes_Quantidade.TabIndex = 0
        Me.TabPageQuadrantes_Quantidade.Text = "Quantidade"
        Me.TabPageQuadrantes_Quantidade.UseVisualStyleBackColor = True
        '
        'PanelQuadrantes_QuantidadeGeral
        '
        Me.PanelQuadrantes_QuantidadeGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.Label133)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.Label132)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.PanelConcursosQuadrantes_Q)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.Label32)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.Label30)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.PbQuadrantes)
    End Sub

End Class
