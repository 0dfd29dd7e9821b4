Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(49, 236)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(655, 42)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = resources.GetString("Label25.Text")
        '
        'PanelRepMesmaP1
        '
        Me.PanelRepMesmaP1.AutoSize = True
        Me.PanelRepMesmaP1.Location = New System.Drawing.Point(52, 136)
        Me.PanelRepMesmaP1.Name = "PanelRepMesmaP1"
        Me.PanelRepMesmaP1.Size = New System.Drawing.Size(240, 46)
        Me.PanelRepMesmaP1.TabIndex = 57
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(49, 76)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(356, 14)
        Me.Label24.TabIndex = 58
        Me.Label24.Text = "Repetições de dezenas; Em comparação com o concurso de referéncia."
        '
        'PanelNumSorteioRepeticoesMesmaP
        '
        Me.PanelNumSorteioRepeticoesMesmaP.Controls.Add(Me.NUDsorteioDeReferenciaMesmaP)
        Me.PanelNumSorteioRepeticoesMesmaP.Controls.Add(Me.Label21)
        Me.PanelNumSorteioRepeticoesMesmaP.Enabled = False
        Me.PanelNumSorteioRepeticoesMesmaP.Location = New System.Drawing.Point(606, 37)
        Me.PanelNumSorteioRepeticoesMesmaP.Name = "PanelNumSorteioRepeticoesMesmaP"
        Me.PanelNumSorteioRepeticoesMesmaP.Size = New System.Drawing.Size(160, 51)
        Me.PanelNumSorteioRepeticoesMesmaP.TabIndex = 56
        '
        'NUDsorteioDeReferenciaMesmaP
        '
        Me.NUDsorteioDeReferenciaMesmaP.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaMesmaP.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferenciaMesmaP.Name = "NUDsorteioDeReferenciaMesmaP"
        Me.NUDsorteioDeReferenciaMesmaP.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaMesmaP.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(117, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Concurso de referência"
        '
        'TPR_Todos
        '
        Me.TPR_Todos.Controls.Add(PanelRepeticoesNew_TodosGeral)
        Me.TPR_Todos.Location = New System.Drawing.Point(4, 22)
        Me.TPR_Todos.Name = "TPR_Todos"
        Me.TPR_Todos.Padding = New System.Windows.Forms.Padding(3)
        Me.TPR_Todos.Size = New System.Drawing.Size(900, 459)
        Me.TPR_Todos.TabIndex = 1
        Me.TPR_Todos.Text = "Todos os sorteios"
        Me.TPR_Todos.UseVisualStyleBackColor = True
        '
        'PanelRepeticoesNew_TodosGeral
        '
        Me.PanelRepeticoesNew_TodosGeral.Controls.Add(LabelDescrizioneRepeticoesTodos)
        Me.PanelRepeticoesNew_TodosGeral.Controls.Add(PanelRepTodosA)
        Me.PanelRepeticoesNew_TodosGeral.Controls.Add(PanelRepTodosB)
        Me.PanelRepeticoesNew_TodosGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelRepeticoesNew_TodosGeral.Name = "PanelRepeticoesNew_TodosGeral"
        Me.PanelRepeticoesNew_TodosGeral.Size = New System.Drawing.Size(894, 450)
        Me.PanelRepeticoesNew_TodosGeral.TabIndex = 0
        '
        'LabelDescrizioneRepeticoesTodos
        '
        Me.LabelDescrizioneRepeticoesTodos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoesTodos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoesTodos.Location = New System.Drawing.Point(410, 7)
        Me.LabelDescrizioneRepeticoesTodos.Name = "LabelDescrizioneRepeticoesTodos"
        Me.LabelDescrizioneRepeticoesTodos.Size = New System.Drawing.Size(481, 23)
        Me.LabelDescrizioneRepeticoesTodos.TabIndex = 59
        Me.LabelDescrizioneRepeticoesTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelRepTodosA
        '
        Me.PanelRepTodosA.Controls.Add(Me.LinkLabelAtualizarEstA)
        Me.PanelRepTodosA.Controls.Add(Me.Panel1)
        Me.PanelRepTodosA.Controls.Add(Me.NUDRepFimA)
        Me.PanelRepTodosA.Controls.Add(Me.Label63)
        Me.PanelRepTodosA.Controls.Add(Me.NUDRepInA)
        Me.PanelRepTodosA.Controls.Add(Me.Label62)
        Me.PanelRepTodosA.Controls.Add(Me.PanelRepeticoesTodos)
        Me.PanelRepTodosA.Controls.Add(Me.Label28)
        Me.PanelRepTodosA.Location = New System.Drawing.Point(16, 68)
        Me.PanelRepTodosA.Name = "PanelRepTodosA"
        Me.PanelRepTodosA.Size = New System.Drawing.Size(738, 119)
        Me.PanelRepTodosA.TabIndex = 56
        '
        'LinkLabelAtualizarEstA
        '
        Me.LinkLabelAtualizarEstA.AutoSize = True
        Me.LinkLabelAtualizarEstA.Enabled = False
        Me.LinkLabelAtualizarEstA.Location = New System.Drawing.Point(616, 93)
        Me.LinkLabelAtualizarEstA.Name = "LinkLabelAtualizarEstA"
        Me.LinkLabelAtualizarEstA.Size = New System.Drawing.Size(108, 13)
        Me.LinkLabelAtualizarEstA.TabIndex = 59
        Me.LinkLabelAtualizarEstA.TabStop = True
        Me.LinkLabelAtualizarEstA.Text = "Atualizar a estatística"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(14, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(711, 1)
        Me.Panel1.TabIndex = 58
        '
        'NUDRepFimA
        '
        Me.NUDRepFimA.Enabled = False
        Me.NUDRepFimA.Location = New System.Drawing.Point(650, 33)
        Me.NUDRepFimA.Name = "NUDRepFimA"
        Me.NUDRepFimA.Size = New System.Drawing.Size(76, 20)
        Me.NUDRepFimA.TabIndex = 57
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(647, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(68, 13)
        Me.Label63.TabIndex = 56
        Me.Label63.Text = "Concurso fim"
        '
        'NUDRepInA
        '
        Me.NUDRepInA.Enabled = False
        Me.NUDRepInA.Location = New System.Drawing.Point(552, 33)
        Me.NUDRepInA.Name = "NUDRepInA"
        Me.NUDRepInA.Size = New System.Drawing.Size(76, 20)
        Me.NUDRepInA.TabIndex = 55
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(549, 16)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(79, 13)
        Me.Label62.TabIndex = 54
        Me.Label62.Text = "Concurso inicio"
        '
        'PanelRepeticoesTodos
        '
        Me.PanelRepeticoesTodos.AutoSize = True
        Me.PanelRepeticoesTodos.Location = New System.Drawing.Point(14, 64)
        Me.PanelRepeticoesTodos.Name = "PanelRepeticoesTodos"
        Me.PanelRepeticoesTodos.Size = New System.Drawing.Size(574, 46)
        Me.PanelRepeticoesTodos.TabIndex = 52
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(11, 39)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(386, 14)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "Repetições de dezenas em comparação com todos os concursos - A"
        '
        'PanelRepTodosB
        '
        Me.PanelRepTodosB.Controls.Add(Me.LinkLabelAtualizarEstB)
        Me.PanelRepTodosB.Controls.Add(Me.Panel4)
        Me.PanelRepTodosB.Controls.Add(Me.NUDRepFimB)
        Me.PanelRepTodosB.Controls.Add(Me.Label64)
        Me.PanelRepTodosB.Controls.Add(Me.NUDRepInB)
        Me.PanelRepTodosB.Controls.Add(Me.Label65)
        Me.PanelRepTodosB.Controls.Add(Me.PanelRepeticoesTodosB)
        Me.PanelRepTodosB.Controls.Add(Me.Label66)
        Me.PanelRepTodosB.Location = New System.Drawing.Point(16, 226)
        Me.PanelRepTodosB.Name = "PanelRepTodosB"
        Me.PanelRepTodosB.Size = New System.Drawing.Size(738, 119)
        Me.PanelRepTodosB.TabIndex = 58
        '
        'LinkLabelAtualizarEstB
        '
        Me.LinkLabelAtualizarEstB.AutoSize = True
        Me.LinkLabelAtualizarEstB.Enabled = False
        Me.LinkLabelAtualizarEstB.Location = New System.Drawing.Point(616, 92)
        Me.LinkLabelAtualizarEstB.Name = "LinkLabelAtualizarEstB"
        Me.LinkLabelAtualizarEstB.Size = New System.Drawing.Size(108, 13)
        Me.LinkLabelAtualizarEstB.TabIndex = 60
        Me.LinkLabelAtualizarEstB.TabStop = True
        Me.LinkLabelAtualizarEstB.Text = "Atualizar a estatística"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(14, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(711, 1)
        Me.Panel4.TabIndex = 58
        '
        'NUDRepFimB
        '
        Me.NUDRepFimB.Enabled = False
        Me.NUDRepFimB.Location = New System.Drawing.Point(650, 33)
        Me.NUDRepFimB.Name = "NUDRepFimB"
        Me.NUDRepFimB.Size = New System.Drawing.Size(76, 20)
        Me.NUDRepFimB.TabIndex = 57
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(647, 16)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(68, 13)
        Me.Label64.TabIndex = 56
        Me.Label64.Text = "Concurso fim"
        '
        'NUDRepInB
        '
        Me.NUDRepInB.Enabled = False
        Me.NUDRepInB.Location = New System.Drawing.Point(552, 33)
        Me.NUDRepInB.Name = "NUDRepInB"
        Me.NUDRepInB.Size = New System.Drawing.Size(76, 20)
        Me.NUDRepInB.TabIndex = 55
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(549, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(79, 13)
        Me.Label65.TabIndex = 54
        Me.Label65.Text = "Concurso inicio"
        '
        'PanelRepeticoesTodosB
        '
        Me.PanelRepeticoesTodosB.AutoSize = True
        Me.PanelRepeticoesTodosB.Location = New System.Drawing.Point(14, 64)
        Me.PanelRepeticoesTodosB.Name = "PanelRepeticoesTodosB"
        Me.PanelRepeticoesTodosB.Size = New System.Drawing.Size(574, 46)
        Me.PanelRepeticoesTodosB.TabIndex = 52
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(11, 39)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(385, 14)
        Me.Label66.TabIndex = 53
        Me.Label66.Text = "Repetições de dezenas em comparação com todos os concursos - B"
        '
        'TPR_GruposA
        '
        Me.TPR_GruposA.Controls.Add(PanelRepeticoesGruposAGeral)
        Me.TPR_GruposA.Location = New System.Drawing.Point(4, 22)
        Me.TPR_GruposA.Name = "TPR_GruposA"
        Me.TPR_GruposA.Size = New System.Drawing.Size(900, 459)
        Me.TPR_GruposA.TabIndex = 2
        Me.TPR_GruposA.Text = "Grupos A"
        Me.TPR_GruposA.UseVisualStyleBackColor = True
        '
        'PanelRepeticoesGruposAGeral
        '
        Me.PanelRepeticoesGruposAGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRepeticoesGruposAGeral.AutoScroll = True
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.GbFiltroEstRepGA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.PbSetaExcecoesRepeticoesA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.PbSetaRepeticoesA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.Label194)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.PanelExcecoesRepeticoesGruposA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.LinkLabelExemploRepeticoesGA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.PanelNumSorteioRepeticoesGA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.PanelRepeticoesGruposASx)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.PanelRepeticoesGruposA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.LabelDescrizioneRepeticoesGruposA)
        Me.PanelRepeticoesGruposAGeral.Controls.Add(Me.Label42)
        Me.PanelRepeticoesGruposAGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelRepeticoesGruposAGeral.Name = "PanelRepeticoesGruposAGeral"
        Me.PanelRepeticoesGruposAGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelRepeticoesGruposAGeral.TabIndex = 0
        '
        'GbFiltroEstRepGA
        '
        Me.GbFiltroEstRepGA.Controls.Add(Me.ButtonFiltroEstRepGA)
        Me.GbFiltroEstRepGA.Controls.Add(Me.CbAtivarFiltroEstRepGA)
        Me.GbFiltroEstRepGA.Location = New System.Drawing.Point(590, 154)
        Me.GbFiltroEstRepGA.Name = "GbFiltroEstRepGA"
        Me.GbFiltroEstRepGA.Size = New System.Drawing.Size(176, 128)
        Me.GbFiltroEstRepGA.TabIndex = 97
        Me.GbFiltroEstRepGA.TabStop = False
        Me.GbFiltroEstRepGA.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstRepGA
        '
        Me.ButtonFiltroEstRepGA.Enabled = False
        Me.ButtonFiltroEstRepGA.Location = New System.Drawing.Point(47, 78)
        Me.ButtonFiltroEstRepGA.Name = "ButtonFiltroEstRepGA"
        Me.ButtonFiltroEstRepGA.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstRepGA.TabIndex = 93
        Me.ButtonFiltroEstRepGA.Text = "Configurar"
        Me.ButtonFiltroEstRepGA.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstRepGA
        '
        Me.CbAtivarFiltroEstRepGA.AutoSize = True
        Me.CbAtivarFiltroEstRepGA.Enabled = False
        Me.CbAtivarFiltroEstRepGA.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstRepGA.Name = "CbAtivarFiltroEstRepGA"
        Me.CbAtivarFiltroEstRepGA.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstRepGA.TabIndex = 92
        Me.CbAtivarFiltroEstRepGA.Text = "Ativar"
        Me.CbAtivarFiltroEstRepGA.UseVisualStyleBackColor = True
        '
        'PbSetaExcecoesRepeticoesA
        '
        Me.PbSetaExcecoesRepeticoesA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbSetaExcecoesRepeticoesA.Image = Global.TelriLix.My.Resources.Resources.freccia
        Me.PbSetaExcecoesRepeticoesA.Location = New System.Drawing.Point(271, 385)
        Me.PbSetaExcecoesRepeticoesA.Name = "PbSetaExcecoesRepeticoesA"
        Me.PbSetaExcecoesRepeticoesA.Size = New System.Drawing.Size(16, 10)
        Me.PbSetaExcecoesRepeticoesA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSetaExcecoesRepeticoesA.TabIndex = 61
        Me.PbSetaExcecoesRepeticoesA.TabStop = False
        Me.PbSetaExcecoesRepeticoesA.Visible = False
        '
        'PbSetaRepeticoesA
        '
        Me.PbSetaRepeticoesA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbSetaRepeticoesA.Image = Global.TelriLix.My.Resources.Resources.freccia
        Me.PbSetaRepeticoesA.Location = New System.Drawing.Point(486, 57)
        Me.PbSetaRepeticoesA.Name = "PbSetaRepeticoesA"
        Me.PbSetaRepeticoesA.Size = New System.Drawing.Size(16, 10)
        Me.PbSetaRepeticoesA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSetaRepeticoesA.TabIndex = 60
        Me.PbSetaRepeticoesA.TabStop = False
        Me.PbSetaRepeticoesA.Visible = False
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(299, 356)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(323, 13)
        Me.Label194.TabIndex = 59
        Me.Label194.Text = "Exceções: Quantidade de possíveis erros entre os 5 grupos acima."
        '
        'PanelExcecoesRepeticoesGruposA
        '
        Me.PanelExcecoesRepeticoesGruposA.AutoSize = True
        Me.PanelExcecoesRepeticoesGruposA.Location = New System.Drawing.Point(302, 372)
        Me.PanelExcecoesRepeticoesGruposA.Name = "PanelExcecoesRepeticoesGruposA"
        Me.PanelExcecoesRepeticoesGruposA.Size = New System.Drawing.Size(200, 38)
        Me.PanelExcecoesRepeticoesGruposA.TabIndex = 58
        '
        'LinkLabelExemploRepeticoesGA
        '
        Me.LinkLabelExemploRepeticoesGA.AutoSize = True
        Me.LinkLabelExemploRepeticoesGA.Enabled = False
        Me.LinkLabelExemploRepeticoesGA.Location = New System.Drawing.Point(834, 38)
        Me.LinkLabelExemploRepeticoesGA.Name = "LinkLabelExemploRepeticoesGA"
        Me.LinkLabelExemploRepeticoesGA.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabelExemploRepeticoesGA.TabIndex = 57
        Me.LinkLabelExemploRepeticoesGA.TabStop = True
        Me.LinkLabelExemploRepeticoesGA.Text = "Exemplo"
        '
        'PanelNumSorteioRepeticoesGA
        '
        Me.PanelNumSorteioRepeticoesGA.Controls.Add(Me.NUDsorteioDeReferenciaGA)
        Me.PanelNumSorteioRepeticoesGA.Controls.Add(Me.Label43)
        Me.PanelNumSorteioRepeticoesGA.Enabled = False
        Me.PanelNumSorteioRepeticoesGA.Location = New System.Drawing.Point(618, 45)
        Me.PanelNumSorteioRepeticoesGA.Name = "PanelNumSorteioRepeticoesGA"
        Me.PanelNumSorteioRepeticoesGA.Size = New System.Drawing.Size(160, 57)
        Me.PanelNumSorteioRepeticoesGA.TabIndex = 56
        '
        'NUDsorteioDeReferenciaGA
        '
        Me.NUDsorteioDeReferenciaGA.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaGA.Location = New System.Drawing.Point(19, 28)
        Me.NUDsorteioDeReferenciaGA.Name = "NUDsorteioDeReferenciaGA"
        Me.NUDsorteioDeReferenciaGA.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaGA.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(16, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(117, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Concurso de referência"
        '
        'PanelRepeticoesGruposASx
        '
        Me.PanelRepeticoesGruposASx.AutoSize = True
        Me.PanelRepeticoesGruposASx.Location = New System.Drawing.Point(38, 73)
        Me.PanelRepeticoesGruposASx.Name = "PanelRepeticoesGruposASx"
        Me.PanelRepeticoesGruposASx.Size = New System.Drawing.Size(227, 260)
        Me.PanelRepeticoesGruposASx.TabIndex = 55
        '
        'PanelRepeticoesGruposA
        '
        Me.PanelRepeticoesGruposA.AutoSize = True
        Me.PanelRepeticoesGruposA.Location = New System.Drawing.Point(278, 73)
        Me.PanelRepeticoesGruposA.Name = "PanelRepeticoesGruposA"
        Me.PanelRepeticoesGruposA.Size = New System.Drawing.Size(224, 260)
        Me.PanelRepeticoesGruposA.TabIndex = 54
        '
        'LabelDescrizioneRepeticoesGruposA
        '
        Me.LabelDescrizioneRepeticoesGruposA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoesGruposA.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoesGruposA.Location = New System.Drawing.Point(427, 7)
        Me.LabelDescrizioneRepeticoesGruposA.Name = "LabelDescrizioneRepeticoesGruposA"
        Me.LabelDescrizioneRepeticoesGruposA.Size = New System.Drawing.Size(464, 23)
        Me.LabelDescrizioneRepeticoesGruposA.TabIndex = 53
        Me.LabelDescrizioneRepeticoesGruposA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(10, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(276, 14)
        Me.Label42.TabIndex = 52
        Me.Label42.Text = "Repetições de dezenas em grupos de 5 dezenas"
        '
        'TPR_GruposB
        '
        Me.TPR_GruposB.Controls.Add(PanelRepeticoesGruposBGeral)
        Me.TPR_GruposB.Location = New System.Drawing.Point(4, 22)
        Me.TPR_GruposB.Name = "TPR_GruposB"
        Me.TPR_GruposB.Size = New System.Drawing.Size(900, 459)
        Me.TPR_GruposB.TabIndex = 3
        Me.TPR_GruposB.Text = "Grupos B"
        Me.TPR_GruposB.UseVisualStyleBackColor = True
        '
        'PanelRepeticoesGruposBGeral
        '
        Me.PanelRepeticoesGruposBGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelRepeticoesGruposBGeral.AutoScroll = True
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.GbFiltroEstRepGB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.PbSetaExcecoesRepeticoesB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.Label195)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.PanelExcecoesRepeticoesGruposB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.PbSetaRepeticoesB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.Label44)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.PanelRepeticoesGruposB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.PanelRepeticoesGruposBSx)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.LinkLabelExemploRepeticoesGB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.PanelNumSorteioRepeticoesGB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.LabelDescrizioneRepeticoesGruposB)
        Me.PanelRepeticoesGruposBGeral.Controls.Add(Me.Label47)
        Me.PanelRepeticoesGruposBGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelRepeticoesGruposBGeral.Name = "PanelRepeticoesGruposBGeral"
        Me.PanelRepeticoesGruposBGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelRepeticoesGruposBGeral.TabIndex = 0
        '
        'GbFiltroEstRepGB
        '
        Me.GbFiltroEstRepGB.Controls.Add(Me.ButtonFiltroEstRepGB)
        Me.GbFiltroEstRepGB.Controls.Add(Me.CbAtivarFiltroEstRepGB)
        Me.GbFiltroEstRepGB.Location = New System.Drawing.Point(590, 154)
        Me.GbFiltroEstRepGB.Name = "GbFiltroEstRepGB"
        Me.GbFiltroEstRepGB.Size = New System.Drawing.Size(176, 128)
        Me.GbFiltroEstRepGB.TabIndex = 98
        Me.GbFiltroEstRepGB.TabStop = False
        Me.GbFiltroEstRepGB.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstRepGB
        '
        Me.ButtonFiltroEstRepGB.Enabled = False
        Me.ButtonFiltroEstRepGB.Location = New System.Drawing.Point(47, 78)
        Me.ButtonFiltroEstRepGB.Name = "ButtonFiltroEstRepGB"
        Me.ButtonFiltroEstRepGB.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstRepGB.TabIndex = 93
        Me.ButtonFiltroEstRepGB.Text = "Configurar"
        Me.ButtonFiltroEstRepGB.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstRepGB
        '
        Me.CbAtivarFiltroEstRepGB.AutoSize = True
        Me.CbAtivarFiltroEstRepGB.Enabled = False
        Me.CbAtivarFiltroEstRepGB.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstRepGB.Name = "CbAtivarFiltroEstRepGB"
        Me.CbAtivarFiltroEstRepGB.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstRepGB.TabIndex = 92
        Me.CbAtivarFiltroEstRepGB.Text = "Ativar"
        Me.CbAtivarFiltroEstRepGB.UseVisualStyleBackColor = True
        '
        'PbSetaExcecoesRepeticoesB
        '
        Me.PbSetaExcecoesRepeticoesB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbSetaExcecoesRepeticoesB.Image = Global.TelriLix.My.Resources.Resources.freccia
        Me.PbSetaExcecoesRepeticoesB.Location = New System.Drawing.Point(283, 385)
        Me.PbSetaExcecoesRepeticoesB.Name = "PbSetaExcecoesRepeticoesB"
        Me.PbSetaExcecoesRepeticoesB.Size = New System.Drawing.Size(16, 10)
        Me.PbSetaExcecoesRepeticoesB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSetaExcecoesRepeticoesB.TabIndex = 65
        Me.PbSetaExcecoesRepeticoesB.TabStop = False
        Me.PbSetaExcecoesRepeticoesB.Visible = False
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(311, 356)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(323, 13)
        Me.Label195.TabIndex = 64
        Me.Label195.Text = "Exceções: Quantidade de possíveis erros entre os 5 grupos acima."
        '
        'PanelExcecoesRepeticoesGruposB
        '
        Me.PanelExcecoesRepeticoesGruposB.AutoSize = True
        Me.PanelExcecoesRepeticoesGruposB.Location = New System.Drawing.Point(314, 372)
        Me.PanelExcecoesRepeticoesGruposB.Name = "PanelExcecoesRepeticoesGruposB"
        Me.PanelExcecoesRepeticoesGruposB.Size = New System.Drawing.Size(200, 38)
        Me.PanelExcecoesRepeticoesGruposB.TabIndex = 63
        '
        'PbSetaRepeticoesB
        '
        Me.PbSetaRepeticoesB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbSetaRepeticoesB.Image = Global.TelriLix.My.Resources.Resources.freccia
        Me.PbSetaRepeticoesB.Location = New System.Drawing.Point(486, 57)
        Me.PbSetaRepeticoesB.Name = "PbSetaRepeticoesB"
        Me.PbSetaRepeticoesB.Size = New System.Drawing.Size(16, 10)
        Me.PbSetaRepeticoesB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSetaRepeticoesB.TabIndex = 62
        Me.PbSetaRepeticoesB.TabStop = False
        Me.PbSetaRepeticoesB.Visible = False
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Gray
        Me.Label44.Location = New System.Drawing.Point(5, 437)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(48, 12)
        Me.Label44.TabIndex = 61
        Me.Label44.Text = "By PAULO"
        '
        'PanelRepeticoesGruposB
        '
        Me.PanelRepeticoesGruposB.AutoSize = True
        Me.PanelRepeticoesGruposB.Location = New System.Drawing.Point(278, 73)
        Me.PanelRepeticoesGruposB.Name = "PanelRepeticoesGruposB"
        Me.PanelRepeticoesGruposB.Size = New System.Drawing.Size(224, 260)
        Me.PanelRepeticoesGruposB.TabIndex = 60
        '
        'PanelRepeticoesGruposBSx
        '
        Me.PanelRepeticoesGruposBSx.AutoSize = True
        Me.PanelRepeticoesGruposBSx.Location = New System.Drawing.Point(29, 73)
        Me.PanelRepeticoesGruposBSx.Name = "PanelRepeticoesGruposBSx"
        Me.PanelRepeticoesGruposBSx.Size = New System.Drawing.Size(227, 260)
        Me.PanelRepeticoesGruposBSx.TabIndex = 59
        '
        'LinkLabelExemploRepeticoesGB
        '
        Me.LinkLabelExemploRepeticoesGB.AutoSize = True
        Me.LinkLabelExemploRepeticoesGB.Enabled = False
        Me.LinkLabelExemploRepeticoesGB.Location = New System.Drawing.Point(832, 38)
        Me.LinkLabelExemploRepeticoesGB.Name = "LinkLabelExemploRepeticoesGB"
        Me.LinkLabelExemploRepeticoesGB.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabelExemploRepeticoesGB.TabIndex = 58
        Me.LinkLabelExemploRepeticoesGB.TabStop = True
        Me.LinkLabelExemploRepeticoesGB.Text = "Exemplo"
        '
        'PanelNumSorteioRepeticoesGB
        '
        Me.PanelNumSorteioRepeticoesGB.Controls.Add(Me.NUDsorteioDeReferenciaGB)
        Me.PanelNumSorteioRepeticoesGB.Controls.Add(Me.Label48)
        Me.PanelNumSorteioRepeticoesGB.Enabled = False
        Me.PanelNumSorteioRepeticoesGB.Location = New System.Drawing.Point(603, 38)
        Me.PanelNumSorteioRepeticoesGB.Name = "PanelNumSorteioRepeticoesGB"
        Me.PanelNumSorteioRepeticoesGB.Size = New System.Drawing.Size(160, 54)
        Me.PanelNumSorteioRepeticoesGB.TabIndex = 57
        '
        'NUDsorteioDeReferenciaGB
        '
        Me.NUDsorteioDeReferenciaGB.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaGB.Location = New System.Drawing.Point(15, 23)
        Me.NUDsorteioDeReferenciaGB.Name = "NUDsorteioDeReferenciaGB"
        Me.NUDsorteioDeReferenciaGB.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaGB.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(12, 7)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(117, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Concurso de referência"
        '
        'LabelDescrizioneRepeticoesGruposB
        '
        Me.LabelDescrizioneRepeticoesGruposB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoesGruposB.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoesGruposB.Location = New System.Drawing.Point(435, 7)
        Me.LabelDescrizioneRepeticoesGruposB.Name = "LabelDescrizioneRepeticoesGruposB"
        Me.LabelDescrizioneRepeticoesGruposB.Size = New System.Drawing.Size(456, 23)
        Me.LabelDescrizioneRepeticoesGruposB.TabIndex = 55
        Me.LabelDescrizioneRepeticoesGruposB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(10, 10)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(276, 14)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "Repetições de dezenas em grupos de 5 dezenas"
        '
        'TPR_LinhasColunas
        '
        Me.TPR_LinhasColunas.Controls.Add(PanelRepeticoesLcGeral)
        Me.TPR_LinhasColunas.Location = New System.Drawing.Point(4, 22)
        Me.TPR_LinhasColunas.Name = "TPR_LinhasColunas"
        Me.TPR_LinhasColunas.Size = New System.Drawing.Size(900, 459)
        Me.TPR_LinhasColunas.TabIndex = 4
        Me.TPR_LinhasColunas.Text = "Linhas/Colunas"
        Me.TPR_LinhasColunas.UseVisualStyleBackColor = True
        '
        'PanelRepeticoesLcGeral
        '
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.LLexemploRepLC)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.Label95)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.Label88)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.Label87)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.PanelRepeticoesC)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.PanelNumSorteioRepeticoesLC)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.PanelRepeticoesL)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.Label50)
        Me.PanelRepeticoesLcGeral.Controls.Add(Me.LabelDescrizioneRepeticoesLC)
        Me.PanelRepeticoesLcGeral.Location = New System.Drawing.Point(3, 4)
        Me.PanelRepeticoesLcGeral.Name = "PanelRepeticoesLcGeral"
        Me.PanelRepeticoesLcGeral.Size = New System.Drawing.Size(894, 452)
        Me.PanelRepeticoesLcGeral.TabIndex = 0
        '
        'LLexemploRepLC
        '
        Me.LLexemploRepLC.AutoSize = True
        Me.LLexemploRepLC.Enabled = False
        Me.LLexemploRepLC.Location = New System.Drawing.Point(570, 185)
        Me.LLexemploRepLC.Name = "LLexemploRepLC"
        Me.LLexemploRepLC.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploRepLC.TabIndex = 81
        Me.LLexemploRepLC.TabStop = True
        Me.LLexemploRepLC.Text = "Exemplo"
        '
        'Label95
        '
        Me.Label95.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Gray
        Me.Label95.Location = New System.Drawing.Point(3, 440)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(44, 12)
        Me.Label95.TabIndex = 80
        Me.Label95.Text = "By Rafael"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(30, 52)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(504, 34)
        Me.Label88.TabIndex = 59
        Me.Label88.Text = "Repetições de linhas ou colunas com a mesma quantidade de dezenas, em comparação " & _
    "com o ultimo concurso ou com um concurso de referência."
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(122, 321)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(108, 14)
        Me.Label87.TabIndex = 58
        Me.Label87.Text = "Colunas repetidas"
        '
        'PanelRepeticoesC
        '
        Me.PanelRepeticoesC.AutoSize = True
        Me.PanelRepeticoesC.Location = New System.Drawing.Point(125, 350)
        Me.PanelRepeticoesC.Name = "PanelRepeticoesC"
        Me.PanelRepeticoesC.Size = New System.Drawing.Size(240, 65)
        Me.PanelRepeticoesC.TabIndex = 57
        '
        'PanelNumSorteioRepeticoesLC
        '
        Me.PanelNumSorteioRepeticoesLC.Controls.Add(Me.NUDsorteioDeReferenciaLC)
        Me.PanelNumSorteioRepeticoesLC.Controls.Add(Me.Label86)
        Me.PanelNumSorteioRepeticoesLC.Enabled = False
        Me.PanelNumSorteioRepeticoesLC.Location = New System.Drawing.Point(556, 91)
        Me.PanelNumSorteioRepeticoesLC.Name = "PanelNumSorteioRepeticoesLC"
        Me.PanelNumSorteioRepeticoesLC.Size = New System.Drawing.Size(160, 51)
        Me.PanelNumSorteioRepeticoesLC.TabIndex = 56
        '
        'NUDsorteioDeReferenciaLC
        '
        Me.NUDsorteioDeReferenciaLC.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaLC.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferenciaLC.Name = "NUDsorteioDeReferenciaLC"
        Me.NUDsorteioDeReferenciaLC.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaLC.TabIndex = 1
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(11, 4)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(117, 13)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Concurso de referência"
        '
        'PanelRepeticoesL
        '
        Me.PanelRepeticoesL.AutoSize = True
        Me.PanelRepeticoesL.Location = New System.Drawing.Point(125, 231)
        Me.PanelRepeticoesL.Name = "PanelRepeticoesL"
        Me.PanelRepeticoesL.Size = New System.Drawing.Size(240, 65)
        Me.PanelRepeticoesL.TabIndex = 53
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(122, 201)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 14)
        Me.Label50.TabIndex = 52
        Me.Label50.Text = "Linhas repetidas"
        '
        'LabelDescrizioneRepeticoesLC
        '
        Me.LabelDescrizioneRepeticoesLC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoesLC.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoesLC.Location = New System.Drawing.Point(178, 5)
        Me.LabelDescrizioneRepeticoesLC.Name = "LabelDescrizioneRepeticoesLC"
        Me.LabelDescrizioneRepeticoesLC.Size = New System.Drawing.Size(713, 23)
        Me.LabelDescrizioneRepeticoesLC.TabIndex = 50
        Me.LabelDescrizioneRepeticoesLC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TPR_Diferencas
        '
        Me.TPR_Diferencas.Controls.Add(PanelRepeticoesSomaDiffGeral)
        Me.TPR_Diferencas.Location = New System.Drawing.Point(4, 22)
        Me.TPR_Diferencas.Name = "TPR_Diferencas"
        Me.TPR_Diferencas.Size = New System.Drawing.Size(900, 459)
        Me.TPR_Diferencas.TabIndex = 7
        Me.TPR_Diferencas.Text = "Diferenças"
        Me.TPR_Diferencas.UseVisualStyleBackColor = True
        '
        'PanelRepeticoesSomaDiffGeral
        '
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.Panel14)
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.LLLimparRepeticoesSomaDiff)
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.LLexemploRepeticoesSomaDiff)
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.LabelDescrizioneRepeticoesSomaDiff)
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.PanelNumSorteioRepeticoesSomaDiff)
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.PanelRepeticoesSomaDiff)
        Me.PanelRepeticoesSomaDiffGeral.Controls.Add(Me.Label164)
        Me.PanelRepeticoesSomaDiffGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelRepeticoesSomaDiffGeral.Name = "PanelRepeticoesSomaDiffGeral"
        Me.PanelRepeticoesSomaDiffGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelRepeticoesSomaDiffGeral.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Label166)
        Me.Panel14.Controls.Add(Me.Label167)
        Me.Panel14.Controls.Add(Me.Label168)
        Me.Panel14.Location = New System.Drawing.Point(485, 39)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(322, 50)
        Me.Panel14.TabIndex = 68
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(3, 2)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(301, 13)
        Me.Label166.TabIndex = 51
        Me.Label166.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(3, 33)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(293, 13)
        Me.Label167.TabIndex = 53
        Me.Label167.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(3, 18)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(300, 13)
        Me.Label168.TabIndex = 52
        Me.Label168.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'LLLimparRepeticoesSomaDiff
        '
        Me.LLLimparRepeticoesSomaDiff.AutoSize = True
        Me.LLLimparRepeticoesSomaDiff.Location = New System.Drawing.Point(833, 42)
        Me.LLLimparRepeticoesSomaDiff.Name = "LLLimparRepeticoesSomaDiff"
        Me.LLLimparRepeticoesSomaDiff.Size = New System.Drawing.Size(38, 13)
        Me.LLLimparRepeticoesSomaDiff.TabIndex = 67
        Me.LLLimparRepeticoesSomaDiff.TabStop = True
        Me.LLLimparRepeticoesSomaDiff.Text = "Limpar"
        '
        'LLexemploRepeticoesSomaDiff
        '
        Me.LLexemploRepeticoesSomaDiff.AutoSize = True
        Me.LLexemploRepeticoesSomaDiff.Enabled = False
        Me.LLexemploRepeticoesSomaDiff.Location = New System.Drawing.Point(833, 68)
        Me.LLexemploRepeticoesSomaDiff.Name = "LLexemploRepeticoesSomaDiff"
        Me.LLexemploRepeticoesSomaDiff.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploRepeticoesSomaDiff.TabIndex = 66
        Me.LLexemploRepeticoesSomaDiff.TabStop = True
        Me.LLexemploRepeticoesSomaDiff.Text = "Exemplo"
        '
        'LabelDescrizioneRepeticoesSomaDiff
        '
        Me.LabelDescrizioneRepeticoesSomaDiff.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRepeticoesSomaDiff.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRepeticoesSomaDiff.Location = New System.Drawing.Point(399, 9)
        Me.LabelDescrizioneRepeticoesSomaDiff.Name = "LabelDescrizioneRepeticoesSomaDiff"
        Me.LabelDescrizioneRepeticoesSomaDiff.Size = New System.Drawing.Size(481, 23)
        Me.LabelDescrizioneRepeticoesSomaDiff.TabIndex = 57
        Me.LabelDescrizioneRepeticoesSomaDiff.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelNumSorteioRepeticoesSomaDiff
        '
        Me.PanelNumSorteioRepeticoesSomaDiff.Controls.Add(Me.NUDsorteioDeReferenciaSomaDiff)
        Me.PanelNumSorteioRepeticoesSomaDiff.Controls.Add(Me.Label165)
        Me.PanelNumSorteioRepeticoesSomaDiff.Enabled = False
        Me.PanelNumSorteioRepeticoesSomaDiff.Location = New System.Drawing.Point(27, 41)
        Me.PanelNumSorteioRepeticoesSomaDiff.Name = "PanelNumSorteioRepeticoesSomaDiff"
        Me.PanelNumSorteioRepeticoesSomaDiff.Size = New System.Drawing.Size(140, 51)
        Me.PanelNumSorteioRepeticoesSomaDiff.TabIndex = 56
        '
        'NUDsorteioDeReferenciaSomaDiff
        '
        Me.NUDsorteioDeReferenciaSomaDiff.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaSomaDiff.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferenciaSomaDiff.Name = "NUDsorteioDeReferenciaSomaDiff"
        Me.NUDsorteioDeReferenciaSomaDiff.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaSomaDiff.TabIndex = 1
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(11, 4)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(117, 13)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "Concurso de referência"
        '
        'PanelRepeticoesSomaDiff
        '
        Me.PanelRepeticoesSomaDiff.AutoSize = True
        Me.PanelRepeticoesSomaDiff.Location = New System.Drawing.Point(15, 95)
        Me.PanelRepeticoesSomaDiff.Name = "PanelRepeticoesSomaDiff"
        Me.PanelRepeticoesSomaDiff.Size = New System.Drawing.Size(865, 344)
        Me.PanelRepeticoesSomaDiff.TabIndex = 1
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(12, 13)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(186, 13)
        Me.Label164.TabIndex = 0
        Me.Label164.Text = "Repetições das somas das diferenças"
        '
        'TabPageCSN
        '
        Me.TabPageCSN.Controls.Add(PanelCSNGeral)
        Me.TabPageCSN.Location = New System.Drawing.Point(4, 40)
        Me.TabPageCSN.Name = "TabPageCSN"
        Me.TabPageCSN.Size = New System.Drawing.Size(914, 495)
        Me.TabPageCSN.TabIndex = 18
        Me.TabPageCSN.Text = "CSN"
        Me.TabPageCSN.UseVisualStyleBackColor = True
        '
        'PanelCSNGeral
        '
        Me.PanelCSNGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCSNGeral.Controls.Add(Me.Panel7)
        Me.PanelCSNGeral.Controls.Add(Me.PanelCsnBasso)
        Me.PanelCSNGeral.Controls.Add(Me.Label96)
        Me.PanelCSNGeral.Controls.Add(Me.PanelCsnAlto)
        Me.PanelCSNGeral.Controls.Add(Me.LabelDescrizioneCSN)
        Me.PanelCSNGeral.Controls.Add(Me.LLCsnAtualizarEstatistica)
        Me.PanelCSNGeral.Controls.Add(Me.Label94)
        Me.PanelCSNGeral.Controls.Add(Me.PanelCSNCriarBancoDados)
        Me.PanelCSNGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelCSNGeral.Name = "PanelCSNGeral"
        Me.PanelCSNGeral.Size = New System.Drawing.Size(908, 489)
        Me.PanelCSNGeral.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.Label110)
        Me.Panel7.Controls.Add(Me.Label109)
        Me.Panel7.Controls.Add(Me.NUDcsnFim)
        Me.Panel7.Controls.Add(Me.NUDcsnIn)
        Me.Panel7.Controls.Add(Me.Label97)
        Me.Panel7.Location = New System.Drawing.Point(662, 111)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(128, 146)
        Me.Panel7.TabIndex = 100
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(3, 103)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(109, 27)
        Me.Label110.TabIndex = 107
        Me.Label110.Text = "Serve apenas para a estatística do filtro"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(29, 5)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(79, 13)
        Me.Label109.TabIndex = 103
        Me.Label109.Text = "Concurso inicio"
        '
        'NUDcsnFim
        '
        Me.NUDcsnFim.Enabled = False
        Me.NUDcsnFim.Location = New System.Drawing.Point(32, 73)
        Me.NUDcsnFim.Name = "NUDcsnFim"
        Me.NUDcsnFim.Size = New System.Drawing.Size(76, 20)
        Me.NUDcsnFim.TabIndex = 106
        '
        'NUDcsnIn
        '
        Me.NUDcsnIn.Enabled = False
        Me.NUDcsnIn.Location = New System.Drawing.Point(32, 22)
        Me.NUDcsnIn.Name = "NUDcsnIn"
        Me.NUDcsnIn.Size = New System.Drawing.Size(76, 20)
        Me.NUDcsnIn.TabIndex = 104
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(29, 57)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(68, 13)
        Me.Label97.TabIndex = 105
        Me.Label97.Text = "Concurso fim"
        '
        'PanelCsnBasso
        '
        Me.PanelCsnBasso.AutoSize = True
        Me.PanelCsnBasso.Controls.Add(Me.Label108)
        Me.PanelCsnBasso.Location = New System.Drawing.Point(12, 272)
        Me.PanelCsnBasso.Name = "PanelCsnBasso"
        Me.PanelCsnBasso.Size = New System.Drawing.Size(778, 181)
        Me.PanelCsnBasso.TabIndex = 86
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.NavajoWhite
        Me.Label108.Location = New System.Drawing.Point(5, 5)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(729, 20)
        Me.Label108.TabIndex = 99
        Me.Label108.Text = "Filtro por grupos com índices determinados"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(9, 9)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(764, 41)
        Me.Label96.TabIndex = 85
        Me.Label96.Text = resources.GetString("Label96.Text")
        '
        'PanelCsnAlto
        '
        Me.PanelCsnAlto.Controls.Add(Me.LabelCsnEst3)
        Me.PanelCsnAlto.Controls.Add(Me.LabelCsnEst2)
        Me.PanelCsnAlto.Controls.Add(Me.LabelCsnEst1)
        Me.PanelCsnAlto.Controls.Add(Me.Label107)
        Me.PanelCsnAlto.Controls.Add(Me.LLCsnLimpar)
        Me.PanelCsnAlto.Controls.Add(Me.TextBoxCsnG3Sup)
        Me.PanelCsnAlto.Controls.Add(Me.Label104)
        Me.PanelCsnAlto.Controls.Add(Me.Label105)
        Me.PanelCsnAlto.Controls.Add(Me.TextBoxCsnG3Inf)
        Me.PanelCsnAlto.Controls.Add(Me.Label106)
        Me.PanelCsnAlto.Controls.Add(Me.TextBoxCsnG2Sup)
        Me.PanelCsnAlto.Controls.Add(Me.Label101)
        Me.PanelCsnAlto.Controls.Add(Me.Label102)
        Me.PanelCsnAlto.Controls.Add(Me.TextBoxCsnG2Inf)
        Me.PanelCsnAlto.Controls.Add(Me.Label103)
        Me.PanelCsnAlto.Controls.Add(Me.TextBoxCsnG1Sup)
        Me.PanelCsnAlto.Controls.Add(Me.Label100)
        Me.PanelCsnAlto.Controls.Add(Me.Label99)
        Me.PanelCsnAlto.Controls.Add(Me.TextBoxCsnG1Inf)
        Me.PanelCsnAlto.Controls.Add(Me.Label98)
        Me.PanelCsnAlto.Location = New System.Drawing.Point(12, 106)
        Me.PanelCsnAlto.Name = "PanelCsnAlto"
        Me.PanelCsnAlto.Size = New System.Drawing.Size(606, 160)
        Me.PanelCsnAlto.TabIndex = 84
        '
        'LabelCsnEst3
        '
        Me.LabelCsnEst3.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelCsnEst3.Location = New System.Drawing.Point(426, 35)
        Me.LabelCsnEst3.Name = "LabelCsnEst3"
        Me.LabelCsnEst3.Size = New System.Drawing.Size(60, 23)
        Me.LabelCsnEst3.TabIndex = 101
        Me.LabelCsnEst3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCsnEst2
        '
        Me.LabelCsnEst2.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelCsnEst2.Location = New System.Drawing.Point(249, 35)
        Me.LabelCsnEst2.Name = "LabelCsnEst2"
        Me.LabelCsnEst2.Size = New System.Drawing.Size(60, 23)
        Me.LabelCsnEst2.TabIndex = 100
        Me.LabelCsnEst2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCsnEst1
        '
        Me.LabelCsnEst1.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelCsnEst1.Location = New System.Drawing.Point(71, 35)
        Me.LabelCsnEst1.Name = "LabelCsnEst1"
        Me.LabelCsnEst1.Size = New System.Drawing.Size(60, 23)
        Me.LabelCsnEst1.TabIndex = 99
        Me.LabelCsnEst1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.NavajoWhite
        Me.Label107.Location = New System.Drawing.Point(5, 5)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(594, 20)
        Me.Label107.TabIndex = 98
        Me.Label107.Text = "Filtro por grupos com índices livres"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LLCsnLimpar
        '
        Me.LLCsnLimpar.AutoSize = True
        Me.LLCsnLimpar.Location = New System.Drawing.Point(561, 30)
        Me.LLCsnLimpar.Name = "LLCsnLimpar"
        Me.LLCsnLimpar.Size = New System.Drawing.Size(38, 13)
        Me.LLCsnLimpar.TabIndex = 97
        Me.LLCsnLimpar.TabStop = True
        Me.LLCsnLimpar.Text = "Limpar"
        '
        'TextBoxCsnG3Sup
        '
        Me.TextBoxCsnG3Sup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCsnG3Sup.Location = New System.Drawing.Point(369, 130)
        Me.TextBoxCsnG3Sup.Name = "TextBoxCsnG3Sup"
        Me.TextBoxCsnG3Sup.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxCsnG3Sup.TabIndex = 96
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(366, 114)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(76, 13)
        Me.Label104.TabIndex = 95
        Me.Label104.Text = "Índice superior"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(360, 40)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(52, 13)
        Me.Label105.TabIndex = 94
        Me.Label105.Text = "Grupo 3"
        '
        'TextBoxCsnG3Inf
        '
        Me.TextBoxCsnG3Inf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCsnG3Inf.Location = New System.Drawing.Point(369, 79)
        Me.TextBoxCsnG3Inf.Name = "TextBoxCsnG3Inf"
        Me.TextBoxCsnG3Inf.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxCsnG3Inf.TabIndex = 93
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(366, 63)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(70, 13)
        Me.Label106.TabIndex = 92
        Me.Label106.Text = "Índice inferior"
        '
        'TextBoxCsnG2Sup
        '
        Me.TextBoxCsnG2Sup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCsnG2Sup.Location = New System.Drawing.Point(192, 130)
        Me.TextBoxCsnG2Sup.Name = "TextBoxCsnG2Sup"
        Me.TextBoxCsnG2Sup.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxCsnG2Sup.TabIndex = 91
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(189, 114)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(76, 13)
        Me.Label101.TabIndex = 90
        Me.Label101.Text = "Índice superior"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(183, 40)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(52, 13)
        Me.Label102.TabIndex = 89
        Me.Label102.Text = "Grupo 2"
        '
        'TextBoxCsnG2Inf
        '
        Me.TextBoxCsnG2Inf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCsnG2Inf.Location = New System.Drawing.Point(192, 79)
        Me.TextBoxCsnG2Inf.Name = "TextBoxCsnG2Inf"
        Me.TextBoxCsnG2Inf.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxCsnG2Inf.TabIndex = 88
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(189, 63)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(70, 13)
        Me.Label103.TabIndex = 87
        Me.Label103.Text = "Índice inferior"
        '
        'TextBoxCsnG1Sup
        '
        Me.TextBoxCsnG1Sup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCsnG1Sup.Location = New System.Drawing.Point(14, 130)
        Me.TextBoxCsnG1Sup.Name = "TextBoxCsnG1Sup"
        Me.TextBoxCsnG1Sup.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxCsnG1Sup.TabIndex = 86
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(11, 114)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(76, 13)
        Me.Label100.TabIndex = 85
        Me.Label100.Text = "Índice superior"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(5, 40)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(52, 13)
        Me.Label99.TabIndex = 84
        Me.Label99.Text = "Grupo 1"
        '
        'TextBoxCsnG1Inf
        '
        Me.TextBoxCsnG1Inf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCsnG1Inf.Location = New System.Drawing.Point(14, 79)
        Me.TextBoxCsnG1Inf.Name = "TextBoxCsnG1Inf"
        Me.TextBoxCsnG1Inf.Size = New System.Drawing.Size(117, 23)
        Me.TextBoxCsnG1Inf.TabIndex = 83
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(11, 63)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(70, 13)
        Me.Label98.TabIndex = 82
        Me.Label98.Text = "Índice inferior"
        '
        'LabelDescrizioneCSN
        '
        Me.LabelDescrizioneCSN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneCSN.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneCSN.Location = New System.Drawing.Point(378, 58)
        Me.LabelDescrizioneCSN.Name = "LabelDescrizioneCSN"
        Me.LabelDescrizioneCSN.Size = New System.Drawing.Size(515, 23)
        Me.LabelDescrizioneCSN.TabIndex = 81
        Me.LabelDescrizioneCSN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LLCsnAtualizarEstatistica
        '
        Me.LLCsnAtualizarEstatistica.AutoSize = True
        Me.LLCsnAtualizarEstatistica.Enabled = False
        Me.LLCsnAtualizarEstatistica.Location = New System.Drawing.Point(691, 87)
        Me.LLCsnAtualizarEstatistica.Name = "LLCsnAtualizarEstatistica"
        Me.LLCsnAtualizarEstatistica.Size = New System.Drawing.Size(99, 13)
        Me.LLCsnAtualizarEstatistica.TabIndex = 102
        Me.LLCsnAtualizarEstatistica.TabStop = True
        Me.LLCsnAtualizarEstatistica.Text = "Atualizar estatística"
        '
        'Label94
        '
        Me.Label94.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Gray
        Me.Label94.Location = New System.Drawing.Point(3, 471)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(44, 12)
        Me.Label94.TabIndex = 79
        Me.Label94.Text = "By Rafael"
        '
        'PanelCSNCriarBancoDados
        '
        Me.PanelCSNCriarBancoDados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCSNCriarBancoDados.BackColor = System.Drawing.Color.Yellow
        Me.PanelCSNCriarBancoDados.Controls.Add(Me.ButtonCriarCSN)
        Me.PanelCSNCriarBancoDados.Controls.Add(Me.Label92)
        Me.PanelCSNCriarBancoDados.Location = New System.Drawing.Point(53, 456)
        Me.PanelCSNCriarBancoDados.Name = "PanelCSNCriarBancoDados"
        Me.PanelCSNCriarBancoDados.Size = New System.Drawing.Size(730, 30)
        Me.PanelCSNCriarBancoDados.TabIndex = 0
        Me.PanelCSNCriarBancoDados.Visible = False
        '
        'ButtonCriarCSN
        '
        Me.ButtonCriarCSN.Location = New System.Drawing.Point(540, 3)
        Me.ButtonCriarCSN.Name = "ButtonCriarCSN"
        Me.ButtonCriarCSN.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCriarCSN.TabIndex = 2
        Me.ButtonCriarCSN.Text = "Ok"
        Me.ButtonCriarCSN.UseVisualStyleBackColor = True
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(11, 8)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(523, 13)
        Me.Label92.TabIndex = 1
        Me.Label92.Text = "O banco de dados para o utilizo do filtro CSN não foi encontrado. Clicar no botão " & _
    "ao lado para criar o arquivo!"
        '
        'TabPageNovesFora
        '
        Me.TabPageNovesFora.Controls.Add(PanelNovesForaGeral)
        Me.TabPageNovesFora.Location = New System.Drawing.Point(4, 40)
        Me.TabPageNovesFora.Name = "TabPageNovesFora"
        Me.TabPageNovesFora.Size = New System.Drawing.Size(914, 495)
        Me.TabPageNovesFora.TabIndex = 19
        Me.TabPageNovesFora.Text = "Noves fora"
        Me.TabPageNovesFora.UseVisualStyleBackColor = True
        '
        'PanelNovesForaGeral
        '
        Me.PanelNovesForaGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelNovesForaGeral.Controls.Add(Me.GbFiltroEstNovefora)
        Me.PanelNovesForaGeral.Controls.Add(Me.Label114)
        Me.PanelNovesForaGeral.Controls.Add(Me.PanelNovesFora)
        Me.PanelNovesForaGeral.Controls.Add(Me.Label113)
    End Sub

End Class
