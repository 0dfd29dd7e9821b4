Imports ICSharpCode.SharpZipLib.Zip
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Web
Imports System.Text

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        '
        'PanelPosizioniGeral
        '
        Me.PanelPosizioniGeral.Controls.Add(Me.Label55)
        Me.PanelPosizioniGeral.Controls.Add(Me.LinkLabelLimparPosizione)
        Me.PanelPosizioniGeral.Controls.Add(Me.PanelPosizioniSX)
        Me.PanelPosizioniGeral.Controls.Add(Me.Panel2)
        Me.PanelPosizioniGeral.Controls.Add(Me.LabelDescrizionePosizioni)
        Me.PanelPosizioniGeral.Controls.Add(Me.Label52)
        Me.PanelPosizioniGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPosizioniGeral.Name = "PanelPosizioniGeral"
        Me.PanelPosizioniGeral.Size = New System.Drawing.Size(891, 453)
        Me.PanelPosizioniGeral.TabIndex = 0
        '
        'ButtonPosicoesAuto
        '
        Me.ButtonPosicoesAuto.Enabled = False
        Me.ButtonPosicoesAuto.Location = New System.Drawing.Point(230, 45)
        Me.ButtonPosicoesAuto.Name = "ButtonPosicoesAuto"
        Me.ButtonPosicoesAuto.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPosicoesAuto.TabIndex = 64
        Me.ButtonPosicoesAuto.Text = "Automatico"
        Me.ButtonPosicoesAuto.UseVisualStyleBackColor = True
        Me.ButtonPosicoesAuto.Visible = False
        '
        'ButtonRegras
        '
        Me.ButtonRegras.Image = Global.TelriLix.My.Resources.Resources.FrecciaDx
        Me.ButtonRegras.Location = New System.Drawing.Point(116, 91)
        Me.ButtonRegras.Name = "ButtonRegras"
        Me.ButtonRegras.Size = New System.Drawing.Size(30, 23)
        Me.ButtonRegras.TabIndex = 63
        Me.ToolTipRegra.SetToolTip(Me.ButtonRegras, "Configurar")
        Me.ButtonRegras.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 76)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 13)
        Me.Label45.TabIndex = 62
        Me.Label45.Text = "Exceções às regras"
        '
        'LabelRegra
        '
        Me.LabelRegra.BackColor = System.Drawing.Color.White
        Me.LabelRegra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRegra.Location = New System.Drawing.Point(10, 91)
        Me.LabelRegra.Name = "LabelRegra"
        Me.LabelRegra.Size = New System.Drawing.Size(100, 23)
        Me.LabelRegra.TabIndex = 61
        Me.LabelRegra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelPosizioniDX
        '
        Me.PanelPosizioniDX.AutoScroll = True
        Me.PanelPosizioniDX.AutoSize = True
        Me.PanelPosizioniDX.Location = New System.Drawing.Point(152, 103)
        Me.PanelPosizioniDX.Name = "PanelPosizioniDX"
        Me.PanelPosizioniDX.Size = New System.Drawing.Size(645, 313)
        Me.PanelPosizioniDX.TabIndex = 60
        '
        'Label55
        '
        Me.Label55.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.BackColor = System.Drawing.Color.NavajoWhite
        Me.Label55.Location = New System.Drawing.Point(152, 85)
        Me.Label55.Name = "Label55"
        Me.Label55.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label55.Size = New System.Drawing.Size(736, 15)
        Me.Label55.TabIndex = 59
        Me.Label55.Text = "Dezenas"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabelLimparPosizione
        '
        Me.LinkLabelLimparPosizione.AutoSize = True
        Me.LinkLabelLimparPosizione.Location = New System.Drawing.Point(10, 50)
        Me.LinkLabelLimparPosizione.Name = "LinkLabelLimparPosizione"
        Me.LinkLabelLimparPosizione.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparPosizione.TabIndex = 58
        Me.LinkLabelLimparPosizione.TabStop = True
        Me.LinkLabelLimparPosizione.Text = "Limpar"
        '
        'PanelPosizioniSX
        '
        Me.PanelPosizioniSX.AutoSize = True
        Me.PanelPosizioniSX.Location = New System.Drawing.Point(8, 123)
        Me.PanelPosizioniSX.Name = "PanelPosizioniSX"
        Me.PanelPosizioniSX.Size = New System.Drawing.Size(139, 293)
        Me.PanelPosizioniSX.TabIndex = 57
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LabelD1)
        Me.Panel2.Controls.Add(Me.LabelD3)
        Me.Panel2.Controls.Add(Me.LabelD2)
        Me.Panel2.Location = New System.Drawing.Point(554, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(322, 50)
        Me.Panel2.TabIndex = 55
        '
        'LabelD1
        '
        Me.LabelD1.AutoSize = True
        Me.LabelD1.Location = New System.Drawing.Point(3, 2)
        Me.LabelD1.Name = "LabelD1"
        Me.LabelD1.Size = New System.Drawing.Size(301, 13)
        Me.LabelD1.TabIndex = 51
        Me.LabelD1.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'LabelD3
        '
        Me.LabelD3.AutoSize = True
        Me.LabelD3.Location = New System.Drawing.Point(3, 33)
        Me.LabelD3.Name = "LabelD3"
        Me.LabelD3.Size = New System.Drawing.Size(293, 13)
        Me.LabelD3.TabIndex = 53
        Me.LabelD3.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'LabelD2
        '
        Me.LabelD2.AutoSize = True
        Me.LabelD2.Location = New System.Drawing.Point(3, 18)
        Me.LabelD2.Name = "LabelD2"
        Me.LabelD2.Size = New System.Drawing.Size(300, 13)
        Me.LabelD2.TabIndex = 52
        Me.LabelD2.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'LabelDescrizionePosizioni
        '
        Me.LabelDescrizionePosizioni.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePosizioni.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePosizioni.Location = New System.Drawing.Point(464, 5)
        Me.LabelDescrizionePosizioni.Name = "LabelDescrizionePosizioni"
        Me.LabelDescrizionePosizioni.Size = New System.Drawing.Size(412, 23)
        Me.LabelDescrizionePosizioni.TabIndex = 22
        Me.LabelDescrizionePosizioni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(10, 10)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(334, 14)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Quantidade de ocorrências de dezenas na posição de 1 a 15"
        '
        'TabControlPosicoes_TabPageGrupos
        '
        Me.TabControlPosicoes_TabPageGrupos.Controls.Add(Me.PanelGruposParesGeral)
        Me.TabControlPosicoes_TabPageGrupos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPosicoes_TabPageGrupos.Name = "TabControlPosicoes_TabPageGrupos"
        Me.TabControlPosicoes_TabPageGrupos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlPosicoes_TabPageGrupos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPosicoes_TabPageGrupos.TabIndex = 1
        Me.TabControlPosicoes_TabPageGrupos.Text = "Grupos"
        Me.TabControlPosicoes_TabPageGrupos.UseVisualStyleBackColor = True
        '
        'PanelGruposParesGeral
        '
        Me.PanelGruposParesGeral.Controls.Add(Me.Label193)
        Me.PanelGruposParesGeral.Controls.Add(Me.Label181)
        Me.PanelGruposParesGeral.Controls.Add(Me.NUDsorteioDeReferenciaPosicaoRep)
        Me.PanelGruposParesGeral.Controls.Add(Me.Label49)
        Me.PanelGruposParesGeral.Controls.Add(Me.ButtonGruposParesNovo)
        Me.PanelGruposParesGeral.Controls.Add(Me.LabelContaFiltroGruposPares)
        Me.PanelGruposParesGeral.Controls.Add(Me.BarraGruposPares)
        Me.PanelGruposParesGeral.Controls.Add(Me.PanelGruposPares)
        Me.PanelGruposParesGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelGruposParesGeral.Name = "PanelGruposParesGeral"
        Me.PanelGruposParesGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelGruposParesGeral.TabIndex = 0
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(102, 57)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(13, 13)
        Me.Label193.TabIndex = 83
        Me.Label193.Text = "--"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(611, 48)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(105, 13)
        Me.Label181.TabIndex = 82
        Me.Label181.Text = "Sorteio de referência"
        '
        'NUDsorteioDeReferenciaPosicaoRep
        '
        Me.NUDsorteioDeReferenciaPosicaoRep.Enabled = False
        Me.NUDsorteioDeReferenciaPosicaoRep.Location = New System.Drawing.Point(614, 63)
        Me.NUDsorteioDeReferenciaPosicaoRep.Name = "NUDsorteioDeReferenciaPosicaoRep"
        Me.NUDsorteioDeReferenciaPosicaoRep.Size = New System.Drawing.Size(89, 20)
        Me.NUDsorteioDeReferenciaPosicaoRep.TabIndex = 81
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(18, 7)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(742, 32)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = resources.GetString("Label49.Text")
        '
        'ButtonGruposParesNovo
        '
        Me.ButtonGruposParesNovo.Location = New System.Drawing.Point(21, 52)
        Me.ButtonGruposParesNovo.Name = "ButtonGruposParesNovo"
        Me.ButtonGruposParesNovo.Size = New System.Drawing.Size(75, 23)
        Me.ButtonGruposParesNovo.TabIndex = 79
        Me.ButtonGruposParesNovo.Text = "Novo grupo"
        Me.ButtonGruposParesNovo.UseVisualStyleBackColor = True
        '
        'LabelContaFiltroGruposPares
        '
        Me.LabelContaFiltroGruposPares.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelContaFiltroGruposPares.BackColor = System.Drawing.Color.Yellow
        Me.LabelContaFiltroGruposPares.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelContaFiltroGruposPares.Location = New System.Drawing.Point(828, 41)
        Me.LabelContaFiltroGruposPares.Name = "LabelContaFiltroGruposPares"
        Me.LabelContaFiltroGruposPares.Size = New System.Drawing.Size(63, 25)
        Me.LabelContaFiltroGruposPares.TabIndex = 78
        Me.LabelContaFiltroGruposPares.Text = "0"
        Me.LabelContaFiltroGruposPares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelContaFiltroGruposPares.Visible = False
        '
        'BarraGruposPares
        '
        Me.BarraGruposPares.Enabled = False
        Me.BarraGruposPares.LargeChange = 1
        Me.BarraGruposPares.Location = New System.Drawing.Point(874, 77)
        Me.BarraGruposPares.Maximum = 2
        Me.BarraGruposPares.Minimum = 2
        Me.BarraGruposPares.Name = "BarraGruposPares"
        Me.BarraGruposPares.Size = New System.Drawing.Size(17, 373)
        Me.BarraGruposPares.TabIndex = 59
        Me.BarraGruposPares.Value = 2
        '
        'PanelGruposPares
        '
        Me.PanelGruposPares.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelGruposPares.Location = New System.Drawing.Point(8, 89)
        Me.PanelGruposPares.Name = "PanelGruposPares"
        Me.PanelGruposPares.Size = New System.Drawing.Size(863, 361)
        Me.PanelGruposPares.TabIndex = 1
        '
        'TabControlPosicoes_TabPageGrupos10
        '
        Me.TabControlPosicoes_TabPageGrupos10.Controls.Add(Me.PanelGrupos10Geral)
        Me.TabControlPosicoes_TabPageGrupos10.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPosicoes_TabPageGrupos10.Name = "TabControlPosicoes_TabPageGrupos10"
        Me.TabControlPosicoes_TabPageGrupos10.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPosicoes_TabPageGrupos10.TabIndex = 2
        Me.TabControlPosicoes_TabPageGrupos10.Text = "Grupos de 10"
        Me.TabControlPosicoes_TabPageGrupos10.UseVisualStyleBackColor = True
        '
        'PanelGrupos10Geral
        '
        Me.PanelGrupos10Geral.Controls.Add(Me.Label185)
        Me.PanelGrupos10Geral.Controls.Add(Me.Label180)
        Me.PanelGrupos10Geral.Controls.Add(Me.PanelGrupos10)
        Me.PanelGrupos10Geral.Controls.Add(Me.PanelGrupos10Buttons)
        Me.PanelGrupos10Geral.Location = New System.Drawing.Point(3, 4)
        Me.PanelGrupos10Geral.Name = "PanelGrupos10Geral"
        Me.PanelGrupos10Geral.Size = New System.Drawing.Size(894, 452)
        Me.PanelGrupos10Geral.TabIndex = 0
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(704, 24)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(87, 13)
        Me.Label185.TabIndex = 100
        Me.Label185.Text = "Filtro Estatísticas"
        '
        'Label180
        '
        Me.Label180.Location = New System.Drawing.Point(24, 18)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(632, 75)
        Me.Label180.TabIndex = 99
        Me.Label180.Text = resources.GetString("Label180.Text")
        '
        'PanelGrupos10
        '
        Me.PanelGrupos10.AutoSize = True
        Me.PanelGrupos10.Enabled = False
        Me.PanelGrupos10.Location = New System.Drawing.Point(27, 106)
        Me.PanelGrupos10.Name = "PanelGrupos10"
        Me.PanelGrupos10.Size = New System.Drawing.Size(717, 217)
        Me.PanelGrupos10.TabIndex = 0
        '
        'PanelGrupos10Buttons
        '
        Me.PanelGrupos10Buttons.Controls.Add(Me.ButtonFiltroEstGrupos10)
        Me.PanelGrupos10Buttons.Controls.Add(Me.NUDgrupos10)
        Me.PanelGrupos10Buttons.Controls.Add(Me.CbAtivarFiltroEstGrupos10)
        Me.PanelGrupos10Buttons.Controls.Add(Me.Label179)
        Me.PanelGrupos10Buttons.Enabled = False
        Me.PanelGrupos10Buttons.Location = New System.Drawing.Point(681, 40)
        Me.PanelGrupos10Buttons.Name = "PanelGrupos10Buttons"
        Me.PanelGrupos10Buttons.Size = New System.Drawing.Size(198, 123)
        Me.PanelGrupos10Buttons.TabIndex = 98
        '
        'ButtonFiltroEstGrupos10
        '
        Me.ButtonFiltroEstGrupos10.Enabled = False
        Me.ButtonFiltroEstGrupos10.Location = New System.Drawing.Point(109, 16)
        Me.ButtonFiltroEstGrupos10.Name = "ButtonFiltroEstGrupos10"
        Me.ButtonFiltroEstGrupos10.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstGrupos10.TabIndex = 95
        Me.ButtonFiltroEstGrupos10.Text = "Configurar"
        Me.ButtonFiltroEstGrupos10.UseVisualStyleBackColor = True
        '
        'NUDgrupos10
        '
        Me.NUDgrupos10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDgrupos10.Location = New System.Drawing.Point(98, 85)
        Me.NUDgrupos10.Name = "NUDgrupos10"
        Me.NUDgrupos10.Size = New System.Drawing.Size(86, 23)
        Me.NUDgrupos10.TabIndex = 96
        '
        'CbAtivarFiltroEstGrupos10
        '
        Me.CbAtivarFiltroEstGrupos10.AutoSize = True
        Me.CbAtivarFiltroEstGrupos10.Enabled = False
        Me.CbAtivarFiltroEstGrupos10.Location = New System.Drawing.Point(26, 20)
        Me.CbAtivarFiltroEstGrupos10.Name = "CbAtivarFiltroEstGrupos10"
        Me.CbAtivarFiltroEstGrupos10.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstGrupos10.TabIndex = 94
        Me.CbAtivarFiltroEstGrupos10.Text = "Ativar"
        Me.CbAtivarFiltroEstGrupos10.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(95, 66)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(40, 13)
        Me.Label179.TabIndex = 97
        Me.Label179.Text = "Sorteio"
        '
        'TabControlPosicoes_TabPageEspelho
        '
        Me.TabControlPosicoes_TabPageEspelho.Controls.Add(Me.PanelEspelhoGeral)
        Me.TabControlPosicoes_TabPageEspelho.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabControlPosicoes_TabPageEspelho.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPosicoes_TabPageEspelho.Name = "TabControlPosicoes_TabPageEspelho"
        Me.TabControlPosicoes_TabPageEspelho.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPosicoes_TabPageEspelho.TabIndex = 3
        Me.TabControlPosicoes_TabPageEspelho.Text = "Espelho"
        Me.TabControlPosicoes_TabPageEspelho.UseVisualStyleBackColor = True
        '
        'PanelEspelhoGeral
        '
        Me.PanelEspelhoGeral.Controls.Add(Me.ButtonRegraEspelho)
        Me.PanelEspelhoGeral.Controls.Add(Me.Label199)
        Me.PanelEspelhoGeral.Controls.Add(Me.LabelRegraEspelho)
        Me.PanelEspelhoGeral.Controls.Add(Me.LinkLabelLimparEspelho)
        Me.PanelEspelhoGeral.Controls.Add(Me.ButtonEspelhoAuto)
        Me.PanelEspelhoGeral.Controls.Add(Me.LabelDescrizioneEspelho)
        Me.PanelEspelhoGeral.Controls.Add(Me.PanelEspelho)
        Me.PanelEspelhoGeral.Controls.Add(Me.LinkLabelExemploEspelho)
        Me.PanelEspelhoGeral.Controls.Add(Me.Label186)
        Me.PanelEspelhoGeral.Controls.Add(Me.GbFiltroEstEspelho)
        Me.PanelEspelhoGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelEspelhoGeral.Name = "PanelEspelhoGeral"
        Me.PanelEspelhoGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelEspelhoGeral.TabIndex = 0
        '
        'ButtonRegraEspelho
        '
        Me.ButtonRegraEspelho.Image = Global.TelriLix.My.Resources.Resources.FrecciaDx
        Me.ButtonRegraEspelho.Location = New System.Drawing.Point(344, 28)
        Me.ButtonRegraEspelho.Name = "ButtonRegraEspelho"
        Me.ButtonRegraEspelho.Size = New System.Drawing.Size(30, 23)
        Me.ButtonRegraEspelho.TabIndex = 104
        Me.ToolTipRegra.SetToolTip(Me.ButtonRegraEspelho, "Configurar")
        Me.ButtonRegraEspelho.UseVisualStyleBackColor = True
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(238, 13)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(100, 13)
        Me.Label199.TabIndex = 103
        Me.Label199.Text = "Exceções às regras"
        '
        'LabelRegraEspelho
        '
        Me.LabelRegraEspelho.BackColor = System.Drawing.Color.White
        Me.LabelRegraEspelho.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRegraEspelho.Location = New System.Drawing.Point(238, 28)
        Me.LabelRegraEspelho.Name = "LabelRegraEspelho"
        Me.LabelRegraEspelho.Size = New System.Drawing.Size(100, 23)
        Me.LabelRegraEspelho.TabIndex = 102
        Me.LabelRegraEspelho.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabelLimparEspelho
        '
        Me.LinkLabelLimparEspelho.AutoSize = True
        Me.LinkLabelLimparEspelho.Location = New System.Drawing.Point(43, 62)
        Me.LinkLabelLimparEspelho.Name = "LinkLabelLimparEspelho"
        Me.LinkLabelLimparEspelho.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparEspelho.TabIndex = 101
        Me.LinkLabelLimparEspelho.TabStop = True
        Me.LinkLabelLimparEspelho.Text = "Limpar"
        '
        'ButtonEspelhoAuto
        '
        Me.ButtonEspelhoAuto.Enabled = False
        Me.ButtonEspelhoAuto.Location = New System.Drawing.Point(487, 47)
        Me.ButtonEspelhoAuto.Name = "ButtonEspelhoAuto"
        Me.ButtonEspelhoAuto.Size = New System.Drawing.Size(75, 23)
        Me.ButtonEspelhoAuto.TabIndex = 100
        Me.ButtonEspelhoAuto.Text = "Automatico"
        Me.ButtonEspelhoAuto.UseVisualStyleBackColor = True
        Me.ButtonEspelhoAuto.Visible = False
        '
        'LabelDescrizioneEspelho
        '
        Me.LabelDescrizioneEspelho.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneEspelho.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneEspelho.Location = New System.Drawing.Point(484, 13)
        Me.LabelDescrizioneEspelho.Name = "LabelDescrizioneEspelho"
        Me.LabelDescrizioneEspelho.Size = New System.Drawing.Size(397, 23)
        Me.LabelDescrizioneEspelho.TabIndex = 99
        Me.LabelDescrizioneEspelho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelEspelho
        '
        Me.PanelEspelho.AutoSize = True
        Me.PanelEspelho.Location = New System.Drawing.Point(46, 78)
        Me.PanelEspelho.Name = "PanelEspelho"
        Me.PanelEspelho.Size = New System.Drawing.Size(551, 279)
        Me.PanelEspelho.TabIndex = 98
        '
        'LinkLabelExemploEspelho
        '
        Me.LinkLabelExemploEspelho.AutoSize = True
        Me.LinkLabelExemploEspelho.Enabled = False
        Me.LinkLabelExemploEspelho.Location = New System.Drawing.Point(834, 47)
        Me.LinkLabelExemploEspelho.Name = "LinkLabelExemploEspelho"
        Me.LinkLabelExemploEspelho.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabelExemploEspelho.TabIndex = 97
        Me.LinkLabelExemploEspelho.TabStop = True
        Me.LinkLabelExemploEspelho.Text = "Exemplo"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(15, 15)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(188, 13)
        Me.Label186.TabIndex = 96
        Me.Label186.Text = "Quantidade de dezenas nas 11 linhas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GbFiltroEstEspelho
        '
        Me.GbFiltroEstEspelho.Controls.Add(Me.ButtonFiltroEstEspelho)
        Me.GbFiltroEstEspelho.Controls.Add(Me.CbAtivarFiltroestEspelho)
        Me.GbFiltroEstEspelho.Location = New System.Drawing.Point(18, 400)
        Me.GbFiltroEstEspelho.Name = "GbFiltroEstEspelho"
        Me.GbFiltroEstEspelho.Size = New System.Drawing.Size(376, 44)
        Me.GbFiltroEstEspelho.TabIndex = 95
        Me.GbFiltroEstEspelho.TabStop = False
        Me.GbFiltroEstEspelho.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstEspelho
        '
        Me.ButtonFiltroEstEspelho.Enabled = False
        Me.ButtonFiltroEstEspelho.Location = New System.Drawing.Point(283, 13)
        Me.ButtonFiltroEstEspelho.Name = "ButtonFiltroEstEspelho"
        Me.ButtonFiltroEstEspelho.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstEspelho.TabIndex = 93
        Me.ButtonFiltroEstEspelho.Text = "Configurar"
        Me.ButtonFiltroEstEspelho.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroestEspelho
        '
        Me.CbAtivarFiltroestEspelho.AutoSize = True
        Me.CbAtivarFiltroestEspelho.Enabled = False
        Me.CbAtivarFiltroestEspelho.Location = New System.Drawing.Point(209, 17)
        Me.CbAtivarFiltroestEspelho.Name = "CbAtivarFiltroestEspelho"
        Me.CbAtivarFiltroestEspelho.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroestEspelho.TabIndex = 92
        Me.CbAtivarFiltroestEspelho.Text = "Ativar"
        Me.CbAtivarFiltroestEspelho.UseVisualStyleBackColor = True
        '
        'TabControlPosicoes_TabPageDuques
        '
        Me.TabControlPosicoes_TabPageDuques.Controls.Add(Me.PanelDuquesGeral)
        Me.TabControlPosicoes_TabPageDuques.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPosicoes_TabPageDuques.Name = "TabControlPosicoes_TabPageDuques"
        Me.TabControlPosicoes_TabPageDuques.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPosicoes_TabPageDuques.TabIndex = 4
        Me.TabControlPosicoes_TabPageDuques.Text = "Duques"
        Me.TabControlPosicoes_TabPageDuques.UseVisualStyleBackColor = True
        '
        'PanelDuquesGeral
        '
        Me.PanelDuquesGeral.Controls.Add(Me.GbFiltroEstDuquesGeral)
        Me.PanelDuquesGeral.Controls.Add(Me.ButtonRegraDuques)
        Me.PanelDuquesGeral.Controls.Add(Me.LabelRegraDuques)
        Me.PanelDuquesGeral.Controls.Add(Me.Label201)
        Me.PanelDuquesGeral.Controls.Add(Me.PanelFrecciaDuquesTotais)
        Me.PanelDuquesGeral.Controls.Add(Me.PanelDuquesTotais)
        Me.PanelDuquesGeral.Controls.Add(Me.GbFiltroEstDuques)
        Me.PanelDuquesGeral.Controls.Add(Me.LinkLabelLimparDuques)
        Me.PanelDuquesGeral.Controls.Add(Me.LabelDescrizioneDuques)
        Me.PanelDuquesGeral.Controls.Add(Me.Label200)
        Me.PanelDuquesGeral.Controls.Add(Me.PanelDuques)
        Me.PanelDuquesGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelDuquesGeral.Name = "PanelDuquesGeral"
        Me.PanelDuquesGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelDuquesGeral.TabIndex = 0
        '
        'GbFiltroEstDuquesGeral
        '
        Me.GbFiltroEstDuquesGeral.Controls.Add(Me.ButtonFiltroEstDuquesGeral)
        Me.GbFiltroEstDuquesGeral.Controls.Add(Me.CbAtivarFiltroEstDuquesGeral)
        Me.GbFiltroEstDuquesGeral.Location = New System.Drawing.Point(686, 141)
        Me.GbFiltroEstDuquesGeral.Name = "GbFiltroEstDuquesGeral"
        Me.GbFiltroEstDuquesGeral.Size = New System.Drawing.Size(194, 56)
        Me.GbFiltroEstDuquesGeral.TabIndex = 108
        Me.GbFiltroEstDuquesGeral.TabStop = False
        Me.GbFiltroEstDuquesGeral.Text = "Filtro Estatísticas Duques Geral"
        '
        'ButtonFiltroEstDuquesGeral
        '
        Me.ButtonFiltroEstDuquesGeral.Enabled = False
        Me.ButtonFiltroEstDuquesGeral.Location = New System.Drawing.Point(98, 19)
        Me.ButtonFiltroEstDuquesGeral.Name = "ButtonFiltroEstDuquesGeral"
        Me.ButtonFiltroEstDuquesGeral.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstDuquesGeral.TabIndex = 93
        Me.ButtonFiltroEstDuquesGeral.Text = "Configurar"
        Me.ButtonFiltroEstDuquesGeral.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstDuquesGeral
        '
        Me.CbAtivarFiltroEstDuquesGeral.AutoSize = True
        Me.CbAtivarFiltroEstDuquesGeral.Enabled = False
        Me.CbAtivarFiltroEstDuquesGeral.Location = New System.Drawing.Point(24, 23)
        Me.CbAtivarFiltroEstDuquesGeral.Name = "CbAtivarFiltroEstDuquesGeral"
        Me.CbAtivarFiltroEstDuquesGeral.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstDuquesGeral.TabIndex = 92
        Me.CbAtivarFiltroEstDuquesGeral.Text = "Ativar"
        Me.CbAtivarFiltroEstDuquesGeral.UseVisualStyleBackColor = True
        '
        'ButtonRegraDuques
        '
        Me.ButtonRegraDuques.Image = Global.TelriLix.My.Resources.Resources.FrecciaDx
        Me.ButtonRegraDuques.Location = New System.Drawing.Point(431, 19)
        Me.ButtonRegraDuques.Name = "ButtonRegraDuques"
        Me.ButtonRegraDuques.Size = New System.Drawing.Size(30, 23)
        Me.ButtonRegraDuques.TabIndex = 107
        Me.ToolTipRegra.SetToolTip(Me.ButtonRegraDuques, "Configurar")
        Me.ButtonRegraDuques.UseVisualStyleBackColor = True
        '
        'LabelRegraDuques
        '
        Me.LabelRegraDuques.BackColor = System.Drawing.Color.White
        Me.LabelRegraDuques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRegraDuques.Location = New System.Drawing.Point(325, 19)
        Me.LabelRegraDuques.Name = "LabelRegraDuques"
        Me.LabelRegraDuques.Size = New System.Drawing.Size(100, 23)
        Me.LabelRegraDuques.TabIndex = 105
        Me.LabelRegraDuques.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(325, 4)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(100, 13)
        Me.Label201.TabIndex = 106
        Me.Label201.Text = "Exceções às regras"
        '
        'PanelFrecciaDuquesTotais
        '
        Me.PanelFrecciaDuquesTotais.Location = New System.Drawing.Point(283, 174)
        Me.PanelFrecciaDuquesTotais.Name = "PanelFrecciaDuquesTotais"
        Me.PanelFrecciaDuquesTotais.Size = New System.Drawing.Size(26, 23)
        Me.PanelFrecciaDuquesTotais.TabIndex = 105
        '
        'PanelDuquesTotais
        '
        Me.PanelDuquesTotais.AutoSize = True
        Me.PanelDuquesTotais.Location = New System.Drawing.Point(270, 203)
        Me.PanelDuquesTotais.Name = "PanelDuquesTotais"
        Me.PanelDuquesTotais.Size = New System.Drawing.Size(200, 100)
        Me.PanelDuquesTotais.TabIndex = 104
        '
        'GbFiltroEstDuques
        '
        Me.GbFiltroEstDuques.Controls.Add(Me.ButtonFiltroEstDuques)
        Me.GbFiltroEstDuques.Controls.Add(Me.CbAtivarFiltroEstDuques)
        Me.GbFiltroEstDuques.Location = New System.Drawing.Point(328, 59)
        Me.GbFiltroEstDuques.Name = "GbFiltroEstDuques"
        Me.GbFiltroEstDuques.Size = New System.Drawing.Size(194, 56)
        Me.GbFiltroEstDuques.TabIndex = 103
        Me.GbFiltroEstDuques.TabStop = False
        Me.GbFiltroEstDuques.Text = "Filtro Estatísticas Duques Linhas"
        '
        'ButtonFiltroEstDuques
        '
        Me.ButtonFiltroEstDuques.Enabled = False
        Me.ButtonFiltroEstDuques.Location = New System.Drawing.Point(98, 19)
        Me.ButtonFiltroEstDuques.Name = "ButtonFiltroEstDuques"
        Me.ButtonFiltroEstDuques.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstDuques.TabIndex = 93
        Me.ButtonFiltroEstDuques.Text = "Configurar"
        Me.ButtonFiltroEstDuques.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstDuques
        '
        Me.CbAtivarFiltroEstDuques.AutoSize = True
        Me.CbAtivarFiltroEstDuques.Enabled = False
        Me.CbAtivarFiltroEstDuques.Location = New System.Drawing.Point(24, 23)
        Me.CbAtivarFiltroEstDuques.Name = "CbAtivarFiltroEstDuques"
        Me.CbAtivarFiltroEstDuques.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstDuques.TabIndex = 92
        Me.CbAtivarFiltroEstDuques.Text = "Ativar"
        Me.CbAtivarFiltroEstDuques.UseVisualStyleBackColor = True
        '
        'LinkLabelLimparDuques
        '
        Me.LinkLabelLimparDuques.AutoSize = True
        Me.LinkLabelLimparDuques.Location = New System.Drawing.Point(283, 47)
        Me.LinkLabelLimparDuques.Name = "LinkLabelLimparDuques"
        Me.LinkLabelLimparDuques.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparDuques.TabIndex = 102
        Me.LinkLabelLimparDuques.TabStop = True
        Me.LinkLabelLimparDuques.Text = "Limpar"
        '
        'LabelDescrizioneDuques
        '
        Me.LabelDescrizioneDuques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneDuques.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneDuques.Location = New System.Drawing.Point(494, 6)
        Me.LabelDescrizioneDuques.Name = "LabelDescrizioneDuques"
        Me.LabelDescrizioneDuques.Size = New System.Drawing.Size(397, 23)
        Me.LabelDescrizioneDuques.TabIndex = 100
        Me.LabelDescrizioneDuques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(23, 19)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(260, 13)
        Me.Label200.TabIndex = 1
        Me.Label200.Text = "Quantidade de dezenas pares em duplas de posições"
        '
        'PanelDuques
        '
        Me.PanelDuques.AutoSize = True
        Me.PanelDuques.Location = New System.Drawing.Point(14, 45)
        Me.PanelDuques.Name = "PanelDuques"
        Me.PanelDuques.Size = New System.Drawing.Size(263, 391)
        Me.PanelDuques.TabIndex = 0
        '
        'TabControlPosicoes_TabPageTrios
        '
        Me.TabControlPosicoes_TabPageTrios.Controls.Add(Me.PanelTriosGeral)
        Me.TabControlPosicoes_TabPageTrios.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPosicoes_TabPageTrios.Name = "TabControlPosicoes_TabPageTrios"
        Me.TabControlPosicoes_TabPageTrios.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPosicoes_TabPageTrios.TabIndex = 5
        Me.TabControlPosicoes_TabPageTrios.Text = "Trios"
        Me.TabControlPosicoes_TabPageTrios.UseVisualStyleBackColor = True
        '
        'PanelTriosGeral
        '
        Me.PanelTriosGeral.Controls.Add(Me.GbFiltroEstTriosGeral)
        Me.PanelTriosGeral.Controls.Add(Me.Label202)
        Me.PanelTriosGeral.Controls.Add(Me.ButtonRegraTrios)
        Me.PanelTriosGeral.Controls.Add(Me.PanelTriosSoma)
        Me.PanelTriosGeral.Controls.Add(Me.LabelRegraTrios)
        Me.PanelTriosGeral.Controls.Add(Me.PanelTriosTotais)
        Me.PanelTriosGeral.Controls.Add(Me.PanelFrecciaTriosTotais)
        Me.PanelTriosGeral.Controls.Add(Me.GbFiltroEstTrios)
        Me.PanelTriosGeral.Controls.Add(Me.LinkLabelLimparTrios)
        Me.PanelTriosGeral.Controls.Add(Me.LabelDescrizioneTrios)
        Me.PanelTriosGeral.Controls.Add(Me.Label204)
        Me.PanelTriosGeral.Controls.Add(Me.PanelTrios)
        Me.PanelTriosGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelTriosGeral.Name = "PanelTriosGeral"
        Me.PanelTriosGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelTriosGeral.TabIndex = 0
        '
        'GbFiltroEstTriosGeral
        '
        Me.GbFiltroEstTriosGeral.Controls.Add(Me.ButtonFiltroEstTriosGeral)
        Me.GbFiltroEstTriosGeral.Controls.Add(Me.CbAtivarFiltroEstTriosGeral)
        Me.GbFiltroEstTriosGeral.Location = New System.Drawing.Point(687, 63)
        Me.GbFiltroEstTriosGeral.Name = "GbFiltroEstTriosGeral"
        Me.GbFiltroEstTriosGeral.Size = New System.Drawing.Size(193, 48)
        Me.GbFiltroEstTriosGeral.TabIndex = 116
        Me.GbFiltroEstTriosGeral.TabStop = False
        Me.GbFiltroEstTriosGeral.Text = "Filtro Estatísticas Trios Geral"
        '
        'ButtonFiltroEstTriosGeral
        '
        Me.ButtonFiltroEstTriosGeral.Enabled = False
        Me.ButtonFiltroEstTriosGeral.Location = New System.Drawing.Point(98, 19)
        Me.ButtonFiltroEstTriosGeral.Name = "ButtonFiltroEstTriosGeral"
        Me.ButtonFiltroEstTriosGeral.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstTriosGeral.TabIndex = 93
        Me.ButtonFiltroEstTriosGeral.Text = "Configurar"
        Me.ButtonFiltroEstTriosGeral.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstTriosGeral
        '
        Me.CbAtivarFiltroEstTriosGeral.AutoSize = True
        Me.CbAtivarFiltroEstTriosGeral.Enabled = False
        Me.CbAtivarFiltroEstTriosGeral.Location = New System.Drawing.Point(24, 23)
        Me.CbAtivarFiltroEstTriosGeral.Name = "CbAtivarFiltroEstTriosGeral"
        Me.CbAtivarFiltroEstTriosGeral.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstTriosGeral.TabIndex = 92
        Me.CbAtivarFiltroEstTriosGeral.Text = "Ativar"
        Me.CbAtivarFiltroEstTriosGeral.UseVisualStyleBackColor = True
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(302, 1)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(100, 13)
        Me.Label202.TabIndex = 106
        Me.Label202.Text = "Exceções às regras"
        '
        'ButtonRegraTrios
        '
        Me.ButtonRegraTrios.Image = Global.TelriLix.My.Resources.Resources.FrecciaDx
        Me.ButtonRegraTrios.Location = New System.Drawing.Point(411, 17)
        Me.ButtonRegraTrios.Name = "ButtonRegraTrios"
        Me.ButtonRegraTrios.Size = New System.Drawing.Size(30, 23)
        Me.ButtonRegraTrios.TabIndex = 107
        Me.ToolTipRegra.SetToolTip(Me.ButtonRegraTrios, "Configurar")
        Me.ButtonRegraTrios.UseVisualStyleBackColor = True
        '
        'PanelTriosSoma
        '
        Me.PanelTriosSoma.AutoSize = True
        Me.PanelTriosSoma.BackColor = System.Drawing.Color.Gainsboro
        Me.PanelTriosSoma.Controls.Add(Me.PanelFrecciaTriosSoma)
        Me.PanelTriosSoma.Controls.Add(Me.Label68)
        Me.PanelTriosSoma.Location = New System.Drawing.Point(320, 370)
        Me.PanelTriosSoma.Name = "PanelTriosSoma"
        Me.PanelTriosSoma.Size = New System.Drawing.Size(559, 70)
        Me.PanelTriosSoma.TabIndex = 115
        '
        'PanelFrecciaTriosSoma
        '
        Me.PanelFrecciaTriosSoma.BackColor = System.Drawing.Color.Transparent
        Me.PanelFrecciaTriosSoma.Location = New System.Drawing.Point(540, 3)
        Me.PanelFrecciaTriosSoma.Name = "PanelFrecciaTriosSoma"
        Me.PanelFrecciaTriosSoma.Size = New System.Drawing.Size(16, 18)
        Me.PanelFrecciaTriosSoma.TabIndex = 1
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(7, 4)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(236, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Soma das quantidade de trios de 1 par e 2 pares"
        '
        'LabelRegraTrios
        '
        Me.LabelRegraTrios.BackColor = System.Drawing.Color.White
        Me.LabelRegraTrios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelRegraTrios.Location = New System.Drawing.Point(305, 17)
        Me.LabelRegraTrios.Name = "LabelRegraTrios"
        Me.LabelRegraTrios.Size = New System.Drawing.Size(100, 23)
        Me.LabelRegraTrios.TabIndex = 105
        Me.LabelRegraTrios.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTriosTotais
        '
        Me.PanelTriosTotais.AutoSize = True
        Me.PanelTriosTotais.Location = New System.Drawing.Point(320, 110)
        Me.PanelTriosTotais.Name = "PanelTriosTotais"
        Me.PanelTriosTotais.Size = New System.Drawing.Size(559, 243)
        Me.PanelTriosTotais.TabIndex = 112
        '
        'PanelFrecciaTriosTotais
        '
        Me.PanelFrecciaTriosTotais.Location = New System.Drawing.Point(346, 88)
        Me.PanelFrecciaTriosTotais.Name = "PanelFrecciaTriosTotais"
        Me.PanelFrecciaTriosTotais.Size = New System.Drawing.Size(26, 23)
        Me.PanelFrecciaTriosTotais.TabIndex = 113
        '
        'GbFiltroEstTrios
        '
        Me.GbFiltroEstTrios.Controls.Add(Me.ButtonFiltroEstTrios)
        Me.GbFiltroEstTrios.Controls.Add(Me.CbAtivarFiltroEstTrios)
        Me.GbFiltroEstTrios.Location = New System.Drawing.Point(378, 48)
        Me.GbFiltroEstTrios.Name = "GbFiltroEstTrios"
        Me.GbFiltroEstTrios.Size = New System.Drawing.Size(193, 48)
        Me.GbFiltroEstTrios.TabIndex = 111
        Me.GbFiltroEstTrios.TabStop = False
        Me.GbFiltroEstTrios.Text = "Filtro Estatísticas Trios Linhas"
        '
        'ButtonFiltroEstTrios
        '
        Me.ButtonFiltroEstTrios.Enabled = False
        Me.ButtonFiltroEstTrios.Location = New System.Drawing.Point(98, 19)
        Me.ButtonFiltroEstTrios.Name = "ButtonFiltroEstTrios"
        Me.ButtonFiltroEstTrios.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstTrios.TabIndex = 93
        Me.ButtonFiltroEstTrios.Text = "Configurar"
        Me.ButtonFiltroEstTrios.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstTrios
        '
        Me.CbAtivarFiltroEstTrios.AutoSize = True
        Me.CbAtivarFiltroEstTrios.Enabled = False
        Me.CbAtivarFiltroEstTrios.Location = New System.Drawing.Point(24, 23)
        Me.CbAtivarFiltroEstTrios.Name = "CbAtivarFiltroEstTrios"
        Me.CbAtivarFiltroEstTrios.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstTrios.TabIndex = 92
        Me.CbAtivarFiltroEstTrios.Text = "Ativar"
        Me.CbAtivarFiltroEstTrios.UseVisualStyleBackColor = True
        '
        'LinkLabelLimparTrios
        '
        Me.LinkLabelLimparTrios.AutoSize = True
        Me.LinkLabelLimparTrios.Location = New System.Drawing.Point(302, 48)
        Me.LinkLabelLimparTrios.Name = "LinkLabelLimparTrios"
        Me.LinkLabelLimparTrios.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparTrios.TabIndex = 110
        Me.LinkLabelLimparTrios.TabStop = True
        Me.LinkLabelLimparTrios.Text = "Limpar"
        '
        'LabelDescrizioneTrios
        '
        Me.LabelDescrizioneTrios.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneTrios.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneTrios.Location = New System.Drawing.Point(483, 5)
        Me.LabelDescrizioneTrios.Name = "LabelDescrizioneTrios"
        Me.LabelDescrizioneTrios.Size = New System.Drawing.Size(397, 23)
        Me.LabelDescrizioneTrios.TabIndex = 109
        Me.LabelDescrizioneTrios.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(12, 22)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(248, 13)
        Me.Label204.TabIndex = 108
        Me.Label204.Text = "Quantidade de dezenas pares em trios de posições"
        '
        'PanelTrios
        '
        Me.PanelTrios.AutoSize = True
        Me.PanelTrios.Location = New System.Drawing.Point(3, 48)
        Me.PanelTrios.Name = "PanelTrios"
        Me.PanelTrios.Size = New System.Drawing.Size(293, 391)
        Me.PanelTrios.TabIndex = 107
        '
        'TabPageRepeticoesNew
        '
        Me.TabPageRepeticoesNew.Controls.Add(Me.TabControlRepeticoes)
        Me.TabPageRepeticoesNew.Location = New System.Drawing.Point(4, 40)
        Me.TabPageRepeticoesNew.Name = "TabPageRepeticoesNew"
        Me.TabPageRepeticoesNew.Size = New System.Drawing.Size(914, 495)
        Me.TabPageRepeticoesNew.TabIndex = 22
        Me.TabPageRepeticoesNew.Text = "Repetições de dezenas"
        Me.TabPageRepeticoesNew.UseVisualStyleBackColor = True
        '
        'TabControlRepeticoes
        '
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_QualquerPosicao)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_Repeticoes2G)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_MesmaPosicao)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_Todos)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_GruposA)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_GruposB)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_LinhasColunas)
        Me.TabControlRepeticoes.Controls.Add(Me.TPR_Diferencas)
        Me.TabControlRepeticoes.Location = New System.Drawing.Point(3, 7)
        Me.TabControlRepeticoes.Name = "TabControlRepeticoes"
        Me.TabControlRepeticoes.SelectedIndex = 0
        Me.TabControlRepeticoes.Size = New System.Drawing.Size(908, 485)
        Me.TabControlRepeticoes.TabIndex = 0
        '
        'TPR_QualquerPosicao
        '
        Me.TPR_QualquerPosicao.Controls.Add(Me.PanelRepeticoesGeral)
        Me.TPR_QualquerPosicao.Location = New System.Drawing.Point(4, 22)
        Me.TPR_QualquerPosicao.Name = "TPR_QualquerPosicao"
        Me.TPR_QualquerPosicao.Padding = New System.Windows.Forms.Padding(3)
        Me.TPR_QualquerPosicao.Size = New System.Drawing.Size(900, 459)
        Me.TPR_QualquerPosicao.TabIndex = 0
        Me.TPR_QualquerPosicao.Text = "Repetições"
        Me.TPR_QualquerPosicao.UseVisualStyleBackColor = True
        '
        'PanelRepeticoesGeral
        '
        Me.PanelRepeticoesGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRepeticoesGeral.AutoScroll = True
        Me.PanelRepeticoesGeral.Controls.Add(Me.GbFiltroEstRepeticoes)
        Me.PanelRepeticoesGeral.Controls.Add(Me.PanelNumSorteioRepeticoes)
        Me.PanelRepeticoesGeral.Controls.Add(Me.PanelRepeticoes)
        Me.PanelRepeticoesGeral.Controls.Add(Me.Label27)
        Me.PanelRepeticoesGeral.Controls.Add(Me.LabelDescrizioneRepeticoes)
        Me.PanelRepeticoesGeral.Location = New System.Drawing.Point(6, 7)
        Me.PanelRepeticoesGeral.Name = "PanelRepeticoesGeral"
        Me.PanelRepeticoesGeral.Size = New System.Drawing.Size(888, 446)
        Me.PanelRepeticoesGeral.TabIndex = 0
        '
        'GbFiltroEstRepeticoes
        '
        Me.GbFiltroEstRepeticoes.Controls.Add(Me.Label38)
        Me.GbFiltroEstRepeticoes.Controls.Add(Me.ButtonFiltroEstRepeticoes)
        Me.GbFiltroEstRepeticoes.Controls.Add(Me.CbAtivarFiltroEstRepeticoes)
        Me.GbFiltroEstRepeticoes.Location = New System.Drawing.Point(31, 249)
        Me.GbFiltroEstRepeticoes.Name = "GbFiltroEstRepeticoes"
        Me.GbFiltroEstRepeticoes.Size = New System.Drawing.Size(708, 143)
        Me.GbFiltroEstRepeticoes.TabIndex = 97
        Me.GbFiltroEstRepeticoes.TabStop = False
        Me.GbFiltroEstRepeticoes.Text = "Filtro Estatísticas"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(28, 29)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(674, 63)
        Me.Label38.TabIndex = 94
        Me.Label38.Text = resources.GetString("Label38.Text")
        '
        'ButtonFiltroEstRepeticoes
        '
        Me.ButtonFiltroEstRepeticoes.Enabled = False
        Me.ButtonFiltroEstRepeticoes.Location = New System.Drawing.Point(179, 104)
        Me.ButtonFiltroEstRepeticoes.Name = "ButtonFiltroEstRepeticoes"
        Me.ButtonFiltroEstRepeticoes.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstRepeticoes.TabIndex = 93
        Me.ButtonFiltroEstRepeticoes.Text = "Configurar"
        Me.ButtonFiltroEstRepeticoes.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstRepeticoes
        '
        Me.CbAtivarFiltroEstRepeticoes.AutoSize = True
        Me.CbAtivarFiltroEstRepeticoes.Enabled = False
        Me.CbAtivarFiltroEstRepeticoes.Location = New System.Drawing.Point(91, 108)
        Me.CbAtivarFiltroEstRepeticoes.Name = "CbAtivarFiltroEstRepeticoes"
        Me.CbAtivarFiltroEstRepeticoes.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstRepeticoes.TabIndex = 92
        Me.CbAtivarFiltroEstRepeticoes.Text = "Ativar"
        Me.CbAtivarFiltroEstRepeticoes.UseVisualStyleBackColor = True
        '
        'PanelNumSorteioRepeticoes
        '
        Me.PanelNumSorteioRepeticoes.Controls.Add(Me.NUDsorteioDeReferencia)
        Me.PanelNumSorteioRepeticoes.Controls.Add(Me.Label54)
        Me.PanelNumSorteioRepeticoes.Enabled = False
        Me.PanelNumSorteioRepeticoes.Location = New System.Drawing.Point(532, 116)
        Me.PanelNumSorteioRepeticoes.Name = "PanelNumSorteioRepeticoes"
        Me.PanelNumSorteioRepeticoes.Size = New System.Drawing.Size(160, 51)
        Me.PanelNumSorteioRepeticoes.TabIndex = 55
        '
        'NUDsorteioDeReferencia
        '
        Me.NUDsorteioDeReferencia.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferencia.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferencia.Name = "NUDsorteioDeReferencia"
        Me.NUDsorteioDeReferencia.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferencia.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(11, 4)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(117, 13)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "Concurso de referência"
        '
        'PanelRepeticoes
        '
        Me.PanelRepeticoes.AutoSize = True
        Me.PanelRepeticoes.Location = New System.Drawing.Point(31, 121)
        Me.PanelRepeticoes.Name = "PanelRepeticoes"
        Me.PanelRepeticoes.Size = New System.Drawing.Size(240, 46)
        Me.PanelRepeticoes.TabIndex = 50
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(28, 95)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(396, 14)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "Repetições de dezenas em comparação com o concurso de referéncia"
        '
        'LabelDescrizioneRepeticoes
        '
        Me.LabelDescrizioneRepeticoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoes.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoes.Location = New System.Drawing.Point(404, 3)
        Me.LabelDescrizioneRepeticoes.Name = "LabelDescrizioneRepeticoes"
        Me.LabelDescrizioneRepeticoes.Size = New System.Drawing.Size(481, 23)
        Me.LabelDescrizioneRepeticoes.TabIndex = 49
        Me.LabelDescrizioneRepeticoes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TPR_Repeticoes2G
        '
        Me.TPR_Repeticoes2G.Controls.Add(Me.Panelrepeticoes2GGeral)
        Me.TPR_Repeticoes2G.Location = New System.Drawing.Point(4, 22)
        Me.TPR_Repeticoes2G.Name = "TPR_Repeticoes2G"
        Me.TPR_Repeticoes2G.Size = New System.Drawing.Size(900, 459)
        Me.TPR_Repeticoes2G.TabIndex = 6
        Me.TPR_Repeticoes2G.Text = "Repetições 2G."
        Me.TPR_Repeticoes2G.UseVisualStyleBackColor = True
        '
        'Panelrepeticoes2GGeral
        '
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.GbRep2gJalrania)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.LLexemploRepeticoes2G)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.Label142)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.Label141)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.PanelRepeticoes2G9_15)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.Label140)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.PanelRepeticoes2G1_8)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.PanelNumSorteioRepeticoes2G)
        Me.Panelrepeticoes2GGeral.Controls.Add(Me.LabelDescrizioneRepeticoes2G)
        Me.Panelrepeticoes2GGeral.Location = New System.Drawing.Point(3, 4)
        Me.Panelrepeticoes2GGeral.Name = "Panelrepeticoes2GGeral"
        Me.Panelrepeticoes2GGeral.Size = New System.Drawing.Size(894, 452)
        Me.Panelrepeticoes2GGeral.TabIndex = 0
        '
        'GbRep2gJalrania
        '
        Me.GbRep2gJalrania.Controls.Add(Me.ButtonAttiva2gJalrania)
        Me.GbRep2gJalrania.Location = New System.Drawing.Point(571, 142)
        Me.GbRep2gJalrania.Name = "GbRep2gJalrania"
        Me.GbRep2gJalrania.Size = New System.Drawing.Size(200, 100)
        Me.GbRep2gJalrania.TabIndex = 67
        Me.GbRep2gJalrania.TabStop = False
        Me.GbRep2gJalrania.Text = "Grupos Repetições 2G"
        Me.GbRep2gJalrania.Visible = False
        '
        'ButtonAttiva2gJalrania
        '
        Me.ButtonAttiva2gJalrania.Enabled = False
        Me.ButtonAttiva2gJalrania.Location = New System.Drawing.Point(68, 38)
        Me.ButtonAttiva2gJalrania.Name = "ButtonAttiva2gJalrania"
        Me.ButtonAttiva2gJalrania.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAttiva2gJalrania.TabIndex = 66
        Me.ButtonAttiva2gJalrania.Text = "Abrir filtro"
        Me.ButtonAttiva2gJalrania.UseVisualStyleBackColor = True
        '
        'LLexemploRepeticoes2G
        '
        Me.LLexemploRepeticoes2G.AutoSize = True
        Me.LLexemploRepeticoes2G.Enabled = False
        Me.LLexemploRepeticoes2G.Location = New System.Drawing.Point(834, 37)
        Me.LLexemploRepeticoes2G.Name = "LLexemploRepeticoes2G"
        Me.LLexemploRepeticoes2G.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploRepeticoes2G.TabIndex = 65
        Me.LLexemploRepeticoes2G.TabStop = True
        Me.LLexemploRepeticoes2G.Text = "Exemplo"
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(21, 14)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(377, 103)
        Me.Label142.TabIndex = 61
        Me.Label142.Text = resources.GetString("Label142.Text")
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(146, 310)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(286, 14)
        Me.Label141.TabIndex = 60
        Me.Label141.Text = "Quantidade de dezenas repetidas nas posições de 9 a 15"
        '
        'PanelRepeticoes2G9_15
        '
        Me.PanelRepeticoes2G9_15.AutoSize = True
        Me.PanelRepeticoes2G9_15.Location = New System.Drawing.Point(149, 343)
        Me.PanelRepeticoes2G9_15.Name = "PanelRepeticoes2G9_15"
        Me.PanelRepeticoes2G9_15.Size = New System.Drawing.Size(240, 46)
        Me.PanelRepeticoes2G9_15.TabIndex = 59
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(146, 180)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(280, 14)
        Me.Label140.TabIndex = 58
        Me.Label140.Text = "Quantidade de dezenas repetidas nas posições de 1 a 8"
        '
        'PanelRepeticoes2G1_8
        '
        Me.PanelRepeticoes2G1_8.AutoSize = True
        Me.PanelRepeticoes2G1_8.Location = New System.Drawing.Point(149, 213)
        Me.PanelRepeticoes2G1_8.Name = "PanelRepeticoes2G1_8"
        Me.PanelRepeticoes2G1_8.Size = New System.Drawing.Size(240, 46)
        Me.PanelRepeticoes2G1_8.TabIndex = 57
        '
        'PanelNumSorteioRepeticoes2G
        '
        Me.PanelNumSorteioRepeticoes2G.Controls.Add(Me.NUDsorteioDeReferenciaRepeticoes2G)
        Me.PanelNumSorteioRepeticoes2G.Controls.Add(Me.Label139)
        Me.PanelNumSorteioRepeticoes2G.Enabled = False
        Me.PanelNumSorteioRepeticoes2G.Location = New System.Drawing.Point(611, 66)
        Me.PanelNumSorteioRepeticoes2G.Name = "PanelNumSorteioRepeticoes2G"
        Me.PanelNumSorteioRepeticoes2G.Size = New System.Drawing.Size(160, 51)
        Me.PanelNumSorteioRepeticoes2G.TabIndex = 56
        '
        'NUDsorteioDeReferenciaRepeticoes2G
        '
        Me.NUDsorteioDeReferenciaRepeticoes2G.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaRepeticoes2G.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferenciaRepeticoes2G.Name = "NUDsorteioDeReferenciaRepeticoes2G"
        Me.NUDsorteioDeReferenciaRepeticoes2G.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaRepeticoes2G.TabIndex = 1
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(11, 4)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(117, 13)
        Me.Label139.TabIndex = 0
        Me.Label139.Text = "Concurso de referência"
        '
        'LabelDescrizioneRepeticoes2G
        '
        Me.LabelDescrizioneRepeticoes2G.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoes2G.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoes2G.Location = New System.Drawing.Point(510, 5)
        Me.LabelDescrizioneRepeticoes2G.Name = "LabelDescrizioneRepeticoes2G"
        Me.LabelDescrizioneRepeticoes2G.Size = New System.Drawing.Size(381, 23)
        Me.LabelDescrizioneRepeticoes2G.TabIndex = 50
        Me.LabelDescrizioneRepeticoes2G.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TPR_MesmaPosicao
        '
        Me.TPR_MesmaPosicao.Controls.Add(Me.PanelRepMesmaPosicaoGeral)
        Me.TPR_MesmaPosicao.Location = New System.Drawing.Point(4, 22)
        Me.TPR_MesmaPosicao.Name = "TPR_MesmaPosicao"
        Me.TPR_MesmaPosicao.Size = New System.Drawing.Size(900, 459)
        Me.TPR_MesmaPosicao.TabIndex = 5
        Me.TPR_MesmaPosicao.Text = "Mesma posição"
        Me.TPR_MesmaPosicao.UseVisualStyleBackColor = True
        '
        'PanelRepMesmaPosicaoGeral
        '
        Me.PanelRepMesmaPosicaoGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.GbRepMPJalrania)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.LLexemploRep2)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.LLexemploRep1)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.Label26)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.LabelDescrizioneRepMesmaP)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.CbRepMesmaPsoma)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.PanelRepMesmaP2)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.Label25)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.PanelRepMesmaP1)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.Label24)
        Me.PanelRepMesmaPosicaoGeral.Controls.Add(Me.PanelNumSorteioRepeticoesMesmaP)
        Me.PanelRepMesmaPosicaoGeral.Location = New System.Drawing.Point(3, 4)
        Me.PanelRepMesmaPosicaoGeral.Name = "PanelRepMesmaPosicaoGeral"
        Me.PanelRepMesmaPosicaoGeral.Size = New System.Drawing.Size(894, 452)
        Me.PanelRepMesmaPosicaoGeral.TabIndex = 0
        '
        'GbRepMPJalrania
        '
        Me.GbRepMPJalrania.Controls.Add(Me.ButtonAttivaMPJalrania)
        Me.GbRepMPJalrania.Location = New System.Drawing.Point(686, 101)
        Me.GbRepMPJalrania.Name = "GbRepMPJalrania"
        Me.GbRepMPJalrania.Size = New System.Drawing.Size(140, 100)
        Me.GbRepMPJalrania.TabIndex = 68
        Me.GbRepMPJalrania.TabStop = False
        Me.GbRepMPJalrania.Text = "Grupos Repetições MP"
        Me.GbRepMPJalrania.Visible = False
        '
        'ButtonAttivaMPJalrania
        '
        Me.ButtonAttivaMPJalrania.Enabled = False
        Me.ButtonAttivaMPJalrania.Location = New System.Drawing.Point(28, 44)
        Me.ButtonAttivaMPJalrania.Name = "ButtonAttivaMPJalrania"
        Me.ButtonAttivaMPJalrania.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAttivaMPJalrania.TabIndex = 66
        Me.ButtonAttivaMPJalrania.Text = "Abrir filtro"
        Me.ButtonAttivaMPJalrania.UseVisualStyleBackColor = True
        '
        'LLexemploRep2
        '
        Me.LLexemploRep2.AutoSize = True
        Me.LLexemploRep2.Enabled = False
        Me.LLexemploRep2.Location = New System.Drawing.Point(52, 290)
        Me.LLexemploRep2.Name = "LLexemploRep2"
        Me.LLexemploRep2.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploRep2.TabIndex = 65
        Me.LLexemploRep2.TabStop = True
        Me.LLexemploRep2.Text = "Exemplo"
        '
        'LLexemploRep1
        '
        Me.LLexemploRep1.AutoSize = True
        Me.LLexemploRep1.Enabled = False
        Me.LLexemploRep1.Location = New System.Drawing.Point(52, 101)
        Me.LLexemploRep1.Name = "LLexemploRep1"
        Me.LLexemploRep1.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploRep1.TabIndex = 64
        Me.LLexemploRep1.TabStop = True
        Me.LLexemploRep1.Text = "Exemplo"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(317, 13)
        Me.Label26.TabIndex = 63
        Me.Label26.Text = "Repetições de dezenas, na mesma posição do volante, de 1 a 15"
        '
        'LabelDescrizioneRepMesmaP
        '
        Me.LabelDescrizioneRepMesmaP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepMesmaP.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepMesmaP.Location = New System.Drawing.Point(488, 5)
        Me.LabelDescrizioneRepMesmaP.Name = "LabelDescrizioneRepMesmaP"
        Me.LabelDescrizioneRepMesmaP.Size = New System.Drawing.Size(403, 23)
        Me.LabelDescrizioneRepMesmaP.TabIndex = 62
        Me.LabelDescrizioneRepMesmaP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CbRepMesmaPsoma
        '
        Me.CbRepMesmaPsoma.AutoSize = True
        Me.CbRepMesmaPsoma.Location = New System.Drawing.Point(52, 322)
        Me.CbRepMesmaPsoma.Name = "CbRepMesmaPsoma"
        Me.CbRepMesmaPsoma.Size = New System.Drawing.Size(225, 17)
        Me.CbRepMesmaPsoma.TabIndex = 61
        Me.CbRepMesmaPsoma.Text = "Comparar com a soma dos dois concursos"
        Me.CbRepMesmaPsoma.UseVisualStyleBackColor = True
        '
        'PanelRepMesmaP2
        '
        Me.PanelRepMesmaP2.AutoSize = True
        Me.PanelRepMesmaP2.Location = New System.Drawing.Point(52, 358)
        Me.PanelRepMesmaP2.Name = "PanelRepMesmaP2"
        Me.PanelRepMesmaP2.Size = New System.Drawing.Size(240, 46)
        Me.PanelRepMesmaP2.TabIndex = 59
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
