Imports System.ComponentModel

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        PanelAtivarND.Controls.Add(CbNd10)
        PanelAtivarND.Controls.Add(CbNd4)
        PanelAtivarND.Controls.Add(CbNd5)
        PanelAtivarND.Controls.Add(CbNd9)
        PanelAtivarND.Controls.Add(CbNd6)
        PanelAtivarND.Controls.Add(CbNd8)
        PanelAtivarND.Controls.Add(CbNd7)
        PanelAtivarND.Enabled = False
        PanelAtivarND.Location = New System.Drawing.Point(17, 46)
        PanelAtivarND.Name = "PanelAtivarND"
        PanelAtivarND.Size = New System.Drawing.Size(412, 76)
        PanelAtivarND.TabIndex = 11
        '
        'CbNd2
        '
        CbNd2.AutoSize = True
        CbNd2.Location = New System.Drawing.Point(5, 25)
        CbNd2.Name = "CbNd2"
        CbNd2.Size = New System.Drawing.Size(75, 17)
        CbNd2.TabIndex = 0
        CbNd2.Text = "2 números"
        CbNd2.UseVisualStyleBackColor = True
        '
        'CbNd1
        '
        CbNd1.AutoSize = True
        CbNd1.Location = New System.Drawing.Point(5, 6)
        CbNd1.Name = "CbNd1"
        CbNd1.Size = New System.Drawing.Size(75, 17)
        CbNd1.TabIndex = 10
        CbNd1.Text = "1 números"
        CbNd1.UseVisualStyleBackColor = True
        '
        'CbNd10
        '
        CbNd10.AutoSize = True
        CbNd10.Location = New System.Drawing.Point(306, 6)
        CbNd10.Name = "CbNd10"
        CbNd10.Size = New System.Drawing.Size(81, 17)
        CbNd10.TabIndex = 9
        CbNd10.Text = "10 números"
        CbNd10.UseVisualStyleBackColor = True
        '
        'CbNd4
        '
        CbNd4.AutoSize = True
        CbNd4.Location = New System.Drawing.Point(109, 6)
        CbNd4.Name = "CbNd4"
        CbNd4.Size = New System.Drawing.Size(75, 17)
        CbNd4.TabIndex = 2
        CbNd4.Text = "4 números"
        CbNd4.UseVisualStyleBackColor = True
        '
        'CbNd5
        '
        CbNd5.AutoSize = True
        CbNd5.Location = New System.Drawing.Point(109, 25)
        CbNd5.Name = "CbNd5"
        CbNd5.Size = New System.Drawing.Size(75, 17)
        CbNd5.TabIndex = 3
        CbNd5.Text = "5 números"
        CbNd5.UseVisualStyleBackColor = True
        '
        'CbNd9
        '
        CbNd9.AutoSize = True
        CbNd9.Location = New System.Drawing.Point(207, 48)
        CbNd9.Name = "CbNd9"
        CbNd9.Size = New System.Drawing.Size(75, 17)
        CbNd9.TabIndex = 7
        CbNd9.Text = "9 números"
        CbNd9.UseVisualStyleBackColor = True
        '
        'CbNd6
        '
        CbNd6.AutoSize = True
        CbNd6.Location = New System.Drawing.Point(109, 48)
        CbNd6.Name = "CbNd6"
        CbNd6.Size = New System.Drawing.Size(75, 17)
        CbNd6.TabIndex = 4
        CbNd6.Text = "6 números"
        CbNd6.UseVisualStyleBackColor = True
        '
        'CbNd8
        '
        CbNd8.AutoSize = True
        CbNd8.Location = New System.Drawing.Point(207, 25)
        CbNd8.Name = "CbNd8"
        CbNd8.Size = New System.Drawing.Size(75, 17)
        CbNd8.TabIndex = 6
        CbNd8.Text = "8 números"
        CbNd8.UseVisualStyleBackColor = True
        '
        'CbNd7
        '
        CbNd7.AutoSize = True
        CbNd7.Location = New System.Drawing.Point(207, 6)
        CbNd7.Name = "CbNd7"
        CbNd7.Size = New System.Drawing.Size(75, 17)
        CbNd7.TabIndex = 5
        CbNd7.Text = "7 números"
        CbNd7.UseVisualStyleBackColor = True
        '
        'CbAtivarND
        '
        CbAtivarND.AutoSize = True
        CbAtivarND.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CbAtivarND.ForeColor = System.Drawing.SystemColors.ControlText
        CbAtivarND.Location = New System.Drawing.Point(17, 19)
        CbAtivarND.Name = "CbAtivarND"
        CbAtivarND.Size = New System.Drawing.Size(167, 17)
        CbAtivarND.TabIndex = 8
        CbAtivarND.Text = "Ativar filtro números diferentes"
        CbAtivarND.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label33.Location = New System.Drawing.Point(13, 9)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(90, 14)
        Label33.TabIndex = 23
        Label33.Text = "Janela redução"
        '
        'PanelRidJS
        '
        PanelRidJS.Controls.Add(RbPrimaFiltraDopoRiduce)
        PanelRidJS.Controls.Add(RadioButtonRidSeparato)
        PanelRidJS.Controls.Add(RadioButtonRidInsieme)
        PanelRidJS.Location = New System.Drawing.Point(366, 32)
        PanelRidJS.Name = "PanelRidJS"
        PanelRidJS.Size = New System.Drawing.Size(179, 144)
        PanelRidJS.TabIndex = 22
        '
        'RbPrimaFiltraDopoRiduce
        '
        RbPrimaFiltraDopoRiduce.AutoSize = True
        RbPrimaFiltraDopoRiduce.Location = New System.Drawing.Point(3, 95)
        RbPrimaFiltraDopoRiduce.Name = "RbPrimaFiltraDopoRiduce"
        RbPrimaFiltraDopoRiduce.Size = New System.Drawing.Size(156, 17)
        RbPrimaFiltraDopoRiduce.TabIndex = 21
        RbPrimaFiltraDopoRiduce.TabStop = True
        RbPrimaFiltraDopoRiduce.Text = "Primeiro filtra e depois reduz"
        RbPrimaFiltraDopoRiduce.UseVisualStyleBackColor = True
        '
        'RadioButtonRidSeparato
        '
        RadioButtonRidSeparato.AutoSize = True
        RadioButtonRidSeparato.Location = New System.Drawing.Point(3, 51)
        RadioButtonRidSeparato.Name = "RadioButtonRidSeparato"
        RadioButtonRidSeparato.Size = New System.Drawing.Size(158, 17)
        RadioButtonRidSeparato.TabIndex = 20
        RadioButtonRidSeparato.TabStop = True
        RadioButtonRidSeparato.Text = "Primeiro reduz e depois filitra"
        RadioButtonRidSeparato.UseVisualStyleBackColor = True
        '
        'RadioButtonRidInsieme
        '
        RadioButtonRidInsieme.AutoSize = True
        RadioButtonRidInsieme.Checked = True
        RadioButtonRidInsieme.Location = New System.Drawing.Point(3, 6)
        RadioButtonRidInsieme.Name = "RadioButtonRidInsieme"
        RadioButtonRidInsieme.Size = New System.Drawing.Size(118, 17)
        RadioButtonRidInsieme.TabIndex = 19
        RadioButtonRidInsieme.TabStop = True
        RadioButtonRidInsieme.Text = "Reduz e filtra juntos"
        RadioButtonRidInsieme.UseVisualStyleBackColor = True
        '
        'TabPageFisse
        '
        TabPageFisse.Controls.Add(PanelFixasGeral)
        TabPageFisse.Location = New System.Drawing.Point(4, 40)
        TabPageFisse.Name = "TabPageFisse"
        TabPageFisse.Size = New System.Drawing.Size(914, 495)
        TabPageFisse.TabIndex = 3
        TabPageFisse.Text = "Fixas"
        TabPageFisse.UseVisualStyleBackColor = True
        '
        'PanelFixasGeral
        '
        PanelFixasGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelFixasGeral.AutoScroll = True
        PanelFixasGeral.Controls.Add(Label37)
        PanelFixasGeral.Controls.Add(Label20)
        PanelFixasGeral.Controls.Add(PanelFixas)
        PanelFixasGeral.Controls.Add(LabelFisse)
        PanelFixasGeral.Location = New System.Drawing.Point(3, 4)
        PanelFixasGeral.Name = "PanelFixasGeral"
        PanelFixasGeral.Size = New System.Drawing.Size(908, 452)
        PanelFixasGeral.TabIndex = 4
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.Location = New System.Drawing.Point(13, 9)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(83, 14)
        Label37.TabIndex = 4
        Label37.Text = "Dezenas fixas"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(163, 83)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(31, 13)
        Label20.TabIndex = 3
        Label20.Text = "Fixas"
        '
        'PanelFixas
        '
        PanelFixas.AutoSize = True
        PanelFixas.Location = New System.Drawing.Point(166, 137)
        PanelFixas.Name = "PanelFixas"
        PanelFixas.Size = New System.Drawing.Size(237, 144)
        PanelFixas.TabIndex = 2
        '
        'LabelFisse
        '
        LabelFisse.BackColor = System.Drawing.Color.LightCyan
        LabelFisse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelFisse.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelFisse.Location = New System.Drawing.Point(166, 101)
        LabelFisse.Name = "LabelFisse"
        LabelFisse.Size = New System.Drawing.Size(49, 23)
        LabelFisse.TabIndex = 2
        '
        'TabPageDesdobramento
        '
        TabPageDesdobramento.Controls.Add(PanelFiltrosGeral)
        TabPageDesdobramento.Location = New System.Drawing.Point(4, 40)
        TabPageDesdobramento.Name = "TabPageDesdobramento"
        TabPageDesdobramento.Padding = New System.Windows.Forms.Padding(3)
        TabPageDesdobramento.Size = New System.Drawing.Size(914, 495)
        TabPageDesdobramento.TabIndex = 0
        TabPageDesdobramento.Text = "Chaves"
        TabPageDesdobramento.UseVisualStyleBackColor = True
        '
        'PanelFiltrosGeral
        '
        PanelFiltrosGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelFiltrosGeral.AutoScroll = True
        PanelFiltrosGeral.Controls.Add(ButtonErrosChaves)
        PanelFiltrosGeral.Controls.Add(Label7)
        PanelFiltrosGeral.Controls.Add(LabelPossiveisErros)
        PanelFiltrosGeral.Controls.Add(ButtonEst)
        PanelFiltrosGeral.Controls.Add(ButtonEliminarGruposChaves)
        PanelFiltrosGeral.Controls.Add(LabelContaFiltroA)
        PanelFiltrosGeral.Controls.Add(LLatualizarEstatisticasA)
        PanelFiltrosGeral.Controls.Add(CbFontA)
        PanelFiltrosGeral.Controls.Add(LabelTamanhoFontA)
        PanelFiltrosGeral.Controls.Add(LabelMouseSopraQuantA)
        PanelFiltrosGeral.Controls.Add(PanelCondizionamento)
        PanelFiltrosGeral.Controls.Add(BarraFiltroA)
        PanelFiltrosGeral.Controls.Add(CbAlterarDezenasA)
        PanelFiltrosGeral.Controls.Add(Label34)
        PanelFiltrosGeral.Controls.Add(ButtonNovoFiltro2)
        PanelFiltrosGeral.Location = New System.Drawing.Point(3, 4)
        PanelFiltrosGeral.Name = "PanelFiltrosGeral"
        PanelFiltrosGeral.Size = New System.Drawing.Size(908, 467)
        PanelFiltrosGeral.TabIndex = 25
        '
        'ButtonErrosChaves
        '
        ButtonErrosChaves.Image = My.Resources.FrecciaDx
        ButtonErrosChaves.Location = New System.Drawing.Point(455, 47)
        ButtonErrosChaves.Name = "ButtonErrosChaves"
        ButtonErrosChaves.Size = New System.Drawing.Size(22, 23)
        ButtonErrosChaves.TabIndex = 71
        ButtonErrosChaves.UseVisualStyleBackColor = True
        ButtonErrosChaves.Visible = False
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(250, 31)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(161, 13)
        Label7.TabIndex = 70
        Label7.Text = "Quantidede de grupos com erros"
        Label7.Visible = False
        '
        'LabelPossiveisErros
        '
        LabelPossiveisErros.BackColor = System.Drawing.Color.Transparent
        LabelPossiveisErros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelPossiveisErros.Location = New System.Drawing.Point(250, 47)
        LabelPossiveisErros.Name = "LabelPossiveisErros"
        LabelPossiveisErros.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        LabelPossiveisErros.Size = New System.Drawing.Size(199, 23)
        LabelPossiveisErros.TabIndex = 69
        LabelPossiveisErros.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        LabelPossiveisErros.Visible = False
        '
        'ButtonEst
        '
        ButtonEst.Location = New System.Drawing.Point(863, 5)
        ButtonEst.Name = "ButtonEst"
        ButtonEst.Size = New System.Drawing.Size(31, 23)
        ButtonEst.TabIndex = 68
        ButtonEst.Text = "Est"
        ButtonEst.UseVisualStyleBackColor = True
        ButtonEst.Visible = False
        '
        'ButtonEliminarGruposChaves
        '
        ButtonEliminarGruposChaves.Enabled = False
        ButtonEliminarGruposChaves.Location = New System.Drawing.Point(128, 47)
        ButtonEliminarGruposChaves.Name = "ButtonEliminarGruposChaves"
        ButtonEliminarGruposChaves.Size = New System.Drawing.Size(100, 24)
        ButtonEliminarGruposChaves.TabIndex = 64
        ButtonEliminarGruposChaves.Text = "Excluir grupos"
        ButtonEliminarGruposChaves.UseVisualStyleBackColor = True
        '
        'LabelContaFiltroA
        '
        LabelContaFiltroA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelContaFiltroA.BackColor = System.Drawing.Color.Yellow
        LabelContaFiltroA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelContaFiltroA.Location = New System.Drawing.Point(842, 48)
        LabelContaFiltroA.Name = "LabelContaFiltroA"
        LabelContaFiltroA.Size = New System.Drawing.Size(63, 25)
        LabelContaFiltroA.TabIndex = 58
        LabelContaFiltroA.Text = "0"
        LabelContaFiltroA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelContaFiltroA.Visible = False
        '
        'LLatualizarEstatisticasA
        '
        LLatualizarEstatisticasA.AutoSize = True
        LLatualizarEstatisticasA.Enabled = False
        LLatualizarEstatisticasA.Location = New System.Drawing.Point(677, 54)
        LLatualizarEstatisticasA.Name = "LLatualizarEstatisticasA"
        LLatualizarEstatisticasA.Size = New System.Drawing.Size(104, 13)
        LLatualizarEstatisticasA.TabIndex = 62
        LLatualizarEstatisticasA.TabStop = True
        LLatualizarEstatisticasA.Text = "Atualizar estatísticas"
        '
        'CbFontA
        '
        CbFontA.FormattingEnabled = True
        CbFontA.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12"})
        CbFontA.Location = New System.Drawing.Point(749, 18)
        CbFontA.Name = "CbFontA"
        CbFontA.Size = New System.Drawing.Size(39, 21)
        CbFontA.TabIndex = 61
        '
        'LabelTamanhoFontA
        '
        LabelTamanhoFontA.AutoSize = True
        LabelTamanhoFontA.Location = New System.Drawing.Point(659, 21)
        LabelTamanhoFontA.Name = "LabelTamanhoFontA"
        LabelTamanhoFontA.Size = New System.Drawing.Size(84, 13)
        LabelTamanhoFontA.TabIndex = 60
        LabelTamanhoFontA.Text = "Tamanho fontes"
        '
        'LabelMouseSopraQuantA
        '
        LabelMouseSopraQuantA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        LabelMouseSopraQuantA.AutoSize = True
        LabelMouseSopraQuantA.ForeColor = System.Drawing.Color.Red
        LabelMouseSopraQuantA.Location = New System.Drawing.Point(3, 449)
        LabelMouseSopraQuantA.Name = "LabelMouseSopraQuantA"
        LabelMouseSopraQuantA.Size = New System.Drawing.Size(129, 13)
        LabelMouseSopraQuantA.TabIndex = 0
        LabelMouseSopraQuantA.Text = "LabelMouseSopraQuantA"
        '
        'PanelCondizionamento
        '
        PanelCondizionamento.BackColor = System.Drawing.Color.White
        PanelCondizionamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelCondizionamento.Cursor = System.Windows.Forms.Cursors.Default
        PanelCondizionamento.Location = New System.Drawing.Point(3, 76)
        PanelCondizionamento.Name = "PanelCondizionamento"
        PanelCondizionamento.Size = New System.Drawing.Size(882, 370)
        PanelCondizionamento.TabIndex = 16
        '
        'BarraFiltroA
        '
        BarraFiltroA.Enabled = False
        BarraFiltroA.LargeChange = 1
        BarraFiltroA.Location = New System.Drawing.Point(888, 76)
        BarraFiltroA.Maximum = 2
        BarraFiltroA.Minimum = 2
        BarraFiltroA.Name = "BarraFiltroA"
        BarraFiltroA.Size = New System.Drawing.Size(17, 370)
        BarraFiltroA.TabIndex = 57
        BarraFiltroA.Value = 2
        '
        'CbAlterarDezenasA
        '
        CbAlterarDezenasA.AutoSize = True
        CbAlterarDezenasA.BackColor = System.Drawing.Color.AntiqueWhite
        CbAlterarDezenasA.Checked = True
        CbAlterarDezenasA.CheckState = System.Windows.Forms.CheckState.Checked
        CbAlterarDezenasA.Location = New System.Drawing.Point(176, 7)
        CbAlterarDezenasA.Name = "CbAlterarDezenasA"
        CbAlterarDezenasA.Size = New System.Drawing.Size(366, 17)
        CbAlterarDezenasA.TabIndex = 55
        CbAlterarDezenasA.Text = "Alterar automaticamente o filtro ao selecionar ou desselecionar dezenas."
        CbAlterarDezenasA.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Label34.AutoSize = True
        Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(5, 5)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(133, 14)
        Label34.TabIndex = 24
        Label34.Text = "Filtros a esquema livre"
        '
        'ButtonNovoFiltro2
        '
        ButtonNovoFiltro2.AutoSize = True
        ButtonNovoFiltro2.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonNovoFiltro2.FlatAppearance.BorderSize = 0
        ButtonNovoFiltro2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        ButtonNovoFiltro2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        ButtonNovoFiltro2.FlatStyle = System.Windows.Forms.FlatStyle.System
        ButtonNovoFiltro2.Location = New System.Drawing.Point(6, 47)
        ButtonNovoFiltro2.Name = "ButtonNovoFiltro2"
        ButtonNovoFiltro2.Size = New System.Drawing.Size(100, 24)
        ButtonNovoFiltro2.TabIndex = 23
        ButtonNovoFiltro2.Text = "Novo filtro"
        ButtonNovoFiltro2.UseVisualStyleBackColor = True
        '
        'TabPageConjuntos
        '
        TabPageConjuntos.Controls.Add(PanelConjuntosGeral)
        TabPageConjuntos.Location = New System.Drawing.Point(4, 40)
        TabPageConjuntos.Name = "TabPageConjuntos"
        TabPageConjuntos.Size = New System.Drawing.Size(914, 495)
        TabPageConjuntos.TabIndex = 34
        TabPageConjuntos.Text = "Conjuntos"
        TabPageConjuntos.UseVisualStyleBackColor = True
        '
        'PanelConjuntosGeral
        '
        PanelConjuntosGeral.Controls.Add(Label198)
        PanelConjuntosGeral.Controls.Add(Label197)
        PanelConjuntosGeral.Controls.Add(Label196)
        PanelConjuntosGeral.Controls.Add(ButtonConjuntos)
        PanelConjuntosGeral.Location = New System.Drawing.Point(3, 4)
        PanelConjuntosGeral.Name = "PanelConjuntosGeral"
        PanelConjuntosGeral.Size = New System.Drawing.Size(908, 488)
        PanelConjuntosGeral.TabIndex = 0
        '
        'Label198
        '
        Label198.AutoSize = True
        Label198.Location = New System.Drawing.Point(278, 219)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(109, 13)
        Label198.TabIndex = 3
        Label198.Text = "Abrir o filtro Conjuntos"
        '
        'Label197
        '
        Label197.AutoSize = True
        Label197.Location = New System.Drawing.Point(15, 13)
        Label197.Name = "Label197"
        Label197.Size = New System.Drawing.Size(135, 13)
        Label197.TabIndex = 2
        Label197.Text = "Conjuntos de filtros Chaves"
        '
        'Label196
        '
        Label196.Location = New System.Drawing.Point(45, 75)
        Label196.Name = "Label196"
        Label196.Size = New System.Drawing.Size(507, 40)
        Label196.TabIndex = 1
        Label196.Text = Resources.GetString("Label196.Text")
        '
        'ButtonConjuntos
        '
        ButtonConjuntos.Location = New System.Drawing.Point(281, 235)
        ButtonConjuntos.Name = "ButtonConjuntos"
        ButtonConjuntos.Size = New System.Drawing.Size(183, 23)
        ButtonConjuntos.TabIndex = 0
        ButtonConjuntos.Text = "Conjuntos"
        ButtonConjuntos.UseVisualStyleBackColor = True
        '
        'TabPageFiltrosB
        '
        TabPageFiltrosB.Controls.Add(PanelFiltrosGeralB)
        TabPageFiltrosB.Location = New System.Drawing.Point(4, 40)
        TabPageFiltrosB.Name = "TabPageFiltrosB"
        TabPageFiltrosB.Size = New System.Drawing.Size(914, 495)
        TabPageFiltrosB.TabIndex = 13
        TabPageFiltrosB.Text = "Combinadas"
        TabPageFiltrosB.UseVisualStyleBackColor = True
        '
        'PanelFiltrosGeralB
        '
        PanelFiltrosGeralB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelFiltrosGeralB.Controls.Add(ButtonDorveren)
        PanelFiltrosGeralB.Controls.Add(PanelNudReferenciaEst)
        PanelFiltrosGeralB.Controls.Add(Label172)
        PanelFiltrosGeralB.Controls.Add(LabelErros)
        PanelFiltrosGeralB.Controls.Add(ButtonEliminarGruposCombinadas)
        PanelFiltrosGeralB.Controls.Add(LabelContaFiltroB)
        PanelFiltrosGeralB.Controls.Add(LLatualizarEstatisticasB)
        PanelFiltrosGeralB.Controls.Add(CbFontB)
        PanelFiltrosGeralB.Controls.Add(Label35)
        PanelFiltrosGeralB.Controls.Add(LabelMouseSopraQuantB)
        PanelFiltrosGeralB.Controls.Add(PanelCondizionamentoB)
        PanelFiltrosGeralB.Controls.Add(BarraFiltroB)
        PanelFiltrosGeralB.Controls.Add(LinkLabelExemploFiltrosB)
        PanelFiltrosGeralB.Controls.Add(Label67)
        PanelFiltrosGeralB.Controls.Add(ButtonNovoFiltroB)
        PanelFiltrosGeralB.Location = New System.Drawing.Point(3, 4)
        PanelFiltrosGeralB.Name = "PanelFiltrosGeralB"
        PanelFiltrosGeralB.Size = New System.Drawing.Size(908, 488)
        PanelFiltrosGeralB.TabIndex = 26
        '
        'ButtonDorveren
        '
        ButtonDorveren.Location = New System.Drawing.Point(271, 75)
        ButtonDorveren.Name = "ButtonDorveren"
        ButtonDorveren.Size = New System.Drawing.Size(100, 23)
        ButtonDorveren.TabIndex = 78
        ButtonDorveren.Text = "Dorveren"
        ButtonDorveren.UseVisualStyleBackColor = True
        ButtonDorveren.Visible = False
        '
        'PanelNudReferenciaEst
        '
        PanelNudReferenciaEst.Controls.Add(Label187)
        PanelNudReferenciaEst.Controls.Add(NudReferenciaEst)
        PanelNudReferenciaEst.Location = New System.Drawing.Point(407, 41)
        PanelNudReferenciaEst.Name = "PanelNudReferenciaEst"
        PanelNudReferenciaEst.Size = New System.Drawing.Size(200, 56)
        PanelNudReferenciaEst.TabIndex = 77
        PanelNudReferenciaEst.Visible = False
        '
        'Label187
        '
        Label187.AutoSize = True
        Label187.Location = New System.Drawing.Point(13, 4)
        Label187.Name = "Label187"
        Label187.Size = New System.Drawing.Size(162, 13)
        Label187.TabIndex = 77
        Label187.Text = "Sorteio de refêrencia estatísticas"
        '
        'NudReferenciaEst
        '
        NudReferenciaEst.Location = New System.Drawing.Point(13, 25)
        NudReferenciaEst.Name = "NudReferenciaEst"
        NudReferenciaEst.Size = New System.Drawing.Size(81, 20)
        NudReferenciaEst.TabIndex = 76
        '
        'Label172
        '
        Label172.AutoSize = True
        Label172.Location = New System.Drawing.Point(634, 29)
        Label172.Name = "Label172"
        Label172.Size = New System.Drawing.Size(31, 13)
        Label172.TabIndex = 74
        Label172.Text = "Erros"
        '
        'LabelErros
        '
        LabelErros.BackColor = System.Drawing.Color.White
        LabelErros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelErros.Cursor = System.Windows.Forms.Cursors.Hand
        LabelErros.Location = New System.Drawing.Point(634, 45)
        LabelErros.Name = "LabelErros"
        LabelErros.Size = New System.Drawing.Size(100, 23)
        LabelErros.TabIndex = 73
        LabelErros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonEliminarGruposCombinadas
        '
        ButtonEliminarGruposCombinadas.Enabled = False
        ButtonEliminarGruposCombinadas.Location = New System.Drawing.Point(109, 75)
        ButtonEliminarGruposCombinadas.Name = "ButtonEliminarGruposCombinadas"
        ButtonEliminarGruposCombinadas.Size = New System.Drawing.Size(100, 24)
        ButtonEliminarGruposCombinadas.TabIndex = 72
        ButtonEliminarGruposCombinadas.Text = "Excluir grupos"
        ButtonEliminarGruposCombinadas.UseVisualStyleBackColor = True
        '
        'LabelContaFiltroB
        '
        LabelContaFiltroB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelContaFiltroB.BackColor = System.Drawing.Color.Yellow
        LabelContaFiltroB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelContaFiltroB.Location = New System.Drawing.Point(776, 79)
        LabelContaFiltroB.Name = "LabelContaFiltroB"
        LabelContaFiltroB.Size = New System.Drawing.Size(63, 25)
        LabelContaFiltroB.TabIndex = 66
        LabelContaFiltroB.Text = "0"
        LabelContaFiltroB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelContaFiltroB.Visible = False
        '
        'LLatualizarEstatisticasB
        '
        LLatualizarEstatisticasB.AutoSize = True
        LLatualizarEstatisticasB.Enabled = False
        LLatualizarEstatisticasB.Location = New System.Drawing.Point(631, 84)
        LLatualizarEstatisticasB.Name = "LLatualizarEstatisticasB"
        LLatualizarEstatisticasB.Size = New System.Drawing.Size(104, 13)
        LLatualizarEstatisticasB.TabIndex = 70
        LLatualizarEstatisticasB.TabStop = True
        LLatualizarEstatisticasB.Text = "Atualizar estatísticas"
        '
        'CbFontB
        '
        CbFontB.FormattingEnabled = True
        CbFontB.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12"})
        CbFontB.Location = New System.Drawing.Point(780, 36)
        CbFontB.Name = "CbFontB"
        CbFontB.Size = New System.Drawing.Size(39, 21)
        CbFontB.TabIndex = 69
        '
        'Label35
        '
        Label35.AutoSize = True
        Label35.Location = New System.Drawing.Point(777, 19)
        Label35.Name = "Label35"
        Label35.Size = New System.Drawing.Size(84, 13)
        Label35.TabIndex = 68
        Label35.Text = "Tamanho fontes"
        '
        'LabelMouseSopraQuantB
        '
        LabelMouseSopraQuantB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        LabelMouseSopraQuantB.AutoSize = True
        LabelMouseSopraQuantB.ForeColor = System.Drawing.Color.Red
        LabelMouseSopraQuantB.Location = New System.Drawing.Point(3, 470)
        LabelMouseSopraQuantB.Name = "LabelMouseSopraQuantB"
        LabelMouseSopraQuantB.Size = New System.Drawing.Size(129, 13)
        LabelMouseSopraQuantB.TabIndex = 67
        LabelMouseSopraQuantB.Text = "LabelMouseSopraQuantB"
        '
        'PanelCondizionamentoB
        '
        PanelCondizionamentoB.BackColor = System.Drawing.Color.White
        PanelCondizionamentoB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelCondizionamentoB.Cursor = System.Windows.Forms.Cursors.Default
        PanelCondizionamentoB.Location = New System.Drawing.Point(3, 104)
        PanelCondizionamentoB.Name = "PanelCondizionamentoB"
        PanelCondizionamentoB.Size = New System.Drawing.Size(882, 358)
        PanelCondizionamentoB.TabIndex = 16
        '
        'BarraFiltroB
        '
        BarraFiltroB.Enabled = False
        BarraFiltroB.LargeChange = 1
        BarraFiltroB.Location = New System.Drawing.Point(888, 82)
        BarraFiltroB.Maximum = 2
        BarraFiltroB.Minimum = 2
        BarraFiltroB.Name = "BarraFiltroB"
        BarraFiltroB.Size = New System.Drawing.Size(17, 365)
        BarraFiltroB.TabIndex = 65
        BarraFiltroB.Value = 2
        '
        'LinkLabelExemploFiltrosB
        '
        LinkLabelExemploFiltrosB.AutoSize = True
        LinkLabelExemploFiltrosB.Enabled = False
        LinkLabelExemploFiltrosB.Location = New System.Drawing.Point(789, 84)
        LinkLabelExemploFiltrosB.Name = "LinkLabelExemploFiltrosB"
        LinkLabelExemploFiltrosB.Size = New System.Drawing.Size(47, 13)
        LinkLabelExemploFiltrosB.TabIndex = 63
        LinkLabelExemploFiltrosB.TabStop = True
        LinkLabelExemploFiltrosB.Text = "Exemplo"
        '
        'Label67
        '
        Label67.AutoSize = True
        Label67.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label67.Location = New System.Drawing.Point(13, 4)
        Label67.Name = "Label67"
        Label67.Size = New System.Drawing.Size(516, 28)
        Label67.TabIndex = 24
        Label67.Text = "Dezenas combinadas.." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Combinação mista de dezenas que devem aparecer" &
    " e que não devem aparecer nas apostas."
        '
        'ButtonNovoFiltroB
        '
        ButtonNovoFiltroB.AutoSize = True
        ButtonNovoFiltroB.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonNovoFiltroB.FlatAppearance.BorderSize = 0
        ButtonNovoFiltroB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        ButtonNovoFiltroB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        ButtonNovoFiltroB.FlatStyle = System.Windows.Forms.FlatStyle.System
        ButtonNovoFiltroB.Location = New System.Drawing.Point(3, 74)
        ButtonNovoFiltroB.Name = "ButtonNovoFiltroB"
        ButtonNovoFiltroB.Size = New System.Drawing.Size(100, 24)
        ButtonNovoFiltroB.TabIndex = 23
        ButtonNovoFiltroB.Text = "Novo filtro"
        ButtonNovoFiltroB.UseVisualStyleBackColor = True
        '
        'TabPageAfinidade
        '
        TabPageAfinidade.BackColor = System.Drawing.Color.Transparent
        TabPageAfinidade.Controls.Add(PanelAfinidadeGeral)
        TabPageAfinidade.Location = New System.Drawing.Point(4, 40)
        TabPageAfinidade.Name = "TabPageAfinidade"
        TabPageAfinidade.Size = New System.Drawing.Size(914, 495)
        TabPageAfinidade.TabIndex = 14
        TabPageAfinidade.Text = "Afinidade"
        TabPageAfinidade.UseVisualStyleBackColor = True
        '
        'PanelAfinidadeGeral
        '
        PanelAfinidadeGeral.AutoScroll = True
        PanelAfinidadeGeral.BackColor = System.Drawing.Color.Transparent
        PanelAfinidadeGeral.Controls.Add(ButtonEliminarGruposAfinidade)
        PanelAfinidadeGeral.Controls.Add(LabelContaFiltroAfi)
        PanelAfinidadeGeral.Controls.Add(LLatualizarEstatisticasAf)
        PanelAfinidadeGeral.Controls.Add(Label71)
        PanelAfinidadeGeral.Controls.Add(CbFontAf)
        PanelAfinidadeGeral.Controls.Add(Label36)
        PanelAfinidadeGeral.Controls.Add(LabelMouseSopraQuantAfi)
        PanelAfinidadeGeral.Controls.Add(PanelCondizionamentoAf)
        PanelAfinidadeGeral.Controls.Add(BarraFiltroAfi)
        PanelAfinidadeGeral.Controls.Add(LinkLabelExemploFiltrosAf)
        PanelAfinidadeGeral.Controls.Add(CbAlterarDezenasAf)
        PanelAfinidadeGeral.Controls.Add(ButtonNovoFiltroAf)
        PanelAfinidadeGeral.Controls.Add(Label69)
        PanelAfinidadeGeral.Location = New System.Drawing.Point(3, 3)
        PanelAfinidadeGeral.Name = "PanelAfinidadeGeral"
        PanelAfinidadeGeral.Size = New System.Drawing.Size(908, 489)
        PanelAfinidadeGeral.TabIndex = 0
        '
        'ButtonEliminarGruposAfinidade
        '
        ButtonEliminarGruposAfinidade.Enabled = False
        ButtonEliminarGruposAfinidade.Location = New System.Drawing.Point(126, 67)
        ButtonEliminarGruposAfinidade.Name = "ButtonEliminarGruposAfinidade"
        ButtonEliminarGruposAfinidade.Size = New System.Drawing.Size(100, 24)
        ButtonEliminarGruposAfinidade.TabIndex = 84
        ButtonEliminarGruposAfinidade.Text = "Excluir grupos"
        ButtonEliminarGruposAfinidade.UseVisualStyleBackColor = True
        '
        'LabelContaFiltroAfi
        '
        LabelContaFiltroAfi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LabelContaFiltroAfi.BackColor = System.Drawing.Color.Yellow
        LabelContaFiltroAfi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelContaFiltroAfi.Location = New System.Drawing.Point(842, 79)
        LabelContaFiltroAfi.Name = "LabelContaFiltroAfi"
        LabelContaFiltroAfi.Size = New System.Drawing.Size(63, 25)
        LabelContaFiltroAfi.TabIndex = 76
        LabelContaFiltroAfi.Text = "0"
        LabelContaFiltroAfi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LabelContaFiltroAfi.Visible = False
        '
        'LLatualizarEstatisticasAf
        '
        LLatualizarEstatisticasAf.AutoSize = True
        LLatualizarEstatisticasAf.Enabled = False
        LLatualizarEstatisticasAf.Location = New System.Drawing.Point(631, 77)
        LLatualizarEstatisticasAf.Name = "LLatualizarEstatisticasAf"
        LLatualizarEstatisticasAf.Size = New System.Drawing.Size(104, 13)
        LLatualizarEstatisticasAf.TabIndex = 82
        LLatualizarEstatisticasAf.TabStop = True
        LLatualizarEstatisticasAf.Text = "Atualizar estatísticas"
        '
        'Label71
        '
        Label71.AutoSize = True
        Label71.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label71.ForeColor = System.Drawing.Color.Gray
        Label71.Location = New System.Drawing.Point(3, 452)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(46, 12)
        Label71.TabIndex = 78
        Label71.Text = "By ZALNELIO"
        '
        'CbFontAf
        '
        CbFontAf.FormattingEnabled = True
        CbFontAf.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12"})
        CbFontAf.Location = New System.Drawing.Point(496, 74)
        CbFontAf.Name = "CbFontAf"
        CbFontAf.Size = New System.Drawing.Size(39, 21)
        CbFontAf.TabIndex = 81
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(395, 79)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(84, 13)
        Label36.TabIndex = 80
        Label36.Text = "Tamanho fontes"
        '
        'LabelMouseSopraQuantAfi
        '
        LabelMouseSopraQuantAfi.AutoSize = True
        LabelMouseSopraQuantAfi.ForeColor = System.Drawing.Color.Red
        LabelMouseSopraQuantAfi.Location = New System.Drawing.Point(3, 470)
        LabelMouseSopraQuantAfi.Name = "LabelMouseSopraQuantAfi"
        LabelMouseSopraQuantAfi.Size = New System.Drawing.Size(134, 13)
        LabelMouseSopraQuantAfi.TabIndex = 79
        LabelMouseSopraQuantAfi.Text = "LabelMouseSopraQuantAfi"
        '
        'PanelCondizionamentoAf
        '
        PanelCondizionamentoAf.BackColor = System.Drawing.Color.White
        PanelCondizionamentoAf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        PanelCondizionamentoAf.Cursor = System.Windows.Forms.Cursors.Default
        PanelCondizionamentoAf.Location = New System.Drawing.Point(3, 98)
        PanelCondizionamentoAf.Name = "PanelCondizionamentoAf"
        PanelCondizionamentoAf.Size = New System.Drawing.Size(885, 349)
        PanelCondizionamentoAf.TabIndex = 68
        '
        'BarraFiltroAfi
        '
        BarraFiltroAfi.Enabled = False
        BarraFiltroAfi.LargeChange = 1
        BarraFiltroAfi.Location = New System.Drawing.Point(891, 98)
        BarraFiltroAfi.Maximum = 2
        BarraFiltroAfi.Minimum = 2
        BarraFiltroAfi.Name = "BarraFiltroAfi"
        BarraFiltroAfi.Size = New System.Drawing.Size(17, 349)
        BarraFiltroAfi.TabIndex = 77
        BarraFiltroAfi.Value = 2
        '
        'LinkLabelExemploFiltrosAf
        '
        LinkLabelExemploFiltrosAf.AutoSize = True
        LinkLabelExemploFiltrosAf.Enabled = False
        LinkLabelExemploFiltrosAf.Location = New System.Drawing.Point(779, 76)
        LinkLabelExemploFiltrosAf.Name = "LinkLabelExemploFiltrosAf"
        LinkLabelExemploFiltrosAf.Size = New System.Drawing.Size(47, 13)
        LinkLabelExemploFiltrosAf.TabIndex = 75
        LinkLabelExemploFiltrosAf.TabStop = True
        LinkLabelExemploFiltrosAf.Text = "Exemplo"
        '
        'CbAlterarDezenasAf
        '
        CbAlterarDezenasAf.AutoSize = True
        CbAlterarDezenasAf.BackColor = System.Drawing.Color.AntiqueWhite
        CbAlterarDezenasAf.Checked = True
        CbAlterarDezenasAf.CheckState = System.Windows.Forms.CheckState.Checked
        CbAlterarDezenasAf.Location = New System.Drawing.Point(5, 34)
        CbAlterarDezenasAf.Name = "CbAlterarDezenasAf"
        CbAlterarDezenasAf.Size = New System.Drawing.Size(366, 17)
        CbAlterarDezenasAf.TabIndex = 67
        CbAlterarDezenasAf.Text = "Alterar automaticamente o filtro ao selecionar ou desselecionar dezenas."
        CbAlterarDezenasAf.UseVisualStyleBackColor = False
        '
        'ButtonNovoFiltroAf
        '
        ButtonNovoFiltroAf.AutoSize = True
        ButtonNovoFiltroAf.Cursor = System.Windows.Forms.Cursors.Hand
        ButtonNovoFiltroAf.FlatAppearance.BorderSize = 0
        ButtonNovoFiltroAf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        ButtonNovoFiltroAf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        ButtonNovoFiltroAf.FlatStyle = System.Windows.Forms.FlatStyle.System
        ButtonNovoFiltroAf.Location = New System.Drawing.Point(3, 67)
        ButtonNovoFiltroAf.Name = "ButtonNovoFiltroAf"
        ButtonNovoFiltroAf.Size = New System.Drawing.Size(100, 24)
        ButtonNovoFiltroAf.TabIndex = 65
        ButtonNovoFiltroAf.Text = "Novo filtro"
        ButtonNovoFiltroAf.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Label69.AutoSize = True
        Label69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label69.Location = New System.Drawing.Point(3, 4)
        Label69.Name = "Label69"
        Label69.Size = New System.Drawing.Size(610, 14)
        Label69.TabIndex = 64
        Label69.Text = "Quantidade de dezenas, entre as selecionadas, que podem comparecer junto a uma d" &
    "ezena escolhida (base)."
        '
        'TabPageLinhasColunas
        '
        TabPageLinhasColunas.Controls.Add(TabControlLinhasColunas)
        TabPageLinhasColunas.Location = New System.Drawing.Point(4, 40)
        TabPageLinhasColunas.Name = "TabPageLinhasColunas"
        TabPageLinhasColunas.Size = New System.Drawing.Size(914, 495)
        TabPageLinhasColunas.TabIndex = 28
        TabPageLinhasColunas.Text = "Linhas/Colunas"
        TabPageLinhasColunas.UseVisualStyleBackColor = True
        '
        'TabControlLinhasColunas
        '
        TabControlLinhasColunas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TabControlLinhasColunas.Controls.Add(TabControlLinhasColunas_TabPageLinhasColunas)
        TabControlLinhasColunas.Controls.Add(TabControlLinhasColunas_TabPageLinhas)
        TabControlLinhasColunas.Controls.Add(TabControlLinhasColunas_TabPageColunas)
        TabControlLinhasColunas.Location = New System.Drawing.Point(3, 7)
        TabControlLinhasColunas.Name = "TabControlLinhasColunas"
        TabControlLinhasColunas.SelectedIndex = 0
        TabControlLinhasColunas.Size = New System.Drawing.Size(908, 485)
        TabControlLinhasColunas.TabIndex = 0
        '
        'TabControlLinhasColunas_TabPageLinhasColunas
        '
        TabControlLinhasColunas_TabPageLinhasColunas.Controls.Add(PanelLinhasColunasGeral)
        TabControlLinhasColunas_TabPageLinhasColunas.Location = New System.Drawing.Point(4, 22)
        TabControlLinhasColunas_TabPageLinhasColunas.Name = "TabControlLinhasColunas_TabPageLinhasColunas"
        TabControlLinhasColunas_TabPageLinhasColunas.Padding = New System.Windows.Forms.Padding(3)
        TabControlLinhasColunas_TabPageLinhasColunas.Size = New System.Drawing.Size(900, 459)
        TabControlLinhasColunas_TabPageLinhasColunas.TabIndex = 0
        TabControlLinhasColunas_TabPageLinhasColunas.Text = "Linhas/Colunas"
        TabControlLinhasColunas_TabPageLinhasColunas.UseVisualStyleBackColor = True
        '
        'PanelLinhasColunasGeral
        '
        PanelLinhasColunasGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelLinhasColunasGeral.Controls.Add(GbFiltroEstLinhasColunas)
        PanelLinhasColunasGeral.Controls.Add(LabelDescrizioneLinhasColunas)
        PanelLinhasColunasGeral.Controls.Add(Label22)
        PanelLinhasColunasGeral.Controls.Add(LinkLabelDesabilitaLinhasColunas)
        PanelLinhasColunasGeral.Controls.Add(PanelLinhasColunasSx)
        PanelLinhasColunasGeral.Controls.Add(LinkLabelExemploLinhasColunas)
        PanelLinhasColunasGeral.Controls.Add(PanelLinhasColunasDx)
        PanelLinhasColunasGeral.Controls.Add(PanelLinhasColunasAlto)
        PanelLinhasColunasGeral.Location = New System.Drawing.Point(3, 3)
        PanelLinhasColunasGeral.Name = "PanelLinhasColunasGeral"
        PanelLinhasColunasGeral.Size = New System.Drawing.Size(894, 450)
        PanelLinhasColunasGeral.TabIndex = 49
        '
        'GbFiltroEstLinhasColunas
        '
        GbFiltroEstLinhasColunas.Controls.Add(Label184)
        GbFiltroEstLinhasColunas.Controls.Add(ButtonFiltroEstLinhasColunas)
        GbFiltroEstLinhasColunas.Controls.Add(CbAtivarFiltroEstLinhasColunas)
        GbFiltroEstLinhasColunas.Location = New System.Drawing.Point(662, 130)
        GbFiltroEstLinhasColunas.Name = "GbFiltroEstLinhasColunas"
        GbFiltroEstLinhasColunas.Size = New System.Drawing.Size(218, 309)
        GbFiltroEstLinhasColunas.TabIndex = 55
        GbFiltroEstLinhasColunas.TabStop = False
        GbFiltroEstLinhasColunas.Text = "Filtro estatísticas"
        '
        'Label184
        '
        Label184.Location = New System.Drawing.Point(12, 18)
        Label184.Name = "Label184"
        Label184.Size = New System.Drawing.Size(200, 172)
        Label184.TabIndex = 97
        Label184.Text = Resources.GetString("Label184.Text")
        '
        'ButtonFiltroEstLinhasColunas
        '
        ButtonFiltroEstLinhasColunas.Enabled = False
        ButtonFiltroEstLinhasColunas.Location = New System.Drawing.Point(78, 260)
        ButtonFiltroEstLinhasColunas.Name = "ButtonFiltroEstLinhasColunas"
        ButtonFiltroEstLinhasColunas.Size = New System.Drawing.Size(75, 23)
        ButtonFiltroEstLinhasColunas.TabIndex = 96
        ButtonFiltroEstLinhasColunas.Text = "Configurar"
        ButtonFiltroEstLinhasColunas.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstLinhasColunas
        '
        CbAtivarFiltroEstLinhasColunas.AutoSize = True
        CbAtivarFiltroEstLinhasColunas.Enabled = False
        CbAtivarFiltroEstLinhasColunas.Location = New System.Drawing.Point(19, 264)
        CbAtivarFiltroEstLinhasColunas.Name = "CbAtivarFiltroEstLinhasColunas"
        CbAtivarFiltroEstLinhasColunas.Size = New System.Drawing.Size(53, 17)
        CbAtivarFiltroEstLinhasColunas.TabIndex = 95
        CbAtivarFiltroEstLinhasColunas.Text = "Ativar"
        CbAtivarFiltroEstLinhasColunas.UseVisualStyleBackColor = True
        '
        'LabelDescrizioneLinhasColunas
        '
        LabelDescrizioneLinhasColunas.BackColor = System.Drawing.Color.WhiteSmoke
        LabelDescrizioneLinhasColunas.ForeColor = System.Drawing.Color.OrangeRed
        LabelDescrizioneLinhasColunas.Location = New System.Drawing.Point(343, 2)
        LabelDescrizioneLinhasColunas.Name = "LabelDescrizioneLinhasColunas"
        LabelDescrizioneLinhasColunas.Size = New System.Drawing.Size(548, 27)
        LabelDescrizioneLinhasColunas.TabIndex = 46
        LabelDescrizioneLinhasColunas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.Location = New System.Drawing.Point(4, 7)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(227, 14)
        Label22.TabIndex = 49
        Label22.Text = "Quantidade de dezenas por Linhas e Colunas"
        '
        'LinkLabelDesabilitaLinhasColunas
        '
        LinkLabelDesabilitaLinhasColunas.AutoSize = True
        LinkLabelDesabilitaLinhasColunas.Location = New System.Drawing.Point(66, 38)
        LinkLabelDesabilitaLinhasColunas.Name = "LinkLabelDesabilitaLinhasColunas"
        LinkLabelDesabilitaLinhasColunas.Size = New System.Drawing.Size(38, 13)
        LinkLabelDesabilitaLinhasColunas.TabIndex = 48
        LinkLabelDesabilitaLinhasColunas.TabStop = True
        LinkLabelDesabilitaLinhasColunas.Text = "Limpar"
        '
        'PanelLinhasColunasSx
        '
        PanelLinhasColunasSx.AutoSize = True
        PanelLinhasColunasSx.Location = New System.Drawing.Point(6, 117)
        PanelLinhasColunasSx.Name = "PanelLinhasColunasSx"
        PanelLinhasColunasSx.Size = New System.Drawing.Size(60, 234)
        PanelLinhasColunasSx.TabIndex = 0
        '
        'LinkLabelExemploLinhasColunas
        '
        LinkLabelExemploLinhasColunas.AutoSize = True
        LinkLabelExemploLinhasColunas.Enabled = False
        LinkLabelExemploLinhasColunas.Location = New System.Drawing.Point(730, 38)
        LinkLabelExemploLinhasColunas.Name = "LinkLabelExemploLinhasColunas"
        LinkLabelExemploLinhasColunas.Size = New System.Drawing.Size(47, 13)
        LinkLabelExemploLinhasColunas.TabIndex = 47
        LinkLabelExemploLinhasColunas.TabStop = True
        LinkLabelExemploLinhasColunas.Text = "Exemplo"
        '
        'PanelLinhasColunasDx
        '
        PanelLinhasColunasDx.AutoSize = True
        PanelLinhasColunasDx.Location = New System.Drawing.Point(69, 117)
        PanelLinhasColunasDx.Name = "PanelLinhasColunasDx"
        PanelLinhasColunasDx.Size = New System.Drawing.Size(420, 189)
        PanelLinhasColunasDx.TabIndex = 1
        '
        'PanelLinhasColunasAlto
        '
        PanelLinhasColunasAlto.AutoSize = True
        PanelLinhasColunasAlto.Location = New System.Drawing.Point(69, 54)
        PanelLinhasColunasAlto.Name = "PanelLinhasColunasAlto"
        PanelLinhasColunasAlto.Size = New System.Drawing.Size(708, 57)
        PanelLinhasColunasAlto.TabIndex = 2
        '
        'TabControlLinhasColunas_TabPageLinhas
        '
        TabControlLinhasColunas_TabPageLinhas.Controls.Add(PanelDezenasXLinhasGeral)
        TabControlLinhasColunas_TabPageLinhas.Location = New System.Drawing.Point(4, 22)
        TabControlLinhasColunas_TabPageLinhas.Name = "TabControlLinhasColunas_TabPageLinhas"
        TabControlLinhasColunas_TabPageLinhas.Padding = New System.Windows.Forms.Padding(3)
        TabControlLinhasColunas_TabPageLinhas.Size = New System.Drawing.Size(900, 459)
        TabControlLinhasColunas_TabPageLinhas.TabIndex = 1
        TabControlLinhasColunas_TabPageLinhas.Text = "Linhas"
        TabControlLinhasColunas_TabPageLinhas.UseVisualStyleBackColor = True
        '
        'PanelDezenasXLinhasGeral
        '
        PanelDezenasXLinhasGeral.Controls.Add(GbFiltroEstDezenasXLinhas)
        PanelDezenasXLinhasGeral.Controls.Add(LLexemploDezenasXLinhas)
        PanelDezenasXLinhasGeral.Controls.Add(PanelDezenasXLinhas)
        PanelDezenasXLinhasGeral.Controls.Add(LabelDescrizioneDezenasXLinhas)
        PanelDezenasXLinhasGeral.Controls.Add(Label128)
        PanelDezenasXLinhasGeral.Location = New System.Drawing.Point(3, 3)
        PanelDezenasXLinhasGeral.Name = "PanelDezenasXLinhasGeral"
        PanelDezenasXLinhasGeral.Size = New System.Drawing.Size(894, 453)
        PanelDezenasXLinhasGeral.TabIndex = 0
        '
        'GbFiltroEstDezenasXLinhas
        '
        GbFiltroEstDezenasXLinhas.Controls.Add(Label182)
        GbFiltroEstDezenasXLinhas.Controls.Add(ButtonFiltroEstDezenasXLinhas)
        GbFiltroEstDezenasXLinhas.Controls.Add(CbAtivarFiltroEstDezenasXLinhas)
        GbFiltroEstDezenasXLinhas.Location = New System.Drawing.Point(121, 298)
        GbFiltroEstDezenasXLinhas.Name = "GbFiltroEstDezenasXLinhas"
        GbFiltroEstDezenasXLinhas.Size = New System.Drawing.Size(703, 141)
        GbFiltroEstDezenasXLinhas.TabIndex = 54
        GbFiltroEstDezenasXLinhas.TabStop = False
        GbFiltroEstDezenasXLinhas.Text = "Filtro estatísticas"
        '
        'Label182
        '
        Label182.Location = New System.Drawing.Point(17, 24)
        Label182.Name = "Label182"
        Label182.Size = New System.Drawing.Size(623, 59)
        Label182.TabIndex = 97
        Label182.Text = Resources.GetString("Label182.Text")
        '
        'ButtonFiltroEstDezenasXLinhas
        '
        ButtonFiltroEstDezenasXLinhas.Enabled = False
        ButtonFiltroEstDezenasXLinhas.Location = New System.Drawing.Point(168, 99)
        ButtonFiltroEstDezenasXLinhas.Name = "ButtonFiltroEstDezenasXLinhas"
        ButtonFiltroEstDezenasXLinhas.Size = New System.Drawing.Size(75, 23)
        ButtonFiltroEstDezenasXLinhas.TabIndex = 96
        ButtonFiltroEstDezenasXLinhas.Text = "Configurar"
        ButtonFiltroEstDezenasXLinhas.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstDezenasXLinhas
        '
        CbAtivarFiltroEstDezenasXLinhas.AutoSize = True
        CbAtivarFiltroEstDezenasXLinhas.Enabled = False
        CbAtivarFiltroEstDezenasXLinhas.Location = New System.Drawing.Point(80, 103)
        CbAtivarFiltroEstDezenasXLinhas.Name = "CbAtivarFiltroEstDezenasXLinhas"
        CbAtivarFiltroEstDezenasXLinhas.Size = New System.Drawing.Size(53, 17)
        CbAtivarFiltroEstDezenasXLinhas.TabIndex = 95
        CbAtivarFiltroEstDezenasXLinhas.Text = "Ativar"
        CbAtivarFiltroEstDezenasXLinhas.UseVisualStyleBackColor = True
        '
        'LLexemploDezenasXLinhas
        '
        LLexemploDezenasXLinhas.AutoSize = True
        LLexemploDezenasXLinhas.Enabled = False
        LLexemploDezenasXLinhas.Location = New System.Drawing.Point(825, 48)
        LLexemploDezenasXLinhas.Name = "LLexemploDezenasXLinhas"
        LLexemploDezenasXLinhas.Size = New System.Drawing.Size(47, 13)
        LLexemploDezenasXLinhas.TabIndex = 53
        LLexemploDezenasXLinhas.TabStop = True
        LLexemploDezenasXLinhas.Text = "Exemplo"
        '
        'PanelDezenasXLinhas
        '
        PanelDezenasXLinhas.AutoSize = True
        PanelDezenasXLinhas.Location = New System.Drawing.Point(46, 109)
        PanelDezenasXLinhas.Name = "PanelDezenasXLinhas"
        PanelDezenasXLinhas.Size = New System.Drawing.Size(357, 174)
        PanelDezenasXLinhas.TabIndex = 52
        '
        'LabelDescrizioneDezenasXLinhas
        '
        LabelDescrizioneDezenasXLinhas.BackColor = System.Drawing.Color.WhiteSmoke
        LabelDescrizioneDezenasXLinhas.ForeColor = System.Drawing.Color.OrangeRed
        LabelDescrizioneDezenasXLinhas.Location = New System.Drawing.Point(421, 2)
        LabelDescrizioneDezenasXLinhas.Name = "LabelDescrizioneDezenasXLinhas"
        LabelDescrizioneDezenasXLinhas.Size = New System.Drawing.Size(470, 27)
        LabelDescrizioneDezenasXLinhas.TabIndex = 51
        LabelDescrizioneDezenasXLinhas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label128.Location = New System.Drawing.Point(3, 7)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(300, 14)
        Label128.TabIndex = 50
        Label128.Text = "Quantidade de Linhas com a mesma quantidade de dezenas."
        '
        'TabControlLinhasColunas_TabPageColunas
        '
        TabControlLinhasColunas_TabPageColunas.Controls.Add(PanelDezenasXColunasGeral)
        TabControlLinhasColunas_TabPageColunas.Location = New System.Drawing.Point(4, 22)
        TabControlLinhasColunas_TabPageColunas.Name = "TabControlLinhasColunas_TabPageColunas"
        TabControlLinhasColunas_TabPageColunas.Size = New System.Drawing.Size(900, 459)
        TabControlLinhasColunas_TabPageColunas.TabIndex = 2
        TabControlLinhasColunas_TabPageColunas.Text = "Colunas"
        TabControlLinhasColunas_TabPageColunas.UseVisualStyleBackColor = True
        '
        'PanelDezenasXColunasGeral
        '
        PanelDezenasXColunasGeral.Controls.Add(GbFiltroEstDezenasXColunas)
        PanelDezenasXColunasGeral.Controls.Add(LLexemploDezenasXColunas)
        PanelDezenasXColunasGeral.Controls.Add(PanelDezenasXColunas)
        PanelDezenasXColunasGeral.Controls.Add(LabelDescrizioneDezenasXColunas)
        PanelDezenasXColunasGeral.Controls.Add(Label131)
        PanelDezenasXColunasGeral.Location = New System.Drawing.Point(3, 3)
        PanelDezenasXColunasGeral.Name = "PanelDezenasXColunasGeral"
        PanelDezenasXColunasGeral.Size = New System.Drawing.Size(894, 453)
        PanelDezenasXColunasGeral.TabIndex = 1
        '
        'GbFiltroEstDezenasXColunas
        '
        GbFiltroEstDezenasXColunas.Controls.Add(Label183)
        GbFiltroEstDezenasXColunas.Controls.Add(ButtonFiltroEstDezenasXColunas)
        GbFiltroEstDezenasXColunas.Controls.Add(CbAtivarFiltroEstDezenasXColunas)
        GbFiltroEstDezenasXColunas.Location = New System.Drawing.Point(95, 293)
        GbFiltroEstDezenasXColunas.Name = "GbFiltroEstDezenasXColunas"
        GbFiltroEstDezenasXColunas.Size = New System.Drawing.Size(703, 141)
        GbFiltroEstDezenasXColunas.TabIndex = 55
        GbFiltroEstDezenasXColunas.TabStop = False
        GbFiltroEstDezenasXColunas.Text = "Filtro estatísticas"
        '
        'Label183
        '
        Label183.Location = New System.Drawing.Point(17, 24)
        Label183.Name = "Label183"
        Label183.Size = New System.Drawing.Size(623, 59)
        Label183.TabIndex = 97
        Label183.Text = Resources.GetString("Label183.Text")
        '
        'ButtonFiltroEstDezenasXColunas
        '
        ButtonFiltroEstDezenasXColunas.Enabled = False
        ButtonFiltroEstDezenasXColunas.Location = New System.Drawing.Point(168, 99)
        ButtonFiltroEstDezenasXColunas.Name = "ButtonFiltroEstDezenasXColunas"
        ButtonFiltroEstDezenasXColunas.Size = New System.Drawing.Size(75, 23)
        ButtonFiltroEstDezenasXColunas.TabIndex = 96
        ButtonFiltroEstDezenasXColunas.Text = "Configurar"
        ButtonFiltroEstDezenasXColunas.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstDezenasXColunas
        '
        CbAtivarFiltroEstDezenasXColunas.AutoSize = True
        CbAtivarFiltroEstDezenasXColunas.Enabled = False
        CbAtivarFiltroEstDezenasXColunas.Location = New System.Drawing.Point(80, 103)
        CbAtivarFiltroEstDezenasXColunas.Name = "CbAtivarFiltroEstDezenasXColunas"
        CbAtivarFiltroEstDezenasXColunas.Size = New System.Drawing.Size(53, 17)
        CbAtivarFiltroEstDezenasXColunas.TabIndex = 95
        CbAtivarFiltroEstDezenasXColunas.Text = "Ativar"
        CbAtivarFiltroEstDezenasXColunas.UseVisualStyleBackColor = True
        '
        'LLexemploDezenasXColunas
        '
        LLexemploDezenasXColunas.AutoSize = True
        LLexemploDezenasXColunas.Enabled = False
        LLexemploDezenasXColunas.Location = New System.Drawing.Point(832, 45)
        LLexemploDezenasXColunas.Name = "LLexemploDezenasXColunas"
        LLexemploDezenasXColunas.Size = New System.Drawing.Size(47, 13)
        LLexemploDezenasXColunas.TabIndex = 53
        LLexemploDezenasXColunas.TabStop = True
        LLexemploDezenasXColunas.Text = "Exemplo"
        '
        'PanelDezenasXColunas
        '
        PanelDezenasXColunas.AutoSize = True
        PanelDezenasXColunas.Location = New System.Drawing.Point(46, 109)
        PanelDezenasXColunas.Name = "PanelDezenasXColunas"
        PanelDezenasXColunas.Size = New System.Drawing.Size(357, 174)
        PanelDezenasXColunas.TabIndex = 52
        '
        'LabelDescrizioneDezenasXColunas
        '
        LabelDescrizioneDezenasXColunas.BackColor = System.Drawing.Color.WhiteSmoke
        LabelDescrizioneDezenasXColunas.ForeColor = System.Drawing.Color.OrangeRed
        LabelDescrizioneDezenasXColunas.Location = New System.Drawing.Point(421, 2)
        LabelDescrizioneDezenasXColunas.Name = "LabelDescrizioneDezenasXColunas"
        LabelDescrizioneDezenasXColunas.Size = New System.Drawing.Size(470, 27)
        LabelDescrizioneDezenasXColunas.TabIndex = 51
        LabelDescrizioneDezenasXColunas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label131
        '
        Label131.AutoSize = True
        Label131.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label131.Location = New System.Drawing.Point(3, 7)
        Label131.Name = "Label131"
        Label131.Size = New System.Drawing.Size(307, 14)
        Label131.TabIndex = 50
        Label131.Text = "Quantidade de Colunas com a mesma quantidade de dezenas."
        '
        'TabPageConsecutivos
        '
        TabPageConsecutivos.Controls.Add(TabControlConsecutivos)
        TabPageConsecutivos.Location = New System.Drawing.Point(4, 40)
        TabPageConsecutivos.Name = "TabPageConsecutivos"
        TabPageConsecutivos.Size = New System.Drawing.Size(914, 495)
        TabPageConsecutivos.TabIndex = 31
        TabPageConsecutivos.Text = "Consecutivas"
        TabPageConsecutivos.UseVisualStyleBackColor = True
    End Sub

End Class
