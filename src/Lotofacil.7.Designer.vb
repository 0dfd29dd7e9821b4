Partial Class Lotofacil
    Inherits System.Windows.Forms.Form

    'NOTE: Il codice qui sotto è richiesto dal Progettazione Windows Form
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.LabelDescrizioneQuadrantes_Quantidade)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.PanelQuadrantesFiltro)
        Me.PanelQuadrantes_QuantidadeGeral.Controls.Add(Me.PanelQuadrantesNumeros)
        Me.PanelQuadrantes_QuantidadeGeral.Location = New System.Drawing.Point(6, 7)
        Me.PanelQuadrantes_QuantidadeGeral.Name = "PanelQuadrantes_QuantidadeGeral"
        Me.PanelQuadrantes_QuantidadeGeral.Size = New System.Drawing.Size(891, 446)
        Me.PanelQuadrantes_QuantidadeGeral.TabIndex = 0
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(558, 53)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(161, 13)
        Me.Label133.TabIndex = 97
        Me.Label133.Text = "Posição das dezenas no volante"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(259, 102)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(187, 13)
        Me.Label132.TabIndex = 96
        Me.Label132.Text = "Tabela quadrantes de quatro dezenas"
        '
        'PanelConcursosQuadrantes_Q
        '
        Me.PanelConcursosQuadrantes_Q.Controls.Add(Me.NudConcursoQuadrantes_Q)
        Me.PanelConcursosQuadrantes_Q.Controls.Add(Me.Label130)
        Me.PanelConcursosQuadrantes_Q.Enabled = False
        Me.PanelConcursosQuadrantes_Q.Location = New System.Drawing.Point(783, 41)
        Me.PanelConcursosQuadrantes_Q.Name = "PanelConcursosQuadrantes_Q"
        Me.PanelConcursosQuadrantes_Q.Size = New System.Drawing.Size(83, 47)
        Me.PanelConcursosQuadrantes_Q.TabIndex = 95
        '
        'NudConcursoQuadrantes_Q
        '
        Me.NudConcursoQuadrantes_Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudConcursoQuadrantes_Q.Location = New System.Drawing.Point(3, 20)
        Me.NudConcursoQuadrantes_Q.Name = "NudConcursoQuadrantes_Q"
        Me.NudConcursoQuadrantes_Q.Size = New System.Drawing.Size(73, 23)
        Me.NudConcursoQuadrantes_Q.TabIndex = 1
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(3, 4)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(52, 13)
        Me.Label130.TabIndex = 0
        Me.Label130.Text = "Concurso"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(48, 350)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(133, 13)
        Me.Label32.TabIndex = 94
        Me.Label32.Text = "Quantidade de quadrantes"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(22, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(347, 90)
        Me.Label30.TabIndex = 93
        Me.Label30.Text = resources.GetString("Label30.Text")
        '
        'PbQuadrantes
        '
        Me.PbQuadrantes.Location = New System.Drawing.Point(561, 69)
        Me.PbQuadrantes.Name = "PbQuadrantes"
        Me.PbQuadrantes.Size = New System.Drawing.Size(136, 300)
        Me.PbQuadrantes.TabIndex = 92
        Me.PbQuadrantes.TabStop = False
        '
        'LabelDescrizioneQuadrantes_Quantidade
        '
        Me.LabelDescrizioneQuadrantes_Quantidade.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneQuadrantes_Quantidade.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneQuadrantes_Quantidade.Location = New System.Drawing.Point(503, 8)
        Me.LabelDescrizioneQuadrantes_Quantidade.Name = "LabelDescrizioneQuadrantes_Quantidade"
        Me.LabelDescrizioneQuadrantes_Quantidade.Size = New System.Drawing.Size(385, 23)
        Me.LabelDescrizioneQuadrantes_Quantidade.TabIndex = 91
        Me.LabelDescrizioneQuadrantes_Quantidade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelQuadrantesFiltro
        '
        Me.PanelQuadrantesFiltro.AutoSize = True
        Me.PanelQuadrantesFiltro.Location = New System.Drawing.Point(40, 366)
        Me.PanelQuadrantesFiltro.Name = "PanelQuadrantesFiltro"
        Me.PanelQuadrantesFiltro.Size = New System.Drawing.Size(200, 50)
        Me.PanelQuadrantesFiltro.TabIndex = 1
        '
        'PanelQuadrantesNumeros
        '
        Me.PanelQuadrantesNumeros.AutoSize = True
        Me.PanelQuadrantesNumeros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelQuadrantesNumeros.Location = New System.Drawing.Point(259, 121)
        Me.PanelQuadrantesNumeros.Name = "PanelQuadrantesNumeros"
        Me.PanelQuadrantesNumeros.Size = New System.Drawing.Size(215, 202)
        Me.PanelQuadrantesNumeros.TabIndex = 0
        '
        'TabPageQuadrantes_Repeticoes
        '
        Me.TabPageQuadrantes_Repeticoes.Controls.Add(Me.PanelQuadrantes_RepeticoesGeral)
        Me.TabPageQuadrantes_Repeticoes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageQuadrantes_Repeticoes.Name = "TabPageQuadrantes_Repeticoes"
        Me.TabPageQuadrantes_Repeticoes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageQuadrantes_Repeticoes.Size = New System.Drawing.Size(900, 459)
        Me.TabPageQuadrantes_Repeticoes.TabIndex = 1
        Me.TabPageQuadrantes_Repeticoes.Text = "Repetições"
        Me.TabPageQuadrantes_Repeticoes.UseVisualStyleBackColor = True
        '
        'PanelQuadrantes_RepeticoesGeral
        '
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.Label138)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.LinkLabelExemploQuadRewpMP)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.Label137)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.PanelQuadrantesFiltro_Repeticoes_MesmaP)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.PanelNumSorteioQuadrantes_Repeticoes)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.Label135)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.PanelQuadrantesFiltro_Repeticoes_QualquerP)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.LabelDescrizioneQuadrantes_Repeticoes)
        Me.PanelQuadrantes_RepeticoesGeral.Controls.Add(Me.Label134)
        Me.PanelQuadrantes_RepeticoesGeral.Location = New System.Drawing.Point(6, 6)
        Me.PanelQuadrantes_RepeticoesGeral.Name = "PanelQuadrantes_RepeticoesGeral"
        Me.PanelQuadrantes_RepeticoesGeral.Size = New System.Drawing.Size(888, 447)
        Me.PanelQuadrantes_RepeticoesGeral.TabIndex = 0
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(18, 13)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(322, 14)
        Me.Label138.TabIndex = 110
        Me.Label138.Text = "Repetições de quadrantes na mesma posição no volante."
        '
        'LinkLabelExemploQuadRewpMP
        '
        Me.LinkLabelExemploQuadRewpMP.AutoSize = True
        Me.LinkLabelExemploQuadRewpMP.Enabled = False
        Me.LinkLabelExemploQuadRewpMP.Location = New System.Drawing.Point(512, 208)
        Me.LinkLabelExemploQuadRewpMP.Name = "LinkLabelExemploQuadRewpMP"
        Me.LinkLabelExemploQuadRewpMP.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabelExemploQuadRewpMP.TabIndex = 101
        Me.LinkLabelExemploQuadRewpMP.TabStop = True
        Me.LinkLabelExemploQuadRewpMP.Text = "Exemplo"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(91, 208)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(270, 13)
        Me.Label137.TabIndex = 100
        Me.Label137.Text = "Quantidade de quadrantes repetidos na mesma posição"
        '
        'PanelQuadrantesFiltro_Repeticoes_MesmaP
        '
        Me.PanelQuadrantesFiltro_Repeticoes_MesmaP.AutoSize = True
        Me.PanelQuadrantesFiltro_Repeticoes_MesmaP.Location = New System.Drawing.Point(84, 236)
        Me.PanelQuadrantesFiltro_Repeticoes_MesmaP.Name = "PanelQuadrantesFiltro_Repeticoes_MesmaP"
        Me.PanelQuadrantesFiltro_Repeticoes_MesmaP.Size = New System.Drawing.Size(200, 50)
        Me.PanelQuadrantesFiltro_Repeticoes_MesmaP.TabIndex = 99
        '
        'PanelNumSorteioQuadrantes_Repeticoes
        '
        Me.PanelNumSorteioQuadrantes_Repeticoes.Controls.Add(Me.NUDsorteioDeReferencia_QuadrantesRep)
        Me.PanelNumSorteioQuadrantes_Repeticoes.Controls.Add(Me.Label136)
        Me.PanelNumSorteioQuadrantes_Repeticoes.Enabled = False
        Me.PanelNumSorteioQuadrantes_Repeticoes.Location = New System.Drawing.Point(551, 117)
        Me.PanelNumSorteioQuadrantes_Repeticoes.Name = "PanelNumSorteioQuadrantes_Repeticoes"
        Me.PanelNumSorteioQuadrantes_Repeticoes.Size = New System.Drawing.Size(160, 51)
        Me.PanelNumSorteioQuadrantes_Repeticoes.TabIndex = 98
        '
        'NUDsorteioDeReferencia_QuadrantesRep
        '
        Me.NUDsorteioDeReferencia_QuadrantesRep.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferencia_QuadrantesRep.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferencia_QuadrantesRep.Name = "NUDsorteioDeReferencia_QuadrantesRep"
        Me.NUDsorteioDeReferencia_QuadrantesRep.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferencia_QuadrantesRep.TabIndex = 1
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(11, 4)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(117, 13)
        Me.Label136.TabIndex = 0
        Me.Label136.Text = "Concurso de referência"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(40, 366)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(280, 13)
        Me.Label135.TabIndex = 97
        Me.Label135.Text = "Quantidade de quadrantes repetidos em qualquer posição"
        Me.Label135.Visible = False
        '
        'PanelQuadrantesFiltro_Repeticoes_QualquerP
        '
        Me.PanelQuadrantesFiltro_Repeticoes_QualquerP.AutoSize = True
        Me.PanelQuadrantesFiltro_Repeticoes_QualquerP.Location = New System.Drawing.Point(33, 394)
        Me.PanelQuadrantesFiltro_Repeticoes_QualquerP.Name = "PanelQuadrantesFiltro_Repeticoes_QualquerP"
        Me.PanelQuadrantesFiltro_Repeticoes_QualquerP.Size = New System.Drawing.Size(200, 50)
        Me.PanelQuadrantesFiltro_Repeticoes_QualquerP.TabIndex = 96
        Me.PanelQuadrantesFiltro_Repeticoes_QualquerP.Visible = False
        '
        'LabelDescrizioneQuadrantes_Repeticoes
        '
        Me.LabelDescrizioneQuadrantes_Repeticoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneQuadrantes_Repeticoes.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneQuadrantes_Repeticoes.Location = New System.Drawing.Point(500, 10)
        Me.LabelDescrizioneQuadrantes_Repeticoes.Name = "LabelDescrizioneQuadrantes_Repeticoes"
        Me.LabelDescrizioneQuadrantes_Repeticoes.Size = New System.Drawing.Size(385, 23)
        Me.LabelDescrizioneQuadrantes_Repeticoes.TabIndex = 95
        Me.LabelDescrizioneQuadrantes_Repeticoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(18, 44)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(745, 59)
        Me.Label134.TabIndex = 94
        Me.Label134.Text = resources.GetString("Label134.Text")
        '
        'TabPageChaves3x5
        '
        Me.TabPageChaves3x5.Controls.Add(Me.PanelGeral3x8)
        Me.TabPageChaves3x5.Location = New System.Drawing.Point(4, 40)
        Me.TabPageChaves3x5.Name = "TabPageChaves3x5"
        Me.TabPageChaves3x5.Size = New System.Drawing.Size(914, 495)
        Me.TabPageChaves3x5.TabIndex = 25
        Me.TabPageChaves3x5.Text = "Grupos 3x8"
        Me.TabPageChaves3x5.UseVisualStyleBackColor = True
        '
        'PanelGeral3x8
        '
        Me.PanelGeral3x8.Controls.Add(Me.LabelContaFiltro3x8)
        Me.PanelGeral3x8.Controls.Add(Me.Label150)
        Me.PanelGeral3x8.Controls.Add(Me.ButtonPersonalizados3x8)
        Me.PanelGeral3x8.Controls.Add(Me.Barra3x8)
        Me.PanelGeral3x8.Controls.Add(Me.ButtonGrupos3x8Novo)
        Me.PanelGeral3x8.Controls.Add(Me.Panel3x8)
        Me.PanelGeral3x8.Location = New System.Drawing.Point(3, 4)
        Me.PanelGeral3x8.Name = "PanelGeral3x8"
        Me.PanelGeral3x8.Size = New System.Drawing.Size(908, 488)
        Me.PanelGeral3x8.TabIndex = 0
        '
        'LabelContaFiltro3x8
        '
        Me.LabelContaFiltro3x8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelContaFiltro3x8.BackColor = System.Drawing.Color.Yellow
        Me.LabelContaFiltro3x8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelContaFiltro3x8.Location = New System.Drawing.Point(839, 41)
        Me.LabelContaFiltro3x8.Name = "LabelContaFiltro3x8"
        Me.LabelContaFiltro3x8.Size = New System.Drawing.Size(63, 25)
        Me.LabelContaFiltro3x8.TabIndex = 77
        Me.LabelContaFiltro3x8.Text = "0"
        Me.LabelContaFiltro3x8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelContaFiltro3x8.Visible = False
        '
        'Label150
        '
        Me.Label150.Location = New System.Drawing.Point(11, 3)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(798, 46)
        Me.Label150.TabIndex = 92
        Me.Label150.Text = resources.GetString("Label150.Text")
        '
        'ButtonPersonalizados3x8
        '
        Me.ButtonPersonalizados3x8.Location = New System.Drawing.Point(112, 51)
        Me.ButtonPersonalizados3x8.Name = "ButtonPersonalizados3x8"
        Me.ButtonPersonalizados3x8.Size = New System.Drawing.Size(84, 23)
        Me.ButtonPersonalizados3x8.TabIndex = 78
        Me.ButtonPersonalizados3x8.Text = "Personalizados"
        Me.ButtonPersonalizados3x8.UseVisualStyleBackColor = True
        '
        'Barra3x8
        '
        Me.Barra3x8.Enabled = False
        Me.Barra3x8.LargeChange = 1
        Me.Barra3x8.Location = New System.Drawing.Point(885, 80)
        Me.Barra3x8.Maximum = 2
        Me.Barra3x8.Minimum = 2
        Me.Barra3x8.Name = "Barra3x8"
        Me.Barra3x8.Size = New System.Drawing.Size(17, 405)
        Me.Barra3x8.TabIndex = 58
        Me.Barra3x8.Value = 2
        '
        'ButtonGrupos3x8Novo
        '
        Me.ButtonGrupos3x8Novo.Location = New System.Drawing.Point(14, 51)
        Me.ButtonGrupos3x8Novo.Name = "ButtonGrupos3x8Novo"
        Me.ButtonGrupos3x8Novo.Size = New System.Drawing.Size(75, 23)
        Me.ButtonGrupos3x8Novo.TabIndex = 1
        Me.ButtonGrupos3x8Novo.Text = "Novo grupo"
        Me.ButtonGrupos3x8Novo.UseVisualStyleBackColor = True
        '
        'Panel3x8
        '
        Me.Panel3x8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3x8.Location = New System.Drawing.Point(3, 80)
        Me.Panel3x8.Name = "Panel3x8"
        Me.Panel3x8.Size = New System.Drawing.Size(879, 405)
        Me.Panel3x8.TabIndex = 0
        '
        'TabPageLimitador
        '
        Me.TabPageLimitador.Controls.Add(Me.PanelLimitadorGeral)
        Me.TabPageLimitador.Location = New System.Drawing.Point(4, 40)
        Me.TabPageLimitador.Name = "TabPageLimitador"
        Me.TabPageLimitador.Size = New System.Drawing.Size(914, 495)
        Me.TabPageLimitador.TabIndex = 26
        Me.TabPageLimitador.Text = "Limitador de filtros"
        Me.TabPageLimitador.UseVisualStyleBackColor = True
        '
        'PanelLimitadorGeral
        '
        Me.PanelLimitadorGeral.Controls.Add(Me.Label53)
        Me.PanelLimitadorGeral.Controls.Add(Me.PanelLimitador)
        Me.PanelLimitadorGeral.Controls.Add(Me.PanelLimitadorOpcoes)
        Me.PanelLimitadorGeral.Controls.Add(Me.LabelDescrizioneLimitador)
        Me.PanelLimitadorGeral.Controls.Add(Me.Label51)
        Me.PanelLimitadorGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelLimitadorGeral.Name = "PanelLimitadorGeral"
        Me.PanelLimitadorGeral.Size = New System.Drawing.Size(908, 489)
        Me.PanelLimitadorGeral.TabIndex = 0
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(45, 48)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(248, 13)
        Me.Label53.TabIndex = 95
        Me.Label53.Text = "Selecionar os filtros para o processamento"
        '
        'PanelLimitador
        '
        Me.PanelLimitador.AutoSize = True
        Me.PanelLimitador.Location = New System.Drawing.Point(280, 74)
        Me.PanelLimitador.Name = "PanelLimitador"
        Me.PanelLimitador.Size = New System.Drawing.Size(263, 114)
        Me.PanelLimitador.TabIndex = 94
        '
        'PanelLimitadorOpcoes
        '
        Me.PanelLimitadorOpcoes.Controls.Add(Me.CbLimitadorSequencias)
        Me.PanelLimitadorOpcoes.Controls.Add(Me.CbLimitadorDuplas)
        Me.PanelLimitadorOpcoes.Controls.Add(Me.Panel9)
        Me.PanelLimitadorOpcoes.Controls.Add(Me.CbLimitadorQuadrantes)
        Me.PanelLimitadorOpcoes.Controls.Add(Me.CbLimitadorNoveFora)
        Me.PanelLimitadorOpcoes.Controls.Add(Me.CbLimitadorPares)
        Me.PanelLimitadorOpcoes.Location = New System.Drawing.Point(48, 74)
        Me.PanelLimitadorOpcoes.Name = "PanelLimitadorOpcoes"
        Me.PanelLimitadorOpcoes.Size = New System.Drawing.Size(192, 310)
        Me.PanelLimitadorOpcoes.TabIndex = 93
        '
        'CbLimitadorSequencias
        '
        Me.CbLimitadorSequencias.AutoSize = True
        Me.CbLimitadorSequencias.Checked = True
        Me.CbLimitadorSequencias.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorSequencias.Location = New System.Drawing.Point(5, 241)
        Me.CbLimitadorSequencias.Name = "CbLimitadorSequencias"
        Me.CbLimitadorSequencias.Size = New System.Drawing.Size(151, 17)
        Me.CbLimitadorSequencias.TabIndex = 7
        Me.CbLimitadorSequencias.Text = "Consecutivas/Sequências"
        Me.CbLimitadorSequencias.UseVisualStyleBackColor = True
        '
        'CbLimitadorDuplas
        '
        Me.CbLimitadorDuplas.AutoSize = True
        Me.CbLimitadorDuplas.Checked = True
        Me.CbLimitadorDuplas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorDuplas.Location = New System.Drawing.Point(5, 215)
        Me.CbLimitadorDuplas.Name = "CbLimitadorDuplas"
        Me.CbLimitadorDuplas.Size = New System.Drawing.Size(128, 17)
        Me.CbLimitadorDuplas.TabIndex = 6
        Me.CbLimitadorDuplas.Text = "Consecutivas/Duplas"
        Me.CbLimitadorDuplas.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Panel9.Controls.Add(Me.PanelSorteioDereferenciaLimitador)
        Me.Panel9.Controls.Add(Me.CbLimitadorRep1)
        Me.Panel9.Controls.Add(Me.CbLimitadorRep2)
        Me.Panel9.Location = New System.Drawing.Point(5, 94)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(177, 105)
        Me.Panel9.TabIndex = 5
        '
        'PanelSorteioDereferenciaLimitador
        '
        Me.PanelSorteioDereferenciaLimitador.Controls.Add(Me.NUDsorteioDeReferenciaLimitador)
        Me.PanelSorteioDereferenciaLimitador.Controls.Add(Me.Label78)
        Me.PanelSorteioDereferenciaLimitador.Enabled = False
        Me.PanelSorteioDereferenciaLimitador.Location = New System.Drawing.Point(3, 49)
        Me.PanelSorteioDereferenciaLimitador.Name = "PanelSorteioDereferenciaLimitador"
        Me.PanelSorteioDereferenciaLimitador.Size = New System.Drawing.Size(160, 51)
        Me.PanelSorteioDereferenciaLimitador.TabIndex = 56
        '
        'NUDsorteioDeReferenciaLimitador
        '
        Me.NUDsorteioDeReferenciaLimitador.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteioDeReferenciaLimitador.Location = New System.Drawing.Point(14, 20)
        Me.NUDsorteioDeReferenciaLimitador.Name = "NUDsorteioDeReferenciaLimitador"
        Me.NUDsorteioDeReferenciaLimitador.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteioDeReferenciaLimitador.TabIndex = 1
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(11, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(117, 13)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Concurso de referência"
        '
        'CbLimitadorRep1
        '
        Me.CbLimitadorRep1.AutoSize = True
        Me.CbLimitadorRep1.Checked = True
        Me.CbLimitadorRep1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorRep1.Location = New System.Drawing.Point(3, 3)
        Me.CbLimitadorRep1.Name = "CbLimitadorRep1"
        Me.CbLimitadorRep1.Size = New System.Drawing.Size(169, 17)
        Me.CbLimitadorRep1.TabIndex = 1
        Me.CbLimitadorRep1.Text = "Repetições: Qualquer posição"
        Me.CbLimitadorRep1.UseVisualStyleBackColor = True
        '
        'CbLimitadorRep2
        '
        Me.CbLimitadorRep2.AutoSize = True
        Me.CbLimitadorRep2.Checked = True
        Me.CbLimitadorRep2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorRep2.Location = New System.Drawing.Point(3, 26)
        Me.CbLimitadorRep2.Name = "CbLimitadorRep2"
        Me.CbLimitadorRep2.Size = New System.Drawing.Size(160, 17)
        Me.CbLimitadorRep2.TabIndex = 2
        Me.CbLimitadorRep2.Text = "Repetições: Mesma posição"
        Me.CbLimitadorRep2.UseVisualStyleBackColor = True
        '
        'CbLimitadorQuadrantes
        '
        Me.CbLimitadorQuadrantes.AutoSize = True
        Me.CbLimitadorQuadrantes.Checked = True
        Me.CbLimitadorQuadrantes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorQuadrantes.Location = New System.Drawing.Point(5, 60)
        Me.CbLimitadorQuadrantes.Name = "CbLimitadorQuadrantes"
        Me.CbLimitadorQuadrantes.Size = New System.Drawing.Size(81, 17)
        Me.CbLimitadorQuadrantes.TabIndex = 4
        Me.CbLimitadorQuadrantes.Text = "Quadrantes"
        Me.CbLimitadorQuadrantes.UseVisualStyleBackColor = True
        '
        'CbLimitadorNoveFora
        '
        Me.CbLimitadorNoveFora.AutoSize = True
        Me.CbLimitadorNoveFora.Checked = True
        Me.CbLimitadorNoveFora.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorNoveFora.Location = New System.Drawing.Point(5, 31)
        Me.CbLimitadorNoveFora.Name = "CbLimitadorNoveFora"
        Me.CbLimitadorNoveFora.Size = New System.Drawing.Size(76, 17)
        Me.CbLimitadorNoveFora.TabIndex = 3
        Me.CbLimitadorNoveFora.Text = "Nove Fora"
        Me.CbLimitadorNoveFora.UseVisualStyleBackColor = True
        '
        'CbLimitadorPares
        '
        Me.CbLimitadorPares.AutoSize = True
        Me.CbLimitadorPares.Checked = True
        Me.CbLimitadorPares.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbLimitadorPares.Location = New System.Drawing.Point(5, 5)
        Me.CbLimitadorPares.Name = "CbLimitadorPares"
        Me.CbLimitadorPares.Size = New System.Drawing.Size(53, 17)
        Me.CbLimitadorPares.TabIndex = 0
        Me.CbLimitadorPares.Text = "Pares"
        Me.CbLimitadorPares.UseVisualStyleBackColor = True
        '
        'LabelDescrizioneLimitador
        '
        Me.LabelDescrizioneLimitador.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneLimitador.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneLimitador.Location = New System.Drawing.Point(594, 4)
        Me.LabelDescrizioneLimitador.Name = "LabelDescrizioneLimitador"
        Me.LabelDescrizioneLimitador.Size = New System.Drawing.Size(311, 23)
        Me.LabelDescrizioneLimitador.TabIndex = 92
        Me.LabelDescrizioneLimitador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(14, 9)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(354, 27)
        Me.Label51.TabIndex = 91
        Me.Label51.Text = "O filtro ""Limitador"" faz a soma dos resultados dos filtros listados abaixo."
        '
        'TabPageNaipes
        '
        Me.TabPageNaipes.Controls.Add(Me.TabControlNaipes)
        Me.TabPageNaipes.Location = New System.Drawing.Point(4, 40)
        Me.TabPageNaipes.Name = "TabPageNaipes"
        Me.TabPageNaipes.Size = New System.Drawing.Size(914, 495)
        Me.TabPageNaipes.TabIndex = 30
        Me.TabPageNaipes.Text = "Naipes"
        Me.TabPageNaipes.UseVisualStyleBackColor = True
        '
        'TabControlNaipes
        '
        Me.TabControlNaipes.Controls.Add(Me.TabControlNaipes_TabPageGrupos)
        Me.TabControlNaipes.Controls.Add(Me.TabControlNaipes_TabPageColunas)
        Me.TabControlNaipes.Location = New System.Drawing.Point(6, 7)
        Me.TabControlNaipes.Name = "TabControlNaipes"
        Me.TabControlNaipes.SelectedIndex = 0
        Me.TabControlNaipes.Size = New System.Drawing.Size(908, 485)
        Me.TabControlNaipes.TabIndex = 1
        '
        'TabControlNaipes_TabPageGrupos
        '
        Me.TabControlNaipes_TabPageGrupos.Controls.Add(Me.PanelNaipesGeral)
        Me.TabControlNaipes_TabPageGrupos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlNaipes_TabPageGrupos.Name = "TabControlNaipes_TabPageGrupos"
        Me.TabControlNaipes_TabPageGrupos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlNaipes_TabPageGrupos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlNaipes_TabPageGrupos.TabIndex = 0
        Me.TabControlNaipes_TabPageGrupos.Text = "Grupos Naipes"
        Me.TabControlNaipes_TabPageGrupos.UseVisualStyleBackColor = True
        '
        'PanelNaipesGeral
        '
        Me.PanelNaipesGeral.Controls.Add(Me.ButtonNaipesAuto)
        Me.PanelNaipesGeral.Controls.Add(Me.LLnaipes)
        Me.PanelNaipesGeral.Controls.Add(Me.Label144)
        Me.PanelNaipesGeral.Controls.Add(Me.Label143)
        Me.PanelNaipesGeral.Controls.Add(Me.LabelDescrizioneNaipes)
        Me.PanelNaipesGeral.Controls.Add(Me.PanelNaipes)
        Me.PanelNaipesGeral.Controls.Add(Me.Panel10)
        Me.PanelNaipesGeral.Location = New System.Drawing.Point(3, 6)
        Me.PanelNaipesGeral.Name = "PanelNaipesGeral"
        Me.PanelNaipesGeral.Size = New System.Drawing.Size(891, 447)
        Me.PanelNaipesGeral.TabIndex = 0
        '
        'ButtonNaipesAuto
        '
        Me.ButtonNaipesAuto.Enabled = False
        Me.ButtonNaipesAuto.Location = New System.Drawing.Point(307, 89)
        Me.ButtonNaipesAuto.Name = "ButtonNaipesAuto"
        Me.ButtonNaipesAuto.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNaipesAuto.TabIndex = 65
        Me.ButtonNaipesAuto.Text = "Automatico"
        Me.ButtonNaipesAuto.UseVisualStyleBackColor = True
        Me.ButtonNaipesAuto.Visible = False
        '
        'LLnaipes
        '
        Me.LLnaipes.AutoSize = True
        Me.LLnaipes.Enabled = False
        Me.LLnaipes.Location = New System.Drawing.Point(818, 47)
        Me.LLnaipes.Name = "LLnaipes"
        Me.LLnaipes.Size = New System.Drawing.Size(47, 13)
        Me.LLnaipes.TabIndex = 62
        Me.LLnaipes.TabStop = True
        Me.LLnaipes.Text = "Exemplo"
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(19, 14)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(261, 81)
        Me.Label144.TabIndex = 61
        Me.Label144.Text = "O filtro verifica, quantas dezenas, cada aposta tem, em cada grupo (Naipes). " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O resultad" &
    "o da verificação será uma sequência de números que representa a quantidade de dezena" &
    "s nos três grupos."
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(412, 42)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(198, 26)
        Me.Label143.TabIndex = 60
        Me.Label143.Text = "Quantidade de dezenas nos três grupos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicar nas setas para mudar os g" &
    "rupos."
        '
        'LabelDescrizioneNaipes
        '
        Me.LabelDescrizioneNaipes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneNaipes.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneNaipes.Location = New System.Drawing.Point(376, 10)
        Me.LabelDescrizioneNaipes.Name = "LabelDescrizioneNaipes"
        Me.LabelDescrizioneNaipes.Size = New System.Drawing.Size(503, 23)
        Me.LabelDescrizioneNaipes.TabIndex = 59
        Me.LabelDescrizioneNaipes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelNaipes
        '
        Me.PanelNaipes.AutoSize = True
        Me.PanelNaipes.Location = New System.Drawing.Point(69, 172)
        Me.PanelNaipes.Name = "PanelNaipes"
        Me.PanelNaipes.Size = New System.Drawing.Size(384, 235)
        Me.PanelNaipes.TabIndex = 8
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightYellow
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.NudNaipeB2)
        Me.Panel10.Controls.Add(Me.LabelNaipeA3)
        Me.Panel10.Controls.Add(Me.LabelNaipeB1)
        Me.Panel10.Controls.Add(Me.NudNaipeA2)
        Me.Panel10.Controls.Add(Me.LabelNaipeB3)
        Me.Panel10.Controls.Add(Me.LabelNaipeA1)
        Me.Panel10.Location = New System.Drawing.Point(410, 74)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(260, 38)
        Me.Panel10.TabIndex = 6
        '
        'NudNaipeB2
        '
        Me.NudNaipeB2.BackColor = System.Drawing.Color.Tomato
        Me.NudNaipeB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudNaipeB2.Location = New System.Drawing.Point(129, 3)
        Me.NudNaipeB2.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NudNaipeB2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudNaipeB2.Name = "NudNaipeB2"
        Me.NudNaipeB2.ReadOnly = True
        Me.NudNaipeB2.Size = New System.Drawing.Size(50, 30)
        Me.NudNaipeB2.TabIndex = 1
        Me.NudNaipeB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudNaipeB2.Value = New Decimal(New Integer() {17, 0, 0, 0})
        '
        'LabelNaipeA3
        '
        Me.LabelNaipeA3.BackColor = System.Drawing.Color.Gold
        Me.LabelNaipeA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNaipeA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNaipeA3.Location = New System.Drawing.Point(179, 3)
        Me.LabelNaipeA3.Name = "LabelNaipeA3"
        Me.LabelNaipeA3.Size = New System.Drawing.Size(38, 30)
        Me.LabelNaipeA3.TabIndex = 7
        Me.LabelNaipeA3.Text = "18"
        Me.LabelNaipeA3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNaipeB1
        '
        Me.LabelNaipeB1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LabelNaipeB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNaipeB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNaipeB1.Location = New System.Drawing.Point(41, 3)
        Me.LabelNaipeB1.Name = "LabelNaipeB1"
        Me.LabelNaipeB1.Size = New System.Drawing.Size(38, 30)
        Me.LabelNaipeB1.TabIndex = 6
        Me.LabelNaipeB1.Text = "8"
        Me.LabelNaipeB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NudNaipeA2
        '
        Me.NudNaipeA2.BackColor = System.Drawing.Color.Tomato
        Me.NudNaipeA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudNaipeA2.Location = New System.Drawing.Point(79, 3)
        Me.NudNaipeA2.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NudNaipeA2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudNaipeA2.Name = "NudNaipeA2"
        Me.NudNaipeA2.ReadOnly = True
        Me.NudNaipeA2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.NudNaipeA2.Size = New System.Drawing.Size(50, 30)
        Me.NudNaipeA2.TabIndex = 4
        Me.NudNaipeA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NudNaipeA2.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'LabelNaipeB3
        '
        Me.LabelNaipeB3.BackColor = System.Drawing.Color.Gold
        Me.LabelNaipeB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNaipeB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNaipeB3.Location = New System.Drawing.Point(216, 3)
        Me.LabelNaipeB3.Name = "LabelNaipeB3"
        Me.LabelNaipeB3.Size = New System.Drawing.Size(38, 30)
        Me.LabelNaipeB3.TabIndex = 5
        Me.LabelNaipeB3.Text = "25"
        Me.LabelNaipeB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelNaipeA1
        '
        Me.LabelNaipeA1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LabelNaipeA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelNaipeA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNaipeA1.Location = New System.Drawing.Point(4, 3)
        Me.LabelNaipeA1.Name = "LabelNaipeA1"
        Me.LabelNaipeA1.Size = New System.Drawing.Size(38, 30)
        Me.LabelNaipeA1.TabIndex = 3
        Me.LabelNaipeA1.Text = "1"
        Me.LabelNaipeA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControlNaipes_TabPageColunas
        '
        Me.TabControlNaipes_TabPageColunas.Controls.Add(Me.PanelNaipesColunasGeral)
        Me.TabControlNaipes_TabPageColunas.Location = New System.Drawing.Point(4, 22)
        Me.TabControlNaipes_TabPageColunas.Name = "TabControlNaipes_TabPageColunas"
        Me.TabControlNaipes_TabPageColunas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlNaipes_TabPageColunas.Size = New System.Drawing.Size(900, 459)
        Me.TabControlNaipes_TabPageColunas.TabIndex = 1
        Me.TabControlNaipes_TabPageColunas.Text = "Colunas"
        Me.TabControlNaipes_TabPageColunas.UseVisualStyleBackColor = True
        '
        'PanelNaipesColunasGeral
        '
        Me.PanelNaipesColunasGeral.Controls.Add(Me.PanelNaipesColunas)
        Me.PanelNaipesColunasGeral.Controls.Add(Me.LLExemploNaipesColunas)
        Me.PanelNaipesColunasGeral.Controls.Add(Me.LabelDescrizioneNaipesColunas)
        Me.PanelNaipesColunasGeral.Controls.Add(Me.Label174)
        Me.PanelNaipesColunasGeral.Location = New System.Drawing.Point(3, 4)
        Me.PanelNaipesColunasGeral.Name = "PanelNaipesColunasGeral"
        Me.PanelNaipesColunasGeral.Size = New System.Drawing.Size(891, 449)
        Me.PanelNaipesColunasGeral.TabIndex = 0
        '
        'PanelNaipesColunas
        '
        Me.PanelNaipesColunas.AutoSize = True
        Me.PanelNaipesColunas.Location = New System.Drawing.Point(33, 141)
        Me.PanelNaipesColunas.Name = "PanelNaipesColunas"
        Me.PanelNaipesColunas.Size = New System.Drawing.Size(384, 235)
        Me.PanelNaipesColunas.TabIndex = 65
        '
        'LLExemploNaipesColunas
        '
        Me.LLExemploNaipesColunas.AutoSize = True
        Me.LLExemploNaipesColunas.Enabled = False
        Me.LLExemploNaipesColunas.Location = New System.Drawing.Point(828, 44)
        Me.LLExemploNaipesColunas.Name = "LLExemploNaipesColunas"
        Me.LLExemploNaipesColunas.Size = New System.Drawing.Size(47, 13)
        Me.LLExemploNaipesColunas.TabIndex = 64
        Me.LLExemploNaipesColunas.TabStop = True
        Me.LLExemploNaipesColunas.Text = "Exemplo"
        '
        'LabelDescrizioneNaipesColunas
        '
        Me.LabelDescrizioneNaipesColunas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneNaipesColunas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneNaipesColunas.Location = New System.Drawing.Point(411, 5)
        Me.LabelDescrizioneNaipesColunas.Name = "LabelDescrizioneNaipesColunas"
        Me.LabelDescrizioneNaipesColunas.Size = New System.Drawing.Size(477, 23)
        Me.LabelDescrizioneNaipesColunas.TabIndex = 63
        Me.LabelDescrizioneNaipesColunas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label174
        '
        Me.Label174.Location = New System.Drawing.Point(12, 6)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(393, 119)
        Me.Label174.TabIndex = 62
        Me.Label174.Text = resources.GetString("Label174.Text")
        '
        'TabPagePontuacao2
        '
        Me.TabPagePontuacao2.Controls.Add(Me.TabControlPontuacao)
        Me.TabPagePontuacao2.Location = New System.Drawing.Point(4, 40)
        Me.TabPagePontuacao2.Name = "TabPagePontuacao2"
        Me.TabPagePontuacao2.Size = New System.Drawing.Size(914, 495)
        Me.TabPagePontuacao2.TabIndex = 35
        Me.TabPagePontuacao2.Text = "Pontuação"
        Me.TabPagePontuacao2.UseVisualStyleBackColor = True
        '
        'TabControlPontuacao
        '
        Me.TabControlPontuacao.Controls.Add(Me.TabControlPontuacao_TabPagePontuacaoNova)
        Me.TabControlPontuacao.Controls.Add(Me.TabControlPontuacao_TabPagePontuacaoNovaSoma)
        Me.TabControlPontuacao.Controls.Add(Me.TabControlPontuacao_TabPagePontuacaoVelha)
        Me.TabControlPontuacao.Location = New System.Drawing.Point(3, 7)
        Me.TabControlPontuacao.Name = "TabControlPontuacao"
        Me.TabControlPontuacao.SelectedIndex = 0
        Me.TabControlPontuacao.Size = New System.Drawing.Size(908, 485)
        Me.TabControlPontuacao.TabIndex = 0
        '
        'TabControlPontuacao_TabPagePontuacaoNova
        '
        Me.TabControlPontuacao_TabPagePontuacaoNova.Controls.Add(Me.PanelPontuacaoNovaGeral)
        Me.TabControlPontuacao_TabPagePontuacaoNova.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPontuacao_TabPagePontuacaoNova.Name = "TabControlPontuacao_TabPagePontuacaoNova"
        Me.TabControlPontuacao_TabPagePontuacaoNova.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlPontuacao_TabPagePontuacaoNova.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPontuacao_TabPagePontuacaoNova.TabIndex = 0
        Me.TabControlPontuacao_TabPagePontuacaoNova.Text = "Pontuação nova"
        Me.TabControlPontuacao_TabPagePontuacaoNova.UseVisualStyleBackColor = True
        '
        'PanelPontuacaoNovaGeral
        '
        Me.PanelPontuacaoNovaGeral.Controls.Add(Me.LabelDescrizionePontuacao50)
        Me.PanelPontuacaoNovaGeral.Controls.Add(Me.Label207)
        Me.PanelPontuacaoNovaGeral.Controls.Add(Me.GbFiltroEstPontuacao50)
        Me.PanelPontuacaoNovaGeral.Controls.Add(Me.PanelNudPontuacao50)
        Me.PanelPontuacaoNovaGeral.Controls.Add(Me.PanelPontuacaoNova)
        Me.PanelPontuacaoNovaGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPontuacaoNovaGeral.Name = "PanelPontuacaoNovaGeral"
        Me.PanelPontuacaoNovaGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPontuacaoNovaGeral.TabIndex = 0
        '
        'LabelDescrizionePontuacao50
        '
        Me.LabelDescrizionePontuacao50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePontuacao50.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePontuacao50.Location = New System.Drawing.Point(405, 7)
        Me.LabelDescrizionePontuacao50.Name = "LabelDescrizionePontuacao50"
        Me.LabelDescrizionePontuacao50.Size = New System.Drawing.Size(486, 23)
        Me.LabelDescrizionePontuacao50.TabIndex = 61
        Me.LabelDescrizionePontuacao50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.Location = New System.Drawing.Point(0, 7)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(543, 68)
        Me.Label207.TabIndex = 95
        Me.Label207.Text = resources.GetString("Label207.Text")
        '
        'GbFiltroEstPontuacao50
        '
        Me.GbFiltroEstPontuacao50.Controls.Add(Me.Label208)
        Me.GbFiltroEstPontuacao50.Controls.Add(Me.ButtonFiltroEstPontuacao50)
        Me.GbFiltroEstPontuacao50.Controls.Add(Me.CbAtivarFiltroEstPontuacao50)
        Me.GbFiltroEstPontuacao50.Location = New System.Drawing.Point(62, 357)
        Me.GbFiltroEstPontuacao50.Name = "GbFiltroEstPontuacao50"
        Me.GbFiltroEstPontuacao50.Size = New System.Drawing.Size(425, 77)
        Me.GbFiltroEstPontuacao50.TabIndex = 94
        Me.GbFiltroEstPontuacao50.TabStop = False
        Me.GbFiltroEstPontuacao50.Text = "Filtro Estatísticas"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(30, 20)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(215, 13)
        Me.Label208.TabIndex = 94
        Me.Label208.Text = "Filtro da estatística do filtro Pontuação nova"
        '
        'ButtonFiltroEstPontuacao50
        '
        Me.ButtonFiltroEstPontuacao50.Enabled = False
        Me.ButtonFiltroEstPontuacao50.Location = New System.Drawing.Point(328, 29)
        Me.ButtonFiltroEstPontuacao50.Name = "ButtonFiltroEstPontuacao50"
        Me.ButtonFiltroEstPontuacao50.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstPontuacao50.TabIndex = 93
        Me.ButtonFiltroEstPontuacao50.Text = "Configurar"
        Me.ButtonFiltroEstPontuacao50.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstPontuacao50
        '
        Me.CbAtivarFiltroEstPontuacao50.AutoSize = True
        Me.CbAtivarFiltroEstPontuacao50.Enabled = False
        Me.CbAtivarFiltroEstPontuacao50.Location = New System.Drawing.Point(269, 33)
        Me.CbAtivarFiltroEstPontuacao50.Name = "CbAtivarFiltroEstPontuacao50"
        Me.CbAtivarFiltroEstPontuacao50.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstPontuacao50.TabIndex = 92
        Me.CbAtivarFiltroEstPontuacao50.Text = "Ativar"
        Me.CbAtivarFiltroEstPontuacao50.UseVisualStyleBackColor = True
        '
        'PanelNudPontuacao50
        '
        Me.PanelNudPontuacao50.Controls.Add(Me.NudP50Fim)
        Me.PanelNudPontuacao50.Controls.Add(Me.Label206)
        Me.PanelNudPontuacao50.Controls.Add(Me.NudP50Intervalo)
        Me.PanelNudPontuacao50.Controls.Add(Me.Label205)
        Me.PanelNudPontuacao50.Enabled = False
        Me.PanelNudPontuacao50.Location = New System.Drawing.Point(662, 38)
        Me.PanelNudPontuacao50.Name = "PanelNudPontuacao50"
        Me.PanelNudPontuacao50.Size = New System.Drawing.Size(213, 43)
        Me.PanelNudPontuacao50.TabIndex = 1
        '
        'NudP50Fim
        '
        Me.NudP50Fim.Location = New System.Drawing.Point(96, 19)
        Me.NudP50Fim.Name = "NudP50Fim"
        Me.NudP50Fim.Size = New System.Drawing.Size(70, 20)
        Me.NudP50Fim.TabIndex = 3
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(93, 3)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(117, 13)
        Me.Label206.TabIndex = 2
        Me.Label206.Text = "Concurso de referência"
        '
        'NudP50Intervalo
        '
        Me.NudP50Intervalo.Location = New System.Drawing.Point(3, 19)
        Me.NudP50Intervalo.Name = "NudP50Intervalo"
        Me.NudP50Intervalo.Size = New System.Drawing.Size(70, 20)
        Me.NudP50Intervalo.TabIndex = 1
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(3, 3)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(48, 13)
        Me.Label205.TabIndex = 0
        Me.Label205.Text = "Intervalo"
        '
        'PanelPontuacaoNova
        '
        Me.PanelPontuacaoNova.AutoScroll = True
        Me.PanelPontuacaoNova.Location = New System.Drawing.Point(15, 83)
        Me.PanelPontuacaoNova.Name = "PanelPontuacaoNova"
        Me.PanelPontuacaoNova.Size = New System.Drawing.Size(860, 234)
        Me.PanelPontuacaoNova.TabIndex = 0
        '
        'TabControlPontuacao_TabPagePontuacaoVelha
        '
        Me.TabControlPontuacao_TabPagePontuacaoVelha.Controls.Add(Me.PanelPontuacaoGeral)
        Me.TabControlPontuacao_TabPagePontuacaoVelha.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPontuacao_TabPagePontuacaoVelha.Name = "TabControlPontuacao_TabPagePontuacaoVelha"
        Me.TabControlPontuacao_TabPagePontuacaoVelha.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlPontuacao_TabPagePontuacaoVelha.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPontuacao_TabPagePontuacaoVelha.TabIndex = 1
        Me.TabControlPontuacao_TabPagePontuacaoVelha.Text = "Pontuação velha"
        Me.TabControlPontuacao_TabPagePontuacaoVelha.UseVisualStyleBackColor = True
        '
        'PanelPontuacaoGeral
        '
        Me.PanelPontuacaoGeral.Controls.Add(Me.PanelNudPontuacao)
        Me.PanelPontuacaoGeral.Controls.Add(Me.LLexemploPontuacao)
        Me.PanelPontuacaoGeral.Controls.Add(Me.Label148)
        Me.PanelPontuacaoGeral.Controls.Add(Me.PanelPontuacaoAntPos)
        Me.PanelPontuacaoGeral.Controls.Add(Me.LabelDescrizionePontuacao)
        Me.PanelPontuacaoGeral.Controls.Add(Me.PanelPontuacao)
        Me.PanelPontuacaoGeral.Location = New System.Drawing.Point(3, 4)
        Me.PanelPontuacaoGeral.Name = "PanelPontuacaoGeral"
        Me.PanelPontuacaoGeral.Size = New System.Drawing.Size(891, 449)
        Me.PanelPontuacaoGeral.TabIndex = 0
        '
        'PanelNudPontuacao
        '
        Me.PanelNudPontuacao.Controls.Add(Me.LinkLabelAtualizarEstatisticas)
        Me.PanelNudPontuacao.Controls.Add(Me.Label162)
        Me.PanelNudPontuacao.Controls.Add(Me.NudPontFim)
        Me.PanelNudPontuacao.Controls.Add(Me.Label161)
        Me.PanelNudPontuacao.Controls.Add(Me.NudPontInicio)
        Me.PanelNudPontuacao.Location = New System.Drawing.Point(675, 76)
        Me.PanelNudPontuacao.Name = "PanelNudPontuacao"
        Me.PanelNudPontuacao.Size = New System.Drawing.Size(200, 100)
        Me.PanelNudPontuacao.TabIndex = 64
        '
        'LinkLabelAtualizarEstatisticas
        '
        Me.LinkLabelAtualizarEstatisticas.AutoSize = True
        Me.LinkLabelAtualizarEstatisticas.Location = New System.Drawing.Point(13, 78)
        Me.LinkLabelAtualizarEstatisticas.Name = "LinkLabelAtualizarEstatisticas"
        Me.LinkLabelAtualizarEstatisticas.Size = New System.Drawing.Size(105, 13)
        Me.LinkLabelAtualizarEstatisticas.TabIndex = 4
        Me.LinkLabelAtualizarEstatisticas.TabStop = True
        Me.LinkLabelAtualizarEstatisticas.Text = "Atualizar Estatísticas"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(118, 20)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(71, 13)
        Me.Label162.TabIndex = 3
        Me.Label162.Text = "Concurso Fim"
        '
        'NudPontFim
        '
        Me.NudPontFim.Location = New System.Drawing.Point(118, 40)
        Me.NudPontFim.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NudPontFim.Name = "NudPontFim"
        Me.NudPontFim.Size = New System.Drawing.Size(65, 20)
        Me.NudPontFim.TabIndex = 2
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(13, 21)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(82, 13)
        Me.Label161.TabIndex = 1
        Me.Label161.Text = "Concurso Início"
        '
        'NudPontInicio
        '
        Me.NudPontInicio.Location = New System.Drawing.Point(13, 40)
        Me.NudPontInicio.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NudPontInicio.Name = "NudPontInicio"
        Me.NudPontInicio.Size = New System.Drawing.Size(65, 20)
        Me.NudPontInicio.TabIndex = 0
        '
        'LLexemploPontuacao
        '
        Me.LLexemploPontuacao.AutoSize = True
        Me.LLexemploPontuacao.Enabled = False
        Me.LLexemploPontuacao.Location = New System.Drawing.Point(828, 44)
        Me.LLexemploPontuacao.Name = "LLexemploPontuacao"
        Me.LLexemploPontuacao.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploPontuacao.TabIndex = 63
        Me.LLexemploPontuacao.TabStop = True
        Me.LLexemploPontuacao.Text = "Exemplo"
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(17, 35)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(554, 81)
        Me.Label148.TabIndex = 62
        Me.Label148.Text = resources.GetString("Label148.Text")
        '
        'PanelPontuacaoAntPos
        '
        Me.PanelPontuacaoAntPos.Controls.Add(Me.RbAnt)
        Me.PanelPontuacaoAntPos.Controls.Add(Me.RbAntPost)
        Me.PanelPontuacaoAntPos.Enabled = False
        Me.PanelPontuacaoAntPos.Location = New System.Drawing.Point(675, 221)
        Me.PanelPontuacaoAntPos.Name = "PanelPontuacaoAntPos"
        Me.PanelPontuacaoAntPos.Size = New System.Drawing.Size(192, 81)
        Me.PanelPontuacaoAntPos.TabIndex = 61
        Me.PanelPontuacaoAntPos.Visible = False
        '
        'RbAnt
        '
        Me.RbAnt.AutoSize = True
        Me.RbAnt.Location = New System.Drawing.Point(13, 51)
        Me.RbAnt.Name = "RbAnt"
        Me.RbAnt.Size = New System.Drawing.Size(112, 17)
        Me.RbAnt.TabIndex = 1
        Me.RbAnt.Text = "Sorteios anteriores"
        Me.RbAnt.UseVisualStyleBackColor = True
        '
        'RbAntPost
        '
        Me.RbAntPost.AutoSize = True
        Me.RbAntPost.Checked = True
        Me.RbAntPost.Location = New System.Drawing.Point(13, 13)
        Me.RbAntPost.Name = "RbAntPost"
        Me.RbAntPost.Size = New System.Drawing.Size(175, 17)
        Me.RbAntPost.TabIndex = 0
        Me.RbAntPost.TabStop = True
        Me.RbAntPost.Text = "Sorteios anteriores e posteriores"
        Me.RbAntPost.UseVisualStyleBackColor = True
        '
        'LabelDescrizionePontuacao
        '
        Me.LabelDescrizionePontuacao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePontuacao.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePontuacao.Location = New System.Drawing.Point(384, 8)
        Me.LabelDescrizionePontuacao.Name = "LabelDescrizionePontuacao"
        Me.LabelDescrizionePontuacao.Size = New System.Drawing.Size(504, 23)
        Me.LabelDescrizionePontuacao.TabIndex = 60
        Me.LabelDescrizionePontuacao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelPontuacao
        '
        Me.PanelPontuacao.AutoSize = True
        Me.PanelPontuacao.Location = New System.Drawing.Point(110, 119)
        Me.PanelPontuacao.Name = "PanelPontuacao"
        Me.PanelPontuacao.Size = New System.Drawing.Size(461, 298)
        Me.PanelPontuacao.TabIndex = 0
        '
        'ButtonElabora
        '
        Me.ButtonElabora.Location = New System.Drawing.Point(143, 408)
        Me.ButtonElabora.Name = "ButtonElabora"
        Me.ButtonElabora.Size = New System.Drawing.Size(75, 23)
        Me.ButtonElabora.TabIndex = 23
        Me.ButtonElabora.Text = "Gerar"
        Me.ButtonElabora.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(37, 476)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 15)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Apostas totais"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(4, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dezenas"
        '
        'LabelTotali
        '
        Me.LabelTotali.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelTotali.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelTotali.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotali.ForeColor = System.Drawing.Color.Red
        Me.LabelTotali.Location = New System.Drawing.Point(128, 476)
        Me.LabelTotali.Name = "LabelTotali"
        Me.LabelTotali.Size = New System.Drawing.Size(90, 20)
        Me.LabelTotali.TabIndex = 10
        Me.LabelTotali.Text = "LabelTotali"
        Me.LabelTotali.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelDezenas
        '
        Me.PanelDezenas.AutoSize = True
        Me.PanelDezenas.BackColor = System.Drawing.Color.Transparent
        Me.PanelDezenas.Location = New System.Drawing.Point(7, 163)
        Me.PanelDezenas.Name = "PanelDezenas"
        Me.PanelDezenas.Size = New System.Drawing.Size(229, 226)
        Me.PanelDezenas.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(55, 538)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 15)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Custo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(4, 505)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(118, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Apostas elaboradas"
        '
        'LabelElaborate
        '
        Me.LabelElaborate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelElaborate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelElaborate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelElaborate.ForeColor = System.Drawing.Color.Red
        Me.LabelElaborate.Location = New System.Drawing.Point(128, 505)
        Me.LabelElaborate.Name = "LabelElaborate"
        Me.LabelElaborate.Size = New System.Drawing.Size(90, 20)
        Me.LabelElaborate.TabIndex = 12
        Me.LabelElaborate.Text = "LabelElaborate"
        Me.LabelElaborate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PBelaborazione
        '
        Me.PBelaborazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBelaborazione.Location = New System.Drawing.Point(244, 564)
        Me.PBelaborazione.Name = "PBelaborazione"
        Me.PBelaborazione.Size = New System.Drawing.Size(922, 13)
        Me.PBelaborazione.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBelaborazione.TabIndex = 6
        '
        'LabelNumDezenas
        '
        Me.LabelNumDezenas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelNumDezenas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelNumDezenas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNumDezenas.ForeColor = System.Drawing.Color.Red
        Me.LabelNumDezenas.Location = New System.Drawing.Point(75, 61)
        Me.LabelNumDezenas.Name = "LabelNumDezenas"
        Me.LabelNumDezenas.Size = New System.Drawing.Size(47, 23)
        Me.LabelNumDezenas.TabIndex = 8
        Me.LabelNumDezenas.Text = "Label4"
        Me.LabelNumDezenas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpenFileDialogReduzidos
        '
        Me.OpenFileDialogReduzidos.DefaultExt = "lre"
        Me.OpenFileDialogReduzidos.Filter = "Jogos reduzidos|*.lre"
        '
        'TimerDB
        '
        Me.TimerDB.Interval = 1000
        '
        'ToolTipRegra
        '
        Me.ToolTipRegra.ToolTipTitle = "Exceções às regras"
        '
        'ToolTipLabelRegra
        '
        Me.ToolTipLabelRegra.ShowAlways = True
        '
        'TimerFinal
        '
        Me.TimerFinal.Interval = 60000
        '
        'MenuContestuale
        '
        Me.MenuContestuale.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuContestuale_Copiar, Me.ToolStripSeparator3, Me.MenuContestuale_Colar})
        Me.MenuContestuale.Name = "MenuContestuale"
        Me.MenuContestuale.Size = New System.Drawing.Size(110, 54)
        '
        'MenuContestuale_Copiar
        '
        Me.MenuContestuale_Copiar.Name = "MenuContestuale_Copiar"
        Me.MenuContestuale_Copiar.Size = New System.Drawing.Size(109, 22)
        Me.MenuContestuale_Copiar.Text = "Copiar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(106, 6)
        '
        'MenuContestuale_Colar
        '
        Me.MenuContestuale_Colar.Name = "MenuContestuale_Colar"
        Me.MenuContestuale_Colar.Size = New System.Drawing.Size(109, 22)
        Me.MenuContestuale_Colar.Text = "Colar"
        '
        'SaveFileDialogSorteios
        '
        Me.SaveFileDialogSorteios.DefaultExt = "txt"
        Me.SaveFileDialogSorteios.Filter = "File *.txt|*.txt"
        '
        'TimerPontuacao
        '
        Me.TimerPontuacao.Interval = 1000
        '
        'TabControlPontuacao_TabPagePontuacaoNovaSoma
        '
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.Controls.Add(Me.PanelPontuacaoNovaSomaGeral)
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.Name = "TabControlPontuacao_TabPagePontuacaoNovaSoma"
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.TabIndex = 2
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.Text = "Soma"
        Me.TabControlPontuacao_TabPagePontuacaoNovaSoma.UseVisualStyleBackColor = True
        '
        'PanelPontuacaoNovaSomaGeral
        '
        Me.PanelPontuacaoNovaSomaGeral.Controls.Add(Me.LabelDescrizionePontuacao50Soma)
        Me.PanelPontuacaoNovaSomaGeral.Controls.Add(Me.Label209)
        Me.PanelPontuacaoNovaSomaGeral.Controls.Add(Me.PanelPontuacaoNovaSoma)
        Me.PanelPontuacaoNovaSomaGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelPontuacaoNovaSomaGeral.Name = "PanelPontuacaoNovaSomaGeral"
        Me.PanelPontuacaoNovaSomaGeral.Size = New System.Drawing.Size(894, 453)
        Me.PanelPontuacaoNovaSomaGeral.TabIndex = 0
        '
        'PanelPontuacaoNovaSoma
        '
        Me.PanelPontuacaoNovaSoma.AutoSize = True
        Me.PanelPontuacaoNovaSoma.Location = New System.Drawing.Point(27, 77)
        Me.PanelPontuacaoNovaSoma.Name = "PanelPontuacaoNovaSoma"
        Me.PanelPontuacaoNovaSoma.Size = New System.Drawing.Size(200, 100)
        Me.PanelPontuacaoNovaSoma.TabIndex = 0
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(24, 28)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(208, 13)
        Me.Label209.TabIndex = 1
        Me.Label209.Text = "Soma dos pontos do filtro Pontuação nova"
        '
        'LabelDescrizionePontuacao50Soma
        '
        Me.LabelDescrizionePontuacao50Soma.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePontuacao50Soma.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePontuacao50Soma.Location = New System.Drawing.Point(391, 9)
        Me.LabelDescrizionePontuacao50Soma.Name = "LabelDescrizionePontuacao50Soma"
        Me.LabelDescrizionePontuacao50Soma.Size = New System.Drawing.Size(486, 23)
        Me.LabelDescrizionePontuacao50Soma.TabIndex = 62
        Me.LabelDescrizionePontuacao50Soma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lotofacil
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control

    End Sub

End Class
