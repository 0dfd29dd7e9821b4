Partial Class Lotofacil
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        Dim CbNd3 As System.Windows.Forms.CheckBox = New System.Windows.Forms.CheckBox()
        CbNd3.AutoSize = True
        CbNd3.Location = New System.Drawing.Point(5, 48)
        CbNd3.Name = "CbNd3"
        CbNd3.Size = New System.Drawing.Size(75, 17)
        CbNd3.TabIndex = 1
        CbNd3.Text = "3 números"
        CbNd3.UseVisualStyleBackColor = True
        AddHandler CbNd3.CheckedChanged, New System.EventHandler(AddressOf Me.CbNd3_CheckedChanged)
        Me.PanelRegraLinhasGeral2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PanelRegraLinhasGeral2.AutoScroll = True
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.GbFiltroEstRegrasC)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.GbFiltroEstRegrasL)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label147)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label85)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.LabelDescrizioneRegraLinhas2)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label84)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.PanelQuebraColunas)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label80)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.PanelRegraColunas)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.ButtonAtualizarRegra)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.NUDregraFim)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label82)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.NUDregraInicio)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label83)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.PanelQuebraLinhas)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label81)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.LabelDescrizioneRegraLinhas)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.Label79)
        Me.PanelRegraLinhasGeral2.Controls.Add(Me.PanelRegraLinhas)
        Me.PanelRegraLinhasGeral2.Location = New System.Drawing.Point(3, 3)
        Me.PanelRegraLinhasGeral2.Name = "PanelRegraLinhasGeral2"
        Me.PanelRegraLinhasGeral2.Size = New System.Drawing.Size(896, 453)
        Me.PanelRegraLinhasGeral2.TabIndex = 0
        'GbFiltroEstRegrasC
        Me.GbFiltroEstRegrasC.Controls.Add(Me.ButtonFiltroEstRegrasC)
        Me.GbFiltroEstRegrasC.Controls.Add(Me.CbAtivarFiltroEstRegrasC)
        Me.GbFiltroEstRegrasC.Location = New System.Drawing.Point(688, 370)
        Me.GbFiltroEstRegrasC.Name = "GbFiltroEstRegrasC"
        Me.GbFiltroEstRegrasC.Size = New System.Drawing.Size(176, 58)
        Me.GbFiltroEstRegrasC.TabIndex = 97
        Me.GbFiltroEstRegrasC.TabStop = False
        Me.GbFiltroEstRegrasC.Text = "Filtro Estatísticas"
        'ButtonFiltroEstRegrasC
        Me.ButtonFiltroEstRegrasC.Enabled = False
        Me.ButtonFiltroEstRegrasC.Location = New System.Drawing.Point(89, 29)
        Me.ButtonFiltroEstRegrasC.Name = "ButtonFiltroEstRegrasC"
        Me.ButtonFiltroEstRegrasC.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstRegrasC.TabIndex = 93
        Me.ButtonFiltroEstRegrasC.Text = "Configurar"
        Me.ButtonFiltroEstRegrasC.UseVisualStyleBackColor = True
        'CbAtivarFiltroEstRegrasC
        Me.CbAtivarFiltroEstRegrasC.AutoSize = True
        Me.CbAtivarFiltroEstRegrasC.Enabled = False
        Me.CbAtivarFiltroEstRegrasC.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstRegrasC.Name = "CbAtivarFiltroEstRegrasC"
        Me.CbAtivarFiltroEstRegrasC.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstRegrasC.TabIndex = 92
        Me.CbAtivarFiltroEstRegrasC.Text = "Ativar"
        Me.CbAtivarFiltroEstRegrasC.UseVisualStyleBackColor = True
        'GbFiltroEstRegrasL
        Me.GbFiltroEstRegrasL.Controls.Add(Me.ButtonFiltroEstRegrasL)
        Me.GbFiltroEstRegrasL.Controls.Add(Me.CbAtivarFiltroEstRegrasL)
        Me.GbFiltroEstRegrasL.Location = New System.Drawing.Point(688, 106)
        Me.GbFiltroEstRegrasL.Name = "GbFiltroEstRegrasL"
        Me.GbFiltroEstRegrasL.Size = New System.Drawing.Size(176, 58)
        Me.GbFiltroEstRegrasL.TabIndex = 96
        Me.GbFiltroEstRegrasL.TabStop = False
        Me.GbFiltroEstRegrasL.Text = "Filtro Estatísticas"
        'ButtonFiltroEstRegrasL
        Me.ButtonFiltroEstRegrasL.Enabled = False
        Me.ButtonFiltroEstRegrasL.Location = New System.Drawing.Point(89, 29)
        Me.ButtonFiltroEstRegrasL.Name = "ButtonFiltroEstRegrasL"
        Me.ButtonFiltroEstRegrasL.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstRegrasL.TabIndex = 93
        Me.ButtonFiltroEstRegrasL.Text = "Configurar"
        Me.ButtonFiltroEstRegrasL.UseVisualStyleBackColor = True
        'CbAtivarFiltroEstRegrasL
        Me.CbAtivarFiltroEstRegrasL.AutoSize = True
        Me.CbAtivarFiltroEstRegrasL.Enabled = False
        Me.CbAtivarFiltroEstRegrasL.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstRegrasL.Name = "CbAtivarFiltroEstRegrasL"
        Me.CbAtivarFiltroEstRegrasL.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstRegrasL.TabIndex = 92
        Me.CbAtivarFiltroEstRegrasL.Text = "Ativar"
        Me.CbAtivarFiltroEstRegrasL.UseVisualStyleBackColor = True
        'Label147
        Me.Label147.Location = New System.Drawing.Point(23, 14)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(259, 44)
        Me.Label147.TabIndex = 80
        Me.Label147.Text = "Escolher para cada linha ou colunas se deve ter mais dezenas pares ou ìmpares ou " &
    "a mesma quantidade."
        'Label85
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Gray
        Me.Label85.Location = New System.Drawing.Point(3, 619)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(48, 12)
        Me.Label85.TabIndex = 79
        Me.Label85.Text = "By welsavio"
        'LabelDescrizioneRegraLinhas2
        Me.LabelDescrizioneRegraLinhas2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRegraLinhas2.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRegraLinhas2.Location = New System.Drawing.Point(259, 612)
        Me.LabelDescrizioneRegraLinhas2.Name = "LabelDescrizioneRegraLinhas2"
        Me.LabelDescrizioneRegraLinhas2.Size = New System.Drawing.Size(450, 23)
        Me.LabelDescrizioneRegraLinhas2.TabIndex = 68
        Me.LabelDescrizioneRegraLinhas2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label84
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(144, 517)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(437, 14)
        Me.Label84.TabIndex = 66
        Me.Label84.Text = "Selecionar a quantidade de colunas nas quais a regra pode não ser respeitada"
        'PanelQuebraColunas
        Me.PanelQuebraColunas.Location = New System.Drawing.Point(143, 534)
        Me.PanelQuebraColunas.Name = "PanelQuebraColunas"
        Me.PanelQuebraColunas.Size = New System.Drawing.Size(489, 58)
        Me.PanelQuebraColunas.TabIndex = 65
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(245, 351)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(305, 14)
        Me.Label80.TabIndex = 64
        Me.Label80.Text = "Selecionar as opções para criar as regras das colunas"
        'PanelRegraColunas
        Me.PanelRegraColunas.AutoSize = True
        Me.PanelRegraColunas.Location = New System.Drawing.Point(26, 370)
        Me.PanelRegraColunas.Name = "PanelRegraColunas"
        Me.PanelRegraColunas.Size = New System.Drawing.Size(606, 125)
        Me.PanelRegraColunas.TabIndex = 63
        'ButtonAtualizarRegra
        Me.ButtonAtualizarRegra.Location = New System.Drawing.Point(538, 52)
        Me.ButtonAtualizarRegra.Name = "ButtonAtualizarRegra"
        Me.ButtonAtualizarRegra.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAtualizarRegra.TabIndex = 62
        Me.ButtonAtualizarRegra.Text = "Atualizar"
        Me.ButtonAtualizarRegra.UseVisualStyleBackColor = True
        'NUDregraFim
        Me.NUDregraFim.Enabled = False
        Me.NUDregraFim.Location = New System.Drawing.Point(433, 55)
        Me.NUDregraFim.Name = "NUDregraFim"
        Me.NUDregraFim.Size = New System.Drawing.Size(76, 20)
        Me.NUDregraFim.TabIndex = 61
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(430, 38)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(68, 13)
        Me.Label82.TabIndex = 60
        Me.Label82.Text = "Concurso fim"
        'NUDregraInicio
        Me.NUDregraInicio.Enabled = False
        Me.NUDregraInicio.Location = New System.Drawing.Point(335, 55)
        Me.NUDregraInicio.Name = "NUDregraInicio"
        Me.NUDregraInicio.Size = New System.Drawing.Size(76, 20)
        Me.NUDregraInicio.TabIndex = 59
        'Label83
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(332, 38)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(79, 13)
        Me.Label83.TabIndex = 58
        Me.Label83.Text = "Concurso inicio"
        'PanelQuebraLinhas
        Me.PanelQuebraLinhas.Location = New System.Drawing.Point(143, 274)
        Me.PanelQuebraLinhas.Name = "PanelQuebraLinhas"
        Me.PanelQuebraLinhas.Size = New System.Drawing.Size(489, 58)
        Me.PanelQuebraLinhas.TabIndex = 53
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(144, 257)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(427, 14)
        Me.Label81.TabIndex = 52
        Me.Label81.Text = "Selecionar a quantidade de linhas nas quais a regra pode não ser respeitada"
        'LabelDescrizioneRegraLinhas
        Me.LabelDescrizioneRegraLinhas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneRegraLinhas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneRegraLinhas.Location = New System.Drawing.Point(471, 4)
        Me.LabelDescrizioneRegraLinhas.Name = "LabelDescrizioneRegraLinhas"
        Me.LabelDescrizioneRegraLinhas.Size = New System.Drawing.Size(393, 23)
        Me.LabelDescrizioneRegraLinhas.TabIndex = 50
        Me.LabelDescrizioneRegraLinhas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(245, 85)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(295, 14)
        Me.Label79.TabIndex = 49
        Me.Label79.Text = "Selecionar as opções para criar as regras das linhas"
        'PanelRegraLinhas
        Me.PanelRegraLinhas.AutoSize = True
        Me.PanelRegraLinhas.Location = New System.Drawing.Point(26, 106)
        Me.PanelRegraLinhas.Name = "PanelRegraLinhas"
        Me.PanelRegraLinhas.Size = New System.Drawing.Size(606, 125)
        Me.PanelRegraLinhas.TabIndex = 10
        'MenuP
        Me.MenuP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Ativar, Me.MenuP_Arquivos, Me.MenuP_Opcoes, Me.MenuP_Combinacoes, Me.MenuP_Comparar, Me.MenuP_Imprimir, Me.MenuP_Resultado, Me.MenuP_statistiche, Me.MenuP_Baixar, Me.MenuP_AtualizarResultados, Me.MenuP_Help})
        Me.MenuP.Location = New System.Drawing.Point(0, 0)
        Me.MenuP.Name = "MenuP"
        Me.MenuP.Size = New System.Drawing.Size(1199, 24)
        Me.MenuP.TabIndex = 8
        Me.MenuP.Text = "MenuP"
        'MenuP_Ativar
        Me.MenuP_Ativar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Ativar_Verificar})
        Me.MenuP_Ativar.Name = "MenuP_Ativar"
        Me.MenuP_Ativar.Size = New System.Drawing.Size(50, 20)
        Me.MenuP_Ativar.Text = "Ativar"
        'MenuP_Ativar_Verificar
        Me.MenuP_Ativar_Verificar.Name = "MenuP_Ativar_Verificar"
        Me.MenuP_Ativar_Verificar.Size = New System.Drawing.Size(159, 22)
        Me.MenuP_Ativar_Verificar.Text = "Verificar Usuário"
        'MenuP_Arquivos
        Me.MenuP_Arquivos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Arquivos_Novo, Me.MenuP_Arquivos_Abrir, Me.MenuP_Arquivos_Salva, Me.MenuP_Arquivos_SalvarComo, Me.ToolStripSeparator1, Me.MenuP_Arquivos_Importar, Me.MenuP_Arquivos_Exportar, Me.ToolStripSeparator2, Me.MenuP_Arquivos_Sair})
        Me.MenuP_Arquivos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MenuP_Arquivos.Name = "MenuP_Arquivos"
        Me.MenuP_Arquivos.Size = New System.Drawing.Size(61, 20)
        Me.MenuP_Arquivos.Text = "Arquivo"
        'MenuP_Arquivos_Novo
        Me.MenuP_Arquivos_Novo.Name = "MenuP_Arquivos_Novo"
        Me.MenuP_Arquivos_Novo.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_Novo.Text = "Novo"
        'MenuP_Arquivos_Abrir
        Me.MenuP_Arquivos_Abrir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Arquivos_Abrir_Usuario, Me.MenuP_Arquivos_Abrir_Exemplo})
        Me.MenuP_Arquivos_Abrir.Name = "MenuP_Arquivos_Abrir"
        Me.MenuP_Arquivos_Abrir.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_Abrir.Text = "Abrir fechamento"
        'MenuP_Arquivos_Abrir_Usuario
        Me.MenuP_Arquivos_Abrir_Usuario.Name = "MenuP_Arquivos_Abrir_Usuario"
        Me.MenuP_Arquivos_Abrir_Usuario.Size = New System.Drawing.Size(125, 22)
        Me.MenuP_Arquivos_Abrir_Usuario.Text = "Usuário"
        'MenuP_Arquivos_Abrir_Exemplo
        Me.MenuP_Arquivos_Abrir_Exemplo.Name = "MenuP_Arquivos_Abrir_Exemplo"
        Me.MenuP_Arquivos_Abrir_Exemplo.Size = New System.Drawing.Size(125, 22)
        Me.MenuP_Arquivos_Abrir_Exemplo.Text = "Exemplos"
        'MenuP_Arquivos_Salva
        Me.MenuP_Arquivos_Salva.Name = "MenuP_Arquivos_Salva"
        Me.MenuP_Arquivos_Salva.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_Salva.Text = "Salva"
        'MenuP_Arquivos_SalvarComo
        Me.MenuP_Arquivos_SalvarComo.Name = "MenuP_Arquivos_SalvarComo"
        Me.MenuP_Arquivos_SalvarComo.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_SalvarComo.Text = "Salvar como..."
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        'MenuP_Arquivos_Importar
        Me.MenuP_Arquivos_Importar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Arquivo_Importar_Txt, Me.MenuP_Arquivo_Importar_Excel})
        Me.MenuP_Arquivos_Importar.Name = "MenuP_Arquivos_Importar"
        Me.MenuP_Arquivos_Importar.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_Importar.Text = "Importar"
        'MenuP_Arquivo_Importar_Txt
        Me.MenuP_Arquivo_Importar_Txt.Name = "MenuP_Arquivo_Importar_Txt"
        Me.MenuP_Arquivo_Importar_Txt.Size = New System.Drawing.Size(225, 22)
        Me.MenuP_Arquivo_Importar_Txt.Text = "Arquivo de texto (*.txt/*.csv)"
        Me.MenuP_Arquivo_Importar_Txt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'MenuP_Arquivo_Importar_Excel
        Me.MenuP_Arquivo_Importar_Excel.Name = "MenuP_Arquivo_Importar_Excel"
        Me.MenuP_Arquivo_Importar_Excel.Size = New System.Drawing.Size(225, 22)
        Me.MenuP_Arquivo_Importar_Excel.Text = "Para importar do Excel.."
        'MenuP_Arquivos_Exportar
        Me.MenuP_Arquivos_Exportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Arquivos_Exportar_Txt, Me.MenuP_Arquivo_Exportar_Excel})
        Me.MenuP_Arquivos_Exportar.Name = "MenuP_Arquivos_Exportar"
        Me.MenuP_Arquivos_Exportar.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_Exportar.Text = "Exportar"
        'MenuP_Arquivos_Exportar_Txt
        Me.MenuP_Arquivos_Exportar_Txt.Name = "MenuP_Arquivos_Exportar_Txt"
        Me.MenuP_Arquivos_Exportar_Txt.Size = New System.Drawing.Size(216, 22)
        Me.MenuP_Arquivos_Exportar_Txt.Text = "Arquivo de texto (*.txt)"
        'MenuP_Arquivo_Exportar_Excel
        Me.MenuP_Arquivo_Exportar_Excel.Name = "MenuP_Arquivo_Exportar_Excel"
        Me.MenuP_Arquivo_Exportar_Excel.Size = New System.Drawing.Size(216, 22)
        Me.MenuP_Arquivo_Exportar_Excel.Text = "Para exportar para o Excel.."
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        'MenuP_Arquivos_Sair
        Me.MenuP_Arquivos_Sair.Name = "MenuP_Arquivos_Sair"
        Me.MenuP_Arquivos_Sair.Size = New System.Drawing.Size(167, 22)
        Me.MenuP_Arquivos_Sair.Text = "Sair"
        'MenuP_Opcoes
        Me.MenuP_Opcoes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Opcoes_Sorteio})
        Me.MenuP_Opcoes.Name = "MenuP_Opcoes"
        Me.MenuP_Opcoes.Size = New System.Drawing.Size(59, 20)
        Me.MenuP_Opcoes.Text = "Opções"
        'MenuP_Opcoes_Sorteio
        Me.MenuP_Opcoes_Sorteio.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Opcoes_Sorteios_20})
        Me.MenuP_Opcoes_Sorteio.Name = "MenuP_Opcoes_Sorteio"
        Me.MenuP_Opcoes_Sorteio.Size = New System.Drawing.Size(216, 22)
        Me.MenuP_Opcoes_Sorteio.Text = "Sorteios para as estatísticas"
        'MenuP_Opcoes_Sorteios_20
        Me.MenuP_Opcoes_Sorteios_20.Checked = True
        Me.MenuP_Opcoes_Sorteios_20.CheckOnClick = True
        Me.MenuP_Opcoes_Sorteios_20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuP_Opcoes_Sorteios_20.Name = "MenuP_Opcoes_Sorteios_20"
        Me.MenuP_Opcoes_Sorteios_20.Size = New System.Drawing.Size(174, 22)
        Me.MenuP_Opcoes_Sorteios_20.Text = "Últimos 20 sorteios"
        'MenuP_Combinacoes
        Me.MenuP_Combinacoes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Ver_Numeros, Me.MenuP_Ver_Grafico, Me.MenuP_Ver_Quadrantes, Me.MenuP_VerLista})
        Me.MenuP_Combinacoes.Enabled = False
        Me.MenuP_Combinacoes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MenuP_Combinacoes.Name = "MenuP_Combinacoes"
        Me.MenuP_Combinacoes.Size = New System.Drawing.Size(102, 20)
        Me.MenuP_Combinacoes.Text = "Ver fechamento"
        'MenuP_Ver_Numeros
        Me.MenuP_Ver_Numeros.Name = "MenuP_Ver_Numeros"
        Me.MenuP_Ver_Numeros.Size = New System.Drawing.Size(189, 22)
        Me.MenuP_Ver_Numeros.Text = "Números"
        'MenuP_Ver_Grafico
        Me.MenuP_Ver_Grafico.Name = "MenuP_Ver_Grafico"
        Me.MenuP_Ver_Grafico.Size = New System.Drawing.Size(189, 22)
        Me.MenuP_Ver_Grafico.Text = "Gráfico"
        'MenuP_Ver_Quadrantes
        Me.MenuP_Ver_Quadrantes.Name = "MenuP_Ver_Quadrantes"
        Me.MenuP_Ver_Quadrantes.Size = New System.Drawing.Size(189, 22)
        Me.MenuP_Ver_Quadrantes.Text = "Quadrantes"
        'MenuP_VerLista
        Me.MenuP_VerLista.Name = "MenuP_VerLista"
        Me.MenuP_VerLista.Size = New System.Drawing.Size(189, 22)
        Me.MenuP_VerLista.Text = "Apostas Selecionáveis"
        Me.MenuP_VerLista.Visible = False
        'MenuP_Comparar
        Me.MenuP_Comparar.Enabled = False
        Me.MenuP_Comparar.Name = "MenuP_Comparar"
        Me.MenuP_Comparar.Size = New System.Drawing.Size(128, 20)
        Me.MenuP_Comparar.Text = "Verificar fechamento"
        'MenuP_Imprimir
        Me.MenuP_Imprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir_Fechamento, Me.MenuP_Imprimir_Volantes, Me.MenuP_Imprimir_PapelA4, Me.MenuP_Imprimir_Online})
        Me.MenuP_Imprimir.Name = "MenuP_Imprimir"
        Me.MenuP_Imprimir.Size = New System.Drawing.Size(65, 20)
        Me.MenuP_Imprimir.Text = "Imprimir"
        'MenuP_Imprimir_Fechamento
        Me.MenuP_Imprimir_Fechamento.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir_Fechamento_Propriedade, Me.MenuP_Imprimir_Fechamento_ImpostaPagina, Me.MenuP_Imprimir_Fechamento_AntePrima, Me.MenuP_Imprimir_Fechamento_Separatore1, Me.MenuP_Imprimir_Fechamento_Imprimir})
        Me.MenuP_Imprimir_Fechamento.Name = "MenuP_Imprimir_Fechamento"
        Me.MenuP_Imprimir_Fechamento.Size = New System.Drawing.Size(140, 22)
        Me.MenuP_Imprimir_Fechamento.Text = "Fechamento"
        'MenuP_Imprimir_Fechamento_Propriedade
        Me.MenuP_Imprimir_Fechamento_Propriedade.Name = "MenuP_Imprimir_Fechamento_Propriedade"
        Me.MenuP_Imprimir_Fechamento_Propriedade.Size = New System.Drawing.Size(204, 22)
        Me.MenuP_Imprimir_Fechamento_Propriedade.Text = "Propriedades impressora"
        'MenuP_Imprimir_Fechamento_ImpostaPagina
        Me.MenuP_Imprimir_Fechamento_ImpostaPagina.Name = "MenuP_Imprimir_Fechamento_ImpostaPagina"
        Me.MenuP_Imprimir_Fechamento_ImpostaPagina.Size = New System.Drawing.Size(204, 22)
        Me.MenuP_Imprimir_Fechamento_ImpostaPagina.Text = "Configurar página"
        'MenuP_Imprimir_Fechamento_AntePrima
        Me.MenuP_Imprimir_Fechamento_AntePrima.Name = "MenuP_Imprimir_Fechamento_AntePrima"
        Me.MenuP_Imprimir_Fechamento_AntePrima.Size = New System.Drawing.Size(204, 22)
        Me.MenuP_Imprimir_Fechamento_AntePrima.Text = "Visualizar impressão"
        'MenuP_Imprimir_Fechamento_Separatore1
        Me.MenuP_Imprimir_Fechamento_Separatore1.Name = "MenuP_Imprimir_Fechamento_Separatore1"
        Me.MenuP_Imprimir_Fechamento_Separatore1.Size = New System.Drawing.Size(201, 6)
        'MenuP_Imprimir_Fechamento_Imprimir
        Me.MenuP_Imprimir_Fechamento_Imprimir.Name = "MenuP_Imprimir_Fechamento_Imprimir"
        Me.MenuP_Imprimir_Fechamento_Imprimir.Size = New System.Drawing.Size(204, 22)
        Me.MenuP_Imprimir_Fechamento_Imprimir.Text = "Imprimir"
        'MenuP_Imprimir_Volantes
        Me.MenuP_Imprimir_Volantes.Name = "MenuP_Imprimir_Volantes"
        Me.MenuP_Imprimir_Volantes.Size = New System.Drawing.Size(140, 22)
        Me.MenuP_Imprimir_Volantes.Text = "Volantes"
        'MenuP_Imprimir_PapelA4
        Me.MenuP_Imprimir_PapelA4.Name = "MenuP_Imprimir_PapelA4"
        Me.MenuP_Imprimir_PapelA4.Size = New System.Drawing.Size(140, 22)
        Me.MenuP_Imprimir_PapelA4.Text = "Papel A4"
        'MenuP_Imprimir_Online
        Me.MenuP_Imprimir_Online.Name = "MenuP_Imprimir_Online"
        Me.MenuP_Imprimir_Online.Size = New System.Drawing.Size(140, 22)
        Me.MenuP_Imprimir_Online.Text = "Online"
        'MenuP_Resultado
        Me.MenuP_Resultado.Name = "MenuP_Resultado"
        Me.MenuP_Resultado.Size = New System.Drawing.Size(71, 20)
        Me.MenuP_Resultado.Text = "Resultado"
        'MenuP_statistiche
        Me.MenuP_statistiche.Name = "MenuP_statistiche"
        Me.MenuP_statistiche.Size = New System.Drawing.Size(76, 20)
        Me.MenuP_statistiche.Text = "Estatísticas"
        'MenuP_Baixar
        Me.MenuP_Baixar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Baixar_Baixar, Me.ToolStripSeparator5, Me.MenuP_Baixar_AtualizarDB, Me.ToolStripSeparator4, Me.MenuP_Baixar_Exportar, Me.MenuP_Baixar_Ordem, Me.MenuP_Baixar_Distribuido25})
        Me.MenuP_Baixar.Name = "MenuP_Baixar"
        Me.MenuP_Baixar.Size = New System.Drawing.Size(51, 20)
        Me.MenuP_Baixar.Text = "Baixar"
        'MenuP_Baixar_Baixar
        Me.MenuP_Baixar_Baixar.Name = "MenuP_Baixar_Baixar"
        Me.MenuP_Baixar_Baixar.Size = New System.Drawing.Size(372, 22)
        Me.MenuP_Baixar_Baixar.Text = "Para ver as estatísticas nos filtros baixar todos os sorteios"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(369, 6)
        'MenuP_Baixar_AtualizarDB
        Me.MenuP_Baixar_AtualizarDB.BackColor = System.Drawing.SystemColors.Control
        Me.MenuP_Baixar_AtualizarDB.Name = "MenuP_Baixar_AtualizarDB"
        Me.MenuP_Baixar_AtualizarDB.Size = New System.Drawing.Size(372, 22)
        Me.MenuP_Baixar_AtualizarDB.Text = "Atualizar database dos sorteios no servidor"
        Me.MenuP_Baixar_AtualizarDB.Visible = False
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(369, 6)
        Me.ToolStripSeparator4.Visible = False
        'MenuP_Baixar_Exportar
        Me.MenuP_Baixar_Exportar.Enabled = False
        Me.MenuP_Baixar_Exportar.Name = "MenuP_Baixar_Exportar"
        Me.MenuP_Baixar_Exportar.Size = New System.Drawing.Size(372, 22)
        Me.MenuP_Baixar_Exportar.Text = "Exportar"
        'MenuP_Baixar_Ordem
        Me.MenuP_Baixar_Ordem.Checked = True
        Me.MenuP_Baixar_Ordem.CheckOnClick = True
        Me.MenuP_Baixar_Ordem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuP_Baixar_Ordem.Name = "MenuP_Baixar_Ordem"
        Me.MenuP_Baixar_Ordem.Size = New System.Drawing.Size(372, 22)
        Me.MenuP_Baixar_Ordem.Text = "Arquivo em ordem decrescente"
        'MenuP_Baixar_Distribuido25
        Me.MenuP_Baixar_Distribuido25.CheckOnClick = True
        Me.MenuP_Baixar_Distribuido25.Name = "MenuP_Baixar_Distribuido25"
        Me.MenuP_Baixar_Distribuido25.Size = New System.Drawing.Size(372, 22)
        Me.MenuP_Baixar_Distribuido25.Text = "Distribuído em 25 posições"
        'MenuP_AtualizarResultados
        Me.MenuP_AtualizarResultados.BackColor = System.Drawing.Color.Khaki
        Me.MenuP_AtualizarResultados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MenuP_AtualizarResultados.Name = "MenuP_AtualizarResultados"
        Me.MenuP_AtualizarResultados.Size = New System.Drawing.Size(122, 20)
        Me.MenuP_AtualizarResultados.Text = "Atualizar resultados"
        'MenuP_Help
        Me.MenuP_Help.Name = "MenuP_Help"
        Me.MenuP_Help.Size = New System.Drawing.Size(24, 20)
        Me.MenuP_Help.Text = "?"
        'OpenFileDialogApri
        Me.OpenFileDialogApri.DefaultExt = "flt"
        Me.OpenFileDialogApri.Filter = "File Lotofacil (*.flt)|*.flt"
        'SaveFileDialogSalva
        Me.SaveFileDialogSalva.DefaultExt = "flt"
        Me.SaveFileDialogSalva.Filter = "File Lotofacil (*.flt)|*.flt"
        'PrintDialogFechamento
        Me.PrintDialogFechamento.UseEXDialog = True
        'PrintPreviewDialogFechamento
        Me.PrintPreviewDialogFechamento.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogFechamento.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogFechamento.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogFechamento.Enabled = True
        Me.PrintPreviewDialogFechamento.Icon = CType(resources.GetObject("PrintPreviewDialogFechamento.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogFechamento.Name = "PrintPreviewDialogFechamento"
        Me.PrintPreviewDialogFechamento.Visible = False
        'TimerVerifica
        Me.TimerVerifica.Interval = 1000
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ButtonLog)
        Me.GroupBox1.Controls.Add(Me.PanelDataVencimento)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.PanelSelTodos)
        Me.GroupBox1.Controls.Add(Me.BMudarCustoAposta)
        Me.GroupBox1.Controls.Add(Me.LabelReduzindo)
        Me.GroupBox1.Controls.Add(Me.TextBoxCustoApostaSimples)
        Me.GroupBox1.Controls.Add(Me.LabelCustoSimples)
        Me.GroupBox1.Controls.Add(Me.LabelCusto)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.ButtonElabora)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabelTotali)
        Me.GroupBox1.Controls.Add(Me.PanelDezenas)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.LabelElaborate)
        Me.GroupBox1.Controls.Add(Me.PBelaborazione)
        Me.GroupBox1.Controls.Add(Me.LabelNumDezenas)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1176, 583)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        'ButtonLog
        Me.ButtonLog.Location = New System.Drawing.Point(11, 408)
        Me.ButtonLog.Name = "ButtonLog"
        Me.ButtonLog.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLog.TabIndex = 71
        Me.ButtonLog.Text = "Log"
        Me.ButtonLog.UseVisualStyleBackColor = True
        Me.ButtonLog.Visible = False
        'PanelDataVencimento
        Me.PanelDataVencimento.Controls.Add(Me.LabelDataVencimentoDescrizione)
        Me.PanelDataVencimento.Controls.Add(Me.LabelDataVencimento)
        Me.PanelDataVencimento.Location = New System.Drawing.Point(0, 14)
        Me.PanelDataVencimento.Name = "PanelDataVencimento"
        Me.PanelDataVencimento.Size = New System.Drawing.Size(243, 28)
        Me.PanelDataVencimento.TabIndex = 70
        Me.PanelDataVencimento.Visible = False
        'LabelDataVencimentoDescrizione
        Me.LabelDataVencimentoDescrizione.AutoSize = True
        Me.LabelDataVencimentoDescrizione.Location = New System.Drawing.Point(3, 7)
        Me.LabelDataVencimentoDescrizione.Name = "LabelDataVencimentoDescrizione"
        Me.LabelDataVencimentoDescrizione.Size = New System.Drawing.Size(156, 13)
        Me.LabelDataVencimentoDescrizione.TabIndex = 67
        Me.LabelDataVencimentoDescrizione.Text = "A sua assinatura venceu no dia"
        Me.LabelDataVencimentoDescrizione.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'LabelDataVencimento
        Me.LabelDataVencimento.AutoSize = True
        Me.LabelDataVencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDataVencimento.Location = New System.Drawing.Point(163, 7)
        Me.LabelDataVencimento.Name = "LabelDataVencimento"
        Me.LabelDataVencimento.Size = New System.Drawing.Size(75, 13)
        Me.LabelDataVencimento.TabIndex = 68
        Me.LabelDataVencimento.Text = "01/01/2015"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(101, 539)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "R$"
        'PanelSelTodos
        Me.PanelSelTodos.Controls.Add(Me.PBselezionaTutti)
        Me.PanelSelTodos.Controls.Add(Me.Label3)
        Me.PanelSelTodos.Controls.Add(Me.Label2)
        Me.PanelSelTodos.Controls.Add(Me.PBdeselezionaTutti)
        Me.PanelSelTodos.Location = New System.Drawing.Point(8, 87)
        Me.PanelSelTodos.Name = "PanelSelTodos"
        Me.PanelSelTodos.Size = New System.Drawing.Size(179, 74)
        Me.PanelSelTodos.TabIndex = 50
        'PBselezionaTutti
        Me.PBselezionaTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PBselezionaTutti.Image = My.Resources.Resources.DezAttivaPiccolo
        Me.PBselezionaTutti.Location = New System.Drawing.Point(3, 6)
        Me.PBselezionaTutti.Name = "PBselezionaTutti"
        Me.PBselezionaTutti.Size = New System.Drawing.Size(26, 25)
        Me.PBselezionaTutti.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBselezionaTutti.TabIndex = 2
        Me.PBselezionaTutti.TabStop = False
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(36, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Desselecionar todas"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(35, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Selecionar todas"
        'PBdeselezionaTutti
        Me.PBdeselezionaTutti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PBdeselezionaTutti.Image = My.Resources.Resources.DezNonAttivaPiccolo
        Me.PBdeselezionaTutti.Location = New System.Drawing.Point(3, 37)
        Me.PBdeselezionaTutti.Name = "PBdeselezionaTutti"
        Me.PBdeselezionaTutti.Size = New System.Drawing.Size(26, 25)
        Me.PBdeselezionaTutti.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBdeselezionaTutti.TabIndex = 3
        Me.PBdeselezionaTutti.TabStop = False
        'BMudarCustoAposta
        Me.BMudarCustoAposta.Location = New System.Drawing.Point(167, 443)
        Me.BMudarCustoAposta.Name = "BMudarCustoAposta"
        Me.BMudarCustoAposta.Size = New System.Drawing.Size(51, 20)
        Me.BMudarCustoAposta.TabIndex = 49
        Me.BMudarCustoAposta.Text = "Mudar"
        Me.BMudarCustoAposta.UseVisualStyleBackColor = True
        'LabelReduzindo
        Me.LabelReduzindo.AutoSize = True
        Me.LabelReduzindo.Location = New System.Drawing.Point(125, 564)
        Me.LabelReduzindo.Name = "LabelReduzindo"
        Me.LabelReduzindo.Size = New System.Drawing.Size(84, 13)
        Me.LabelReduzindo.TabIndex = 26
        Me.LabelReduzindo.Text = "LabelReduzindo"
        'TextBoxCustoApostaSimples
        Me.TextBoxCustoApostaSimples.Location = New System.Drawing.Point(120, 443)
        Me.TextBoxCustoApostaSimples.MaxLength = 4
        Me.TextBoxCustoApostaSimples.Name = "TextBoxCustoApostaSimples"
        Me.TextBoxCustoApostaSimples.Size = New System.Drawing.Size(39, 20)
        Me.TextBoxCustoApostaSimples.TabIndex = 25
        'LabelCustoSimples
        Me.LabelCustoSimples.AutoSize = True
        Me.LabelCustoSimples.Location = New System.Drawing.Point(8, 446)
        Me.LabelCustoSimples.Name = "LabelCustoSimples"
        Me.LabelCustoSimples.Size = New System.Drawing.Size(106, 13)
        Me.LabelCustoSimples.TabIndex = 24
        Me.LabelCustoSimples.Text = "Custo aposta simples"
        'LabelCusto
        Me.LabelCusto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelCusto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelCusto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCusto.ForeColor = System.Drawing.Color.Red
        Me.LabelCusto.Location = New System.Drawing.Point(128, 535)
        Me.LabelCusto.Name = "LabelCusto"
        Me.LabelCusto.Size = New System.Drawing.Size(90, 20)
        Me.LabelCusto.TabIndex = 22
        Me.LabelCusto.Text = "Label8"
        Me.LabelCusto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPageProcessamento)
        Me.TabControl1.Controls.Add(Me.TabPageReducao)
        Me.TabControl1.Controls.Add(Me.TabPageFisse)
        Me.TabControl1.Controls.Add(Me.TabPageDesdobramento)
        Me.TabControl1.Controls.Add(Me.TabPageConjuntos)
        Me.TabControl1.Controls.Add(Me.TabPageFiltrosB)
        Me.TabControl1.Controls.Add(Me.TabPageAfinidade)
        Me.TabControl1.Controls.Add(Me.TabPageLinhasColunas)
        Me.TabControl1.Controls.Add(Me.TabPageConsecutivos)
        Me.TabControl1.Controls.Add(Me.TabPageParesImpares)
        Me.TabControl1.Controls.Add(Me.TabPageSomas3)
        Me.TabControl1.Controls.Add(Me.TabPageRegraLinhas)
        Me.TabControl1.Controls.Add(Me.TabPagePosicoes)
        Me.TabControl1.Controls.Add(Me.TabPageRepeticoesNew)
        Me.TabControl1.Controls.Add(Me.TabPageCSN)
        Me.TabControl1.Controls.Add(Me.TabPageNovesFora)
        Me.TabControl1.Controls.Add(Me.TabPageAlgarismos)
        Me.TabControl1.Controls.Add(Me.TabPagePulos)
        Me.TabControl1.Controls.Add(Me.TabPageQuadrantes)
        Me.TabControl1.Controls.Add(Me.TabPageChaves3x5)
        Me.TabControl1.Controls.Add(Me.TabPageLimitador)
        Me.TabControl1.Controls.Add(Me.TabPageNaipes)
        Me.TabControl1.Controls.Add(Me.TabPagePontuacao2)
        Me.TabControl1.Location = New System.Drawing.Point(244, 14)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(922, 539)
        Me.TabControl1.TabIndex = 20
        'TabPageProcessamento
        Me.TabPageProcessamento.Controls.Add(Me.PanelProcessamento)
        Me.TabPageProcessamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageProcessamento.Location = New System.Drawing.Point(4, 40)
        Me.TabPageProcessamento.Name = "TabPageProcessamento"
        Me.TabPageProcessamento.Size = New System.Drawing.Size(914, 495)
        Me.TabPageProcessamento.TabIndex = 7
        Me.TabPageProcessamento.Text = "Processamento"
        Me.TabPageProcessamento.UseVisualStyleBackColor = True
        'PanelProcessamento
        Me.PanelProcessamento.AutoScroll = True
        Me.PanelProcessamento.Controls.Add(Me.GroupBoxSoltaza)
        Me.PanelProcessamento.Controls.Add(Me.GroupBoxElaboracaoAleatoria)
        Me.PanelProcessamento.Controls.Add(Me.PanelProcessamentoNumDez)
        Me.PanelProcessamento.Controls.Add(Me.PbJogoReduzido)
        Me.PanelProcessamento.Controls.Add(Me.PbJogoTradicional)
        Me.PanelProcessamento.Controls.Add(Me.ButtonCaricaJogoReduzido)
        Me.PanelProcessamento.Controls.Add(Me.Label18)
        Me.PanelProcessamento.Controls.Add(Me.LinkLabelBaixarSistemasRed)
        Me.PanelProcessamento.Controls.Add(Me.LinkLabelBaixarRed)
        Me.PanelProcessamento.Controls.Add(Me.Label31)
        Me.PanelProcessamento.Controls.Add(Me.TextBoxCaricaPercorsoReduzidos)
        Me.PanelProcessamento.Controls.Add(Me.Label29)
        Me.PanelProcessamento.Controls.Add(Me.RadioButtonReduzidos)
        Me.PanelProcessamento.Controls.Add(Me.RadioButtonNormale)
        Me.PanelProcessamento.Controls.Add(Me.Label17)
        Me.PanelProcessamento.Controls.Add(Me.PbJogoExcel)
        Me.PanelProcessamento.Controls.Add(Me.RadioButtonExcel)
        Me.PanelProcessamento.Location = New System.Drawing.Point(3, 3)
        Me.PanelProcessamento.Name = "PanelProcessamento"
        Me.PanelProcessamento.Size = New System.Drawing.Size(908, 491)
        Me.PanelProcessamento.TabIndex = 27
        'GroupBoxSoltaza
        Me.GroupBoxSoltaza.Controls.Add(Me.ButtonExcluirDaFileSoltaza)
        Me.GroupBoxSoltaza.Controls.Add(Me.LabelPathExcluirDaFileSoltaza)
        Me.GroupBoxSoltaza.Controls.Add(Me.CbAtivarExcluirDaFileSoltaza)
        Me.GroupBoxSoltaza.Controls.Add(Me.Label112)
        Me.GroupBoxSoltaza.Controls.Add(Me.Panel6)
        Me.GroupBoxSoltaza.Controls.Add(Me.Label91)
        Me.GroupBoxSoltaza.Controls.Add(Me.CbSoltaza)
        Me.GroupBoxSoltaza.Controls.Add(Me.Label90)
        Me.GroupBoxSoltaza.Controls.Add(Me.Label89)
        Me.GroupBoxSoltaza.Location = New System.Drawing.Point(536, 212)
        Me.GroupBoxSoltaza.Name = "GroupBoxSoltaza"
        Me.GroupBoxSoltaza.Size = New System.Drawing.Size(280, 270)
        Me.GroupBoxSoltaza.TabIndex = 61
        Me.GroupBoxSoltaza.TabStop = False
        Me.GroupBoxSoltaza.Text = "Soltaza"
        'ButtonExcluirDaFileSoltaza
        Me.ButtonExcluirDaFileSoltaza.Image = My.Resources.Resources.openHS
        Me.ButtonExcluirDaFileSoltaza.Location = New System.Drawing.Point(245, 236)
        Me.ButtonExcluirDaFileSoltaza.Name = "ButtonExcluirDaFileSoltaza"
        Me.ButtonExcluirDaFileSoltaza.Size = New System.Drawing.Size(26, 23)
        Me.ButtonExcluirDaFileSoltaza.TabIndex = 8
        Me.ButtonExcluirDaFileSoltaza.UseVisualStyleBackColor = True
        'LabelPathExcluirDaFileSoltaza
        Me.LabelPathExcluirDaFileSoltaza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPathExcluirDaFileSoltaza.Location = New System.Drawing.Point(12, 236)
        Me.LabelPathExcluirDaFileSoltaza.Name = "LabelPathExcluirDaFileSoltaza"
        Me.LabelPathExcluirDaFileSoltaza.Size = New System.Drawing.Size(227, 23)
        Me.LabelPathExcluirDaFileSoltaza.TabIndex = 7
        Me.LabelPathExcluirDaFileSoltaza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CbAtivarExcluirDaFileSoltaza
        Me.CbAtivarExcluirDaFileSoltaza.AutoSize = True
        Me.CbAtivarExcluirDaFileSoltaza.Enabled = False
        Me.CbAtivarExcluirDaFileSoltaza.Location = New System.Drawing.Point(12, 209)
        Me.CbAtivarExcluirDaFileSoltaza.Name = "CbAtivarExcluirDaFileSoltaza"
        Me.CbAtivarExcluirDaFileSoltaza.Size = New System.Drawing.Size(206, 17)
        Me.CbAtivarExcluirDaFileSoltaza.TabIndex = 6
        Me.CbAtivarExcluirDaFileSoltaza.Text = "Selecionar para ativar exclução da file"
        Me.CbAtivarExcluirDaFileSoltaza.UseVisualStyleBackColor = True
        'Label112
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(9, 187)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(84, 13)
        Me.Label112.TabIndex = 5
        Me.Label112.Text = "Excluir da file"
        'Panel6
        Me.Panel6.Controls.Add(Me.ButtonPathFileSoltaza)
        Me.Panel6.Controls.Add(Me.LabelPathFileSoltaza)
        Me.Panel6.Controls.Add(Me.RbEstSoltazaDaFile)
        Me.Panel6.Controls.Add(Me.RbEstSoltazaDaSorteios)
        Me.Panel6.Location = New System.Drawing.Point(8, 116)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(266, 68)
        Me.Panel6.TabIndex = 4
        'ButtonPathFileSoltaza
        Me.ButtonPathFileSoltaza.Image = My.Resources.Resources.openHS
        Me.ButtonPathFileSoltaza.Location = New System.Drawing.Point(237, 33)
        Me.ButtonPathFileSoltaza.Name = "ButtonPathFileSoltaza"
        Me.ButtonPathFileSoltaza.Size = New System.Drawing.Size(26, 23)
        Me.ButtonPathFileSoltaza.TabIndex = 3
        Me.ButtonPathFileSoltaza.UseVisualStyleBackColor = True
        'LabelPathFileSoltaza
        Me.LabelPathFileSoltaza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelPathFileSoltaza.Location = New System.Drawing.Point(4, 33)
        Me.LabelPathFileSoltaza.Name = "LabelPathFileSoltaza"
        Me.LabelPathFileSoltaza.Size = New System.Drawing.Size(227, 23)
        Me.LabelPathFileSoltaza.TabIndex = 2
        Me.LabelPathFileSoltaza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'RbEstSoltazaDaFile
        Me.RbEstSoltazaDaFile.AutoSize = True
        Me.RbEstSoltazaDaFile.Checked = True
        Me.RbEstSoltazaDaFile.Enabled = False
        Me.RbEstSoltazaDaFile.Location = New System.Drawing.Point(144, 4)
        Me.RbEstSoltazaDaFile.Name = "RbEstSoltazaDaFile"
        Me.RbEstSoltazaDaFile.Size = New System.Drawing.Size(94, 17)
        Me.RbEstSoltazaDaFile.TabIndex = 1
        Me.RbEstSoltazaDaFile.TabStop = True
        Me.RbEstSoltazaDaFile.Text = "Da File txt/csv"
        Me.RbEstSoltazaDaFile.UseVisualStyleBackColor = True
        'RbEstSoltazaDaSorteios
        Me.RbEstSoltazaDaSorteios.AutoSize = True
        Me.RbEstSoltazaDaSorteios.Enabled = False
        Me.RbEstSoltazaDaSorteios.Location = New System.Drawing.Point(4, 4)
        Me.RbEstSoltazaDaSorteios.Name = "RbEstSoltazaDaSorteios"
        Me.RbEstSoltazaDaSorteios.Size = New System.Drawing.Size(109, 17)
        Me.RbEstSoltazaDaSorteios.TabIndex = 0
        Me.RbEstSoltazaDaSorteios.Text = "Da Sorteios Caixa"
        Me.RbEstSoltazaDaSorteios.UseVisualStyleBackColor = True
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(9, 100)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(113, 13)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "Estatísticas da file"
        'CbSoltaza
        Me.CbSoltaza.AutoSize = True
        Me.CbSoltaza.Location = New System.Drawing.Point(12, 38)
        Me.CbSoltaza.Name = "CbSoltaza"
        Me.CbSoltaza.Size = New System.Drawing.Size(206, 17)
        Me.CbSoltaza.TabIndex = 0
        Me.CbSoltaza.Text = "Selecionar para ativar a filtragem AND"
        Me.CbSoltaza.UseVisualStyleBackColor = True
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(9, 18)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(88, 13)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "Filtragem AND"
        'Label89
        Me.Label89.Location = New System.Drawing.Point(21, 61)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(241, 30)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = "Os filtros do conjunto ""AND"" serão todos os grupos Chaves criados, Somas e Pares/" &
    "Ímpares"
        'GroupBoxElaboracaoAleatoria
        Me.GroupBoxElaboracaoAleatoria.Controls.Add(Me.PanelAleatoriasGeral)
        Me.GroupBoxElaboracaoAleatoria.Controls.Add(Me.LinkLabelElaboracaoAleatoria)
        Me.GroupBoxElaboracaoAleatoria.Controls.Add(Me.CbAtivarElaboraAleatorio)
        Me.GroupBoxElaboracaoAleatoria.Location = New System.Drawing.Point(12, 318)
        Me.GroupBoxElaboracaoAleatoria.Name = "GroupBoxElaboracaoAleatoria"
        Me.GroupBoxElaboracaoAleatoria.Size = New System.Drawing.Size(501, 170)
        Me.GroupBoxElaboracaoAleatoria.TabIndex = 60
        Me.GroupBoxElaboracaoAleatoria.TabStop = False
        Me.GroupBoxElaboracaoAleatoria.Text = "Elaboração aleatória"
        'PanelAleatoriasGeral
        Me.PanelAleatoriasGeral.Controls.Add(Me.PanelAleatorioMetodo2)
        Me.PanelAleatoriasGeral.Controls.Add(Me.RbMetodo3)
        Me.PanelAleatoriasGeral.Controls.Add(Me.RbMetodo2)
        Me.PanelAleatoriasGeral.Controls.Add(Me.RbMetodo1)
        Me.PanelAleatoriasGeral.Controls.Add(Me.TbApostasAleatorias)
        Me.PanelAleatoriasGeral.Controls.Add(Me.Label111)
        Me.PanelAleatoriasGeral.Enabled = False
        Me.PanelAleatoriasGeral.Location = New System.Drawing.Point(6, 42)
        Me.PanelAleatoriasGeral.Name = "PanelAleatoriasGeral"
        Me.PanelAleatoriasGeral.Size = New System.Drawing.Size(489, 122)
        Me.PanelAleatoriasGeral.TabIndex = 7
        'PanelAleatorioMetodo2
        Me.PanelAleatorioMetodo2.Controls.Add(Me.CbFiltrar)
        Me.PanelAleatorioMetodo2.Controls.Add(Me.CbNovoAleatorio)
        Me.PanelAleatorioMetodo2.Enabled = False
        Me.PanelAleatorioMetodo2.Location = New System.Drawing.Point(325, 31)
        Me.PanelAleatorioMetodo2.Name = "PanelAleatorioMetodo2"
        Me.PanelAleatorioMetodo2.Size = New System.Drawing.Size(148, 53)
        Me.PanelAleatorioMetodo2.TabIndex = 9
        'CbFiltrar
        Me.CbFiltrar.AutoSize = True
        Me.CbFiltrar.Location = New System.Drawing.Point(13, 30)
        Me.CbFiltrar.Name = "CbFiltrar"
        Me.CbFiltrar.Size = New System.Drawing.Size(51, 17)
        Me.CbFiltrar.TabIndex = 1
        Me.CbFiltrar.Text = "Filtrar"
        Me.CbFiltrar.UseVisualStyleBackColor = True
        'CbNovoAleatorio
        Me.CbNovoAleatorio.AutoSize = True
        Me.CbNovoAleatorio.Checked = True
        Me.CbNovoAleatorio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbNovoAleatorio.Location = New System.Drawing.Point(13, 7)
        Me.CbNovoAleatorio.Name = "CbNovoAleatorio"
        Me.CbNovoAleatorio.Size = New System.Drawing.Size(95, 17)
        Me.CbNovoAleatorio.TabIndex = 0
        Me.CbNovoAleatorio.Text = "Gerar aleatório"
        Me.CbNovoAleatorio.UseVisualStyleBackColor = True
        'RbMetodo3
        Me.RbMetodo3.AutoSize = True
        Me.RbMetodo3.Location = New System.Drawing.Point(165, 90)
        Me.RbMetodo3.Name = "RbMetodo3"
        Me.RbMetodo3.Size = New System.Drawing.Size(113, 17)
        Me.RbMetodo3.TabIndex = 8
        Me.RbMetodo3.Text = "Método aleatório 3"
        Me.RbMetodo3.UseVisualStyleBackColor = True
        'RbMetodo2
        Me.RbMetodo2.AutoSize = True
        Me.RbMetodo2.Location = New System.Drawing.Point(165, 40)
        Me.RbMetodo2.Name = "RbMetodo2"
        Me.RbMetodo2.Size = New System.Drawing.Size(113, 17)
        Me.RbMetodo2.TabIndex = 7
        Me.RbMetodo2.Text = "Método aleatório 2"
        Me.RbMetodo2.UseVisualStyleBackColor = True
        'RbMetodo1
        Me.RbMetodo1.AutoSize = True
        Me.RbMetodo1.Checked = True
        Me.RbMetodo1.Location = New System.Drawing.Point(165, 13)
        Me.RbMetodo1.Name = "RbMetodo1"
        Me.RbMetodo1.Size = New System.Drawing.Size(113, 17)
        Me.RbMetodo1.TabIndex = 6
        Me.RbMetodo1.TabStop = True
        Me.RbMetodo1.Text = "Método aleatório 1"
        Me.RbMetodo1.UseVisualStyleBackColor = True
        'TbApostasAleatorias
        Me.TbApostasAleatorias.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbApostasAleatorias.Location = New System.Drawing.Point(3, 26)
        Me.TbApostasAleatorias.Name = "TbApostasAleatorias"
        Me.TbApostasAleatorias.Size = New System.Drawing.Size(100, 23)
        Me.TbApostasAleatorias.TabIndex = 4
        'Label111
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(3, 9)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(117, 13)
        Me.Label111.TabIndex = 5
        Me.Label111.Text = "Quantidade de apostas"
        'LinkLabelElaboracaoAleatoria
        Me.LinkLabelElaboracaoAleatoria.AutoSize = True
        Me.LinkLabelElaboracaoAleatoria.Location = New System.Drawing.Point(366, 17)
        Me.LinkLabelElaboracaoAleatoria.Name = "LinkLabelElaboracaoAleatoria"
        Me.LinkLabelElaboracaoAleatoria.Size = New System.Drawing.Size(84, 13)
        Me.LinkLabelElaboracaoAleatoria.TabIndex = 6
        Me.LinkLabelElaboracaoAleatoria.TabStop = True
        Me.LinkLabelElaboracaoAleatoria.Text = "Como funciona?"
        'CbAtivarElaboraAleatorio
        Me.CbAtivarElaboraAleatorio.AutoSize = True
        Me.CbAtivarElaboraAleatorio.Location = New System.Drawing.Point(27, 19)
        Me.CbAtivarElaboraAleatorio.Name = "CbAtivarElaboraAleatorio"
        Me.CbAtivarElaboraAleatorio.Size = New System.Drawing.Size(154, 17)
        Me.CbAtivarElaboraAleatorio.TabIndex = 3
        Me.CbAtivarElaboraAleatorio.Text = "Ativar Elaboração Aleatória"
        Me.CbAtivarElaboraAleatorio.UseVisualStyleBackColor = True
        'PanelProcessamentoNumDez
        Me.PanelProcessamentoNumDez.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelProcessamentoNumDez.Controls.Add(Me.LabelValor20)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.LabelValor18)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.LabelValor17)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Rb20Num)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.LabelValor16)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.LabelValor19)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.LabelValor15)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Label57)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Rb19Num)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Rb18Num)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Rb17Num)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Rb16Num)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Rb15Num)
        Me.PanelProcessamentoNumDez.Controls.Add(Me.Label56)
        Me.PanelProcessamentoNumDez.Location = New System.Drawing.Point(612, 12)
        Me.PanelProcessamentoNumDez.Name = "PanelProcessamentoNumDez"
        Me.PanelProcessamentoNumDez.Size = New System.Drawing.Size(268, 194)
        Me.PanelProcessamentoNumDez.TabIndex = 58
        'LabelValor20
        Me.LabelValor20.AutoSize = True
        Me.LabelValor20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValor20.Location = New System.Drawing.Point(153, 158)
        Me.LabelValor20.Name = "LabelValor20"
        Me.LabelValor20.Size = New System.Drawing.Size(14, 13)
        Me.LabelValor20.TabIndex = 17
        Me.LabelValor20.Text = "0"
        Me.LabelValor20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LabelValor18
        Me.LabelValor18.AutoSize = True
        Me.LabelValor18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValor18.Location = New System.Drawing.Point(153, 112)
        Me.LabelValor18.Name = "LabelValor18"
        Me.LabelValor18.Size = New System.Drawing.Size(14, 13)
        Me.LabelValor18.TabIndex = 13
        Me.LabelValor18.Text = "0"
        Me.LabelValor18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LabelValor17
        Me.LabelValor17.AutoSize = True
        Me.LabelValor17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValor17.Location = New System.Drawing.Point(153, 87)
        Me.LabelValor17.Name = "LabelValor17"
        Me.LabelValor17.Size = New System.Drawing.Size(14, 13)
        Me.LabelValor17.TabIndex = 12
        Me.LabelValor17.Text = "0"
        Me.LabelValor17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Rb20Num
        Me.Rb20Num.AutoSize = True
        Me.Rb20Num.Location = New System.Drawing.Point(46, 156)
        Me.Rb20Num.Name = "Rb20Num"
        Me.Rb20Num.Size = New System.Drawing.Size(37, 17)
        Me.Rb20Num.TabIndex = 16
        Me.Rb20Num.Text = "20"
        Me.Rb20Num.UseVisualStyleBackColor = True
        'LabelValor16
        Me.LabelValor16.AutoSize = True
        Me.LabelValor16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValor16.Location = New System.Drawing.Point(153, 63)
        Me.LabelValor16.Name = "LabelValor16"
        Me.LabelValor16.Size = New System.Drawing.Size(14, 13)
        Me.LabelValor16.TabIndex = 11
        Me.LabelValor16.Text = "0"
        Me.LabelValor16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LabelValor19
        Me.LabelValor19.AutoSize = True
        Me.LabelValor19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValor19.Location = New System.Drawing.Point(153, 133)
        Me.LabelValor19.Name = "LabelValor19"
        Me.LabelValor19.Size = New System.Drawing.Size(14, 13)
        Me.LabelValor19.TabIndex = 15
        Me.LabelValor19.Text = "0"
        Me.LabelValor19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LabelValor15
        Me.LabelValor15.AutoSize = True
        Me.LabelValor15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelValor15.Location = New System.Drawing.Point(153, 35)
        Me.LabelValor15.Name = "LabelValor15"
        Me.LabelValor15.Size = New System.Drawing.Size(14, 13)
        Me.LabelValor15.TabIndex = 10
        Me.LabelValor15.Text = "0"
        Me.LabelValor15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label57
        Me.Label57.BackColor = System.Drawing.Color.PeachPuff
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(122, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(141, 23)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "Valor de uma aposta"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Rb19Num
        Me.Rb19Num.AutoSize = True
        Me.Rb19Num.Location = New System.Drawing.Point(46, 131)
        Me.Rb19Num.Name = "Rb19Num"
        Me.Rb19Num.Size = New System.Drawing.Size(37, 17)
        Me.Rb19Num.TabIndex = 14
        Me.Rb19Num.Text = "19"
        Me.Rb19Num.UseVisualStyleBackColor = True
        'Rb18Num
        Me.Rb18Num.AutoSize = True
        Me.Rb18Num.Location = New System.Drawing.Point(46, 108)
        Me.Rb18Num.Name = "Rb18Num"
        Me.Rb18Num.Size = New System.Drawing.Size(37, 17)
        Me.Rb18Num.TabIndex = 4
        Me.Rb18Num.Text = "18"
        Me.Rb18Num.UseVisualStyleBackColor = True
        'Rb17Num
        Me.Rb17Num.AutoSize = True
        Me.Rb17Num.Location = New System.Drawing.Point(46, 83)
        Me.Rb17Num.Name = "Rb17Num"
        Me.Rb17Num.Size = New System.Drawing.Size(37, 17)
        Me.Rb17Num.TabIndex = 3
        Me.Rb17Num.Text = "17"
        Me.Rb17Num.UseVisualStyleBackColor = True
        'Rb16Num
        Me.Rb16Num.AutoSize = True
        Me.Rb16Num.Location = New System.Drawing.Point(46, 58)
        Me.Rb16Num.Name = "Rb16Num"
        Me.Rb16Num.Size = New System.Drawing.Size(37, 17)
        Me.Rb16Num.TabIndex = 2
        Me.Rb16Num.Text = "16"
        Me.Rb16Num.UseVisualStyleBackColor = True
        'Rb15Num
        Me.Rb15Num.AutoSize = True
        Me.Rb15Num.Checked = True
        Me.Rb15Num.Location = New System.Drawing.Point(46, 33)
        Me.Rb15Num.Name = "Rb15Num"
        Me.Rb15Num.Size = New System.Drawing.Size(37, 17)
        Me.Rb15Num.TabIndex = 1
        Me.Rb15Num.TabStop = True
        Me.Rb15Num.Text = "15"
        Me.Rb15Num.UseVisualStyleBackColor = True
        'Label56
        Me.Label56.BackColor = System.Drawing.Color.PeachPuff
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(3, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(116, 23)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Dezenas por aposta"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'PbJogoReduzido
        Me.PbJogoReduzido.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbJogoReduzido.Image = My.Resources.Resources.pintrosso
        Me.PbJogoReduzido.Location = New System.Drawing.Point(62, 172)
        Me.PbJogoReduzido.Name = "PbJogoReduzido"
        Me.PbJogoReduzido.Size = New System.Drawing.Size(15, 15)
        Me.PbJogoReduzido.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbJogoReduzido.TabIndex = 46
        Me.PbJogoReduzido.TabStop = False
        'PbJogoTradicional
        Me.PbJogoTradicional.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbJogoTradicional.Image = My.Resources.Resources.pintrosso
        Me.PbJogoTradicional.Location = New System.Drawing.Point(62, 46)
        Me.PbJogoTradicional.Name = "PbJogoTradicional"
        Me.PbJogoTradicional.Size = New System.Drawing.Size(15, 15)
        Me.PbJogoTradicional.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbJogoTradicional.TabIndex = 45
        Me.PbJogoTradicional.TabStop = False
        'ButtonCaricaJogoReduzido
        Me.ButtonCaricaJogoReduzido.Image = My.Resources.Resources.openHS
        Me.ButtonCaricaJogoReduzido.Location = New System.Drawing.Point(434, 221)
        Me.ButtonCaricaJogoReduzido.Name = "ButtonCaricaJogoReduzido"
        Me.ButtonCaricaJogoReduzido.Size = New System.Drawing.Size(45, 23)
        Me.ButtonCaricaJogoReduzido.TabIndex = 44
        Me.ButtonCaricaJogoReduzido.UseVisualStyleBackColor = True
        'Label18
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(59, 12)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(420, 20)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Gerar o fechamento em maneira tradicional"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LinkLabelBaixarSistemasRed
        Me.LinkLabelBaixarSistemasRed.AutoSize = True
        Me.LinkLabelBaixarSistemasRed.Location = New System.Drawing.Point(64, 282)
        Me.LinkLabelBaixarSistemasRed.Name = "LinkLabelBaixarSistemasRed"
        Me.LinkLabelBaixarSistemasRed.Size = New System.Drawing.Size(209, 13)
        Me.LinkLabelBaixarSistemasRed.TabIndex = 42
        Me.LinkLabelBaixarSistemasRed.TabStop = True
        Me.LinkLabelBaixarSistemasRed.Text = "Baixar sistemas reduzidos já desenvolvidos"
        'LinkLabelBaixarRed
        Me.LinkLabelBaixarRed.AutoSize = True
        Me.LinkLabelBaixarRed.Location = New System.Drawing.Point(64, 257)
        Me.LinkLabelBaixarRed.Name = "LinkLabelBaixarRed"
        Me.LinkLabelBaixarRed.Size = New System.Drawing.Size(226, 13)
        Me.LinkLabelBaixarRed.TabIndex = 41
        Me.LinkLabelBaixarRed.TabStop = True
        Me.LinkLabelBaixarRed.Text = "Baixar aplicativo para gerar sistemas reduzidos"
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(64, 208)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(140, 13)
        Me.Label31.TabIndex = 40
        Me.Label31.Text = "Nome e caminho do sistema"
        'TextBoxCaricaPercorsoReduzidos
        Me.TextBoxCaricaPercorsoReduzidos.Location = New System.Drawing.Point(67, 224)
        Me.TextBoxCaricaPercorsoReduzidos.Name = "TextBoxCaricaPercorsoReduzidos"
        Me.TextBoxCaricaPercorsoReduzidos.Size = New System.Drawing.Size(356, 20)
        Me.TextBoxCaricaPercorsoReduzidos.TabIndex = 38
        'Label29
        Me.Label29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(59, 140)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Padding = New System.Windows.Forms.Padding(3)
        Me.Label29.Size = New System.Drawing.Size(420, 20)
        Me.Label29.TabIndex = 37
        Me.Label29.Text = "Gerar o fechamento utilizando um sistema reduzido salvo anteriormente"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'RadioButtonReduzidos
        Me.RadioButtonReduzidos.AutoSize = True
        Me.RadioButtonReduzidos.Enabled = False
        Me.RadioButtonReduzidos.Location = New System.Drawing.Point(110, 170)
        Me.RadioButtonReduzidos.Name = "RadioButtonReduzidos"
        Me.RadioButtonReduzidos.Size = New System.Drawing.Size(75, 17)
        Me.RadioButtonReduzidos.TabIndex = 28
        Me.RadioButtonReduzidos.Text = "Reduzidos"
        Me.RadioButtonReduzidos.UseVisualStyleBackColor = True
        'RadioButtonNormale
        Me.RadioButtonNormale.AutoSize = True
        Me.RadioButtonNormale.Checked = True
        Me.RadioButtonNormale.Location = New System.Drawing.Point(115, 44)
        Me.RadioButtonNormale.Name = "RadioButtonNormale"
        Me.RadioButtonNormale.Size = New System.Drawing.Size(77, 17)
        Me.RadioButtonNormale.TabIndex = 27
        Me.RadioButtonNormale.TabStop = True
        Me.RadioButtonNormale.Text = "Tradicional"
        Me.RadioButtonNormale.UseVisualStyleBackColor = True
        'Label17
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(59, 74)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(420, 20)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Fechamento importado"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PbJogoExcel
        Me.PbJogoExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbJogoExcel.Image = My.Resources.Resources.pintrosso
        Me.PbJogoExcel.Location = New System.Drawing.Point(62, 106)
        Me.PbJogoExcel.Name = "PbJogoExcel"
        Me.PbJogoExcel.Size = New System.Drawing.Size(15, 15)
        Me.PbJogoExcel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbJogoExcel.TabIndex = 26
        Me.PbJogoExcel.TabStop = False
        'RadioButtonExcel
        Me.RadioButtonExcel.AutoSize = True
        Me.RadioButtonExcel.Enabled = False
        Me.RadioButtonExcel.Location = New System.Drawing.Point(115, 106)
        Me.RadioButtonExcel.Name = "RadioButtonExcel"
        Me.RadioButtonExcel.Size = New System.Drawing.Size(108, 17)
        Me.RadioButtonExcel.TabIndex = 25
        Me.RadioButtonExcel.Text = "Texto (*.txt/*.csv)"
        Me.RadioButtonExcel.UseMnemonic = False
        Me.RadioButtonExcel.UseVisualStyleBackColor = True
        'TabPageReducao
        Me.TabPageReducao.Controls.Add(Me.PanelReducaoGeral)
        Me.TabPageReducao.Location = New System.Drawing.Point(4, 40)
        Me.TabPageReducao.Name = "TabPageReducao"
        Me.TabPageReducao.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageReducao.Size = New System.Drawing.Size(914, 495)
        Me.TabPageReducao.TabIndex = 1
        Me.TabPageReducao.Text = "Redução"
        Me.TabPageReducao.UseVisualStyleBackColor = True
        'PanelReducaoGeral
        Me.PanelReducaoGeral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PanelReducaoGeral.AutoScroll = True
        Me.PanelReducaoGeral.Controls.Add(Me.Panel3)
        Me.PanelReducaoGeral.Controls.Add(Me.PanelRiduzioneSx)
        Me.PanelReducaoGeral.Controls.Add(Me.GroupBoxJalrania)
        Me.PanelReducaoGeral.Controls.Add(Me.Label33)
        Me.PanelReducaoGeral.Controls.Add(Me.PanelRidJS)
        Me.PanelReducaoGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelReducaoGeral.Name = "PanelReducaoGeral"
        Me.PanelReducaoGeral.Size = New System.Drawing.Size(908, 471)
        Me.PanelReducaoGeral.TabIndex = 20
        'Panel3
        Me.Panel3.Controls.Add(Me.Label58)
        Me.Panel3.Controls.Add(Me.PictureBox_17)
        Me.Panel3.Controls.Add(Me.Label59)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.PictureBox_16)
        Me.Panel3.Controls.Add(Me.PictureBox_15)
        Me.Panel3.Location = New System.Drawing.Point(560, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(174, 144)
        Me.Panel3.TabIndex = 26
        Me.Panel3.Visible = False
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label58.Location = New System.Drawing.Point(52, 108)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(112, 18)
        Me.Label58.TabIndex = 19
        Me.Label58.Text = "Redução 15"
        'PictureBox_17
        Me.PictureBox_17.Image = My.Resources.Resources.CBpiccoloGrigio
        Me.PictureBox_17.Location = New System.Drawing.Point(14, 5)
        Me.PictureBox_17.Name = "PictureBox_17"
        Me.PictureBox_17.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_17.TabIndex = 24
        Me.PictureBox_17.TabStop = False
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label59.Location = New System.Drawing.Point(52, 61)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(112, 18)
        Me.Label59.TabIndex = 20
        Me.Label59.Text = "Redução 16"
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Enabled = False
        Me.Label60.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label60.Location = New System.Drawing.Point(51, 14)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 18)
        Me.Label60.TabIndex = 21
        Me.Label60.Text = "Redução 17"
        'PictureBox_16
        Me.PictureBox_16.Enabled = False
        Me.PictureBox_16.Image = My.Resources.Resources.CBpiccoloGrigio
        Me.PictureBox_16.Location = New System.Drawing.Point(14, 52)
        Me.PictureBox_16.Name = "PictureBox_16"
        Me.PictureBox_16.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_16.TabIndex = 23
        Me.PictureBox_16.TabStop = False
        'PictureBox_15
        Me.PictureBox_15.Enabled = False
        Me.PictureBox_15.Image = My.Resources.Resources.CBpiccoloGrigio
        Me.PictureBox_15.Location = New System.Drawing.Point(14, 99)
        Me.PictureBox_15.Name = "PictureBox_15"
        Me.PictureBox_15.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_15.TabIndex = 22
        Me.PictureBox_15.TabStop = False
        'PanelRiduzioneSx
        Me.PanelRiduzioneSx.Controls.Add(Me.Label11)
        Me.PanelRiduzioneSx.Controls.Add(Me.PictureBox_11)
        Me.PanelRiduzioneSx.Controls.Add(Me.Label10)
        Me.PanelRiduzioneSx.Controls.Add(Me.Label16)
        Me.PanelRiduzioneSx.Controls.Add(Me.PictureBox_13)
        Me.PanelRiduzioneSx.Controls.Add(Me.PictureBox_10)
        Me.PanelRiduzioneSx.Controls.Add(Me.PictureBox_12)
        Me.PanelRiduzioneSx.Controls.Add(Me.Label12)
        Me.PanelRiduzioneSx.Controls.Add(Me.PictureBox_14)
        Me.PanelRiduzioneSx.Controls.Add(Me.Label8)
        Me.PanelRiduzioneSx.Controls.Add(Me.Label15)
        Me.PanelRiduzioneSx.Controls.Add(Me.PictureBox_9)
        Me.PanelRiduzioneSx.Location = New System.Drawing.Point(72, 37)
        Me.PanelRiduzioneSx.Name = "PanelRiduzioneSx"
        Me.PanelRiduzioneSx.Size = New System.Drawing.Size(173, 398)
        Me.PanelRiduzioneSx.TabIndex = 25
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label11.Location = New System.Drawing.Point(41, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 18)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Garantia 12"
        'PictureBox_11
        Me.PictureBox_11.Image = My.Resources.Resources.CheckBoxVuoto
        Me.PictureBox_11.Location = New System.Drawing.Point(3, 211)
        Me.PictureBox_11.Name = "PictureBox_11"
        Me.PictureBox_11.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_11.TabIndex = 9
        Me.PictureBox_11.TabStop = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label10.Location = New System.Drawing.Point(41, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(111, 18)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Garantia 13"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label16.Location = New System.Drawing.Point(41, 348)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 18)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Garantia 9"
        'PictureBox_13
        Me.PictureBox_13.Image = My.Resources.Resources.CheckBoxVuoto
        Me.PictureBox_13.Location = New System.Drawing.Point(3, 83)
        Me.PictureBox_13.Name = "PictureBox_13"
        Me.PictureBox_13.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_13.TabIndex = 7
        Me.PictureBox_13.TabStop = False
        'PictureBox_10
        Me.PictureBox_10.Image = My.Resources.Resources.CheckBoxVuoto
        Me.PictureBox_10.Location = New System.Drawing.Point(3, 275)
        Me.PictureBox_10.Name = "PictureBox_10"
        Me.PictureBox_10.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_10.TabIndex = 15
        Me.PictureBox_10.TabStop = False
        'PictureBox_12
        Me.PictureBox_12.Image = My.Resources.Resources.CheckBoxVuoto
        Me.PictureBox_12.Location = New System.Drawing.Point(3, 147)
        Me.PictureBox_12.Name = "PictureBox_12"
        Me.PictureBox_12.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_12.TabIndex = 8
        Me.PictureBox_12.TabStop = False
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label12.Location = New System.Drawing.Point(41, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 18)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Garantia 11"
        'PictureBox_14
        Me.PictureBox_14.Image = My.Resources.Resources.CheckBoxVuoto
        Me.PictureBox_14.Location = New System.Drawing.Point(3, 19)
        Me.PictureBox_14.Name = "PictureBox_14"
        Me.PictureBox_14.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_14.TabIndex = 6
        Me.PictureBox_14.TabStop = False
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label8.Location = New System.Drawing.Point(41, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 18)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Garantia 14"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label15.Location = New System.Drawing.Point(41, 284)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 18)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Garantia 10"
        'PictureBox_9
        Me.PictureBox_9.Image = My.Resources.Resources.CheckBoxVuoto
        Me.PictureBox_9.Location = New System.Drawing.Point(3, 339)
        Me.PictureBox_9.Name = "PictureBox_9"
        Me.PictureBox_9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox_9.TabIndex = 17
        Me.PictureBox_9.TabStop = False
        'GroupBoxJalrania
        Me.GroupBoxJalrania.Controls.Add(Me.Panel8)
        Me.GroupBoxJalrania.Controls.Add(Me.PanelAtivarND)
        Me.GroupBoxJalrania.Controls.Add(Me.CbAtivarND)
        Me.GroupBoxJalrania.Location = New System.Drawing.Point(369, 188)
        Me.GroupBoxJalrania.Name = "GroupBoxJalrania"
        Me.GroupBoxJalrania.Size = New System.Drawing.Size(435, 275)
        Me.GroupBoxJalrania.TabIndex = 24
        Me.GroupBoxJalrania.TabStop = False
        Me.GroupBoxJalrania.Text = "Jalrania"
        Me.GroupBoxJalrania.Visible = False
        'Panel8
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.ButtonExcluirCombinacoes)
        Me.Panel8.Controls.Add(Me.CbAtivarFiltroExcluirComb)
        Me.Panel8.Location = New System.Drawing.Point(17, 128)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(412, 38)
        Me.Panel8.TabIndex = 12
        'ButtonExcluirCombinacoes
        Me.ButtonExcluirCombinacoes.Location = New System.Drawing.Point(228, 6)
        Me.ButtonExcluirCombinacoes.Name = "ButtonExcluirCombinacoes"
        Me.ButtonExcluirCombinacoes.Size = New System.Drawing.Size(161, 23)
        Me.ButtonExcluirCombinacoes.TabIndex = 1
        Me.ButtonExcluirCombinacoes.Text = "Configurar combinações"
        Me.ButtonExcluirCombinacoes.UseVisualStyleBackColor = True
        'CbAtivarFiltroExcluirComb
        Me.CbAtivarFiltroExcluirComb.AutoSize = True
        Me.CbAtivarFiltroExcluirComb.Location = New System.Drawing.Point(10, 12)
        Me.CbAtivarFiltroExcluirComb.Name = "CbAtivarFiltroExcluirComb"
        Me.CbAtivarFiltroExcluirComb.Size = New System.Drawing.Size(174, 17)
        Me.CbAtivarFiltroExcluirComb.TabIndex = 0
        Me.CbAtivarFiltroExcluirComb.Text = "Ativar filtro excluir combinações"
        Me.CbAtivarFiltroExcluirComb.UseVisualStyleBackColor = True
        'PanelAtivarND
        Me.PanelAtivarND.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAtivarND.Controls.Add(Me.CbNd2)
        Me.PanelAtivarND.Controls.Add(Me.CbNd1)
        Me.PanelAtivarND.Controls.Add(CbNd3)
    End Sub

End Class
