Partial Class ImprimirVolantes
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        PanelVolanteBolao.Controls.Add(PbPrimaRigaBolao)
        PanelVolanteBolao.Controls.Add(PBnumJogoBolao)
        PanelVolanteBolao.Controls.Add(PbPrimaColonnaBolao)
        PanelVolanteBolao.Controls.Add(PbTeimosinhaBolao)
        PanelVolanteBolao.Controls.Add(PbTraRigheBolao)
        PanelVolanteBolao.Controls.Add(PbSecondoGruppoBolao)
        PanelVolanteBolao.Controls.Add(PbNomeJogoBolao)
        PanelVolanteBolao.Location = New System.Drawing.Point(13, 13)
        PanelVolanteBolao.Name = "PanelVolanteBolao"
        PanelVolanteBolao.Size = New System.Drawing.Size(252, 330)
        PanelVolanteBolao.TabIndex = 4
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.Location = New System.Drawing.Point(58, 273)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(118, 13)
        Label14.TabIndex = 27
        Label14.Text = "Nome do jogo - 000"
        '
        'PbTraColonneBolao
        '
        PbTraColonneBolao.BackColor = System.Drawing.Color.Transparent
        PbTraColonneBolao.Image = My.Resources.Resources.VolTraColonne
        PbTraColonneBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbTraColonneBolao.Location = New System.Drawing.Point(189, 62)
        PbTraColonneBolao.Name = "PbTraColonneBolao"
        PbTraColonneBolao.Size = New System.Drawing.Size(33, 112)
        PbTraColonneBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbTraColonneBolao.TabIndex = 2
        PbTraColonneBolao.TabStop = False
        PbTraColonneBolao.Visible = False
        '
        'PbPrimaRigaBolao
        '
        PbPrimaRigaBolao.BackColor = System.Drawing.Color.Transparent
        PbPrimaRigaBolao.Image = My.Resources.Resources.VolPrimaRiga
        PbPrimaRigaBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbPrimaRigaBolao.Location = New System.Drawing.Point(22, 37)
        PbPrimaRigaBolao.Name = "PbPrimaRigaBolao"
        PbPrimaRigaBolao.Size = New System.Drawing.Size(46, 42)
        PbPrimaRigaBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbPrimaRigaBolao.TabIndex = 1
        PbPrimaRigaBolao.TabStop = False
        PbPrimaRigaBolao.Visible = False
        '
        'PBnumJogoBolao
        '
        PBnumJogoBolao.BackColor = System.Drawing.Color.Transparent
        PBnumJogoBolao.Image = My.Resources.Resources.VolNumjogo
        PBnumJogoBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PBnumJogoBolao.Location = New System.Drawing.Point(8, 2)
        PBnumJogoBolao.Name = "PBnumJogoBolao"
        PBnumJogoBolao.Size = New System.Drawing.Size(53, 191)
        PBnumJogoBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PBnumJogoBolao.TabIndex = 20
        PBnumJogoBolao.TabStop = False
        PBnumJogoBolao.Visible = False
        '
        'PbPrimaColonnaBolao
        '
        PbPrimaColonnaBolao.BackColor = System.Drawing.Color.Transparent
        PbPrimaColonnaBolao.Image = My.Resources.Resources.VolPrimaCol
        PbPrimaColonnaBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbPrimaColonnaBolao.Location = New System.Drawing.Point(189, 3)
        PbPrimaColonnaBolao.Name = "PbPrimaColonnaBolao"
        PbPrimaColonnaBolao.Size = New System.Drawing.Size(37, 70)
        PbPrimaColonnaBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbPrimaColonnaBolao.TabIndex = 0
        PbPrimaColonnaBolao.TabStop = False
        PbPrimaColonnaBolao.Visible = False
        '
        'PbTeimosinhaBolao
        '
        PbTeimosinhaBolao.BackColor = System.Drawing.Color.Transparent
        PbTeimosinhaBolao.Image = My.Resources.Resources.VolLinhaTeimosinha
        PbTeimosinhaBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbTeimosinhaBolao.Location = New System.Drawing.Point(8, 2)
        PbTeimosinhaBolao.Name = "PbTeimosinhaBolao"
        PbTeimosinhaBolao.Size = New System.Drawing.Size(53, 229)
        PbTeimosinhaBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbTeimosinhaBolao.TabIndex = 19
        PbTeimosinhaBolao.TabStop = False
        PbTeimosinhaBolao.Visible = False
        '
        'PbTraRigheBolao
        '
        PbTraRigheBolao.BackColor = System.Drawing.Color.Transparent
        PbTraRigheBolao.Image = My.Resources.Resources.VolTraRighe
        PbTraRigheBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbTraRigheBolao.Location = New System.Drawing.Point(57, 31)
        PbTraRigheBolao.Name = "PbTraRigheBolao"
        PbTraRigheBolao.Size = New System.Drawing.Size(133, 35)
        PbTraRigheBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbTraRigheBolao.TabIndex = 4
        PbTraRigheBolao.TabStop = False
        PbTraRigheBolao.Visible = False
        '
        'PbSecondoGruppoBolao
        '
        PbSecondoGruppoBolao.BackColor = System.Drawing.Color.Transparent
        PbSecondoGruppoBolao.Image = My.Resources.Resources.VolSecondoGruppo
        PbSecondoGruppoBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbSecondoGruppoBolao.Location = New System.Drawing.Point(189, 3)
        PbSecondoGruppoBolao.Name = "PbSecondoGruppoBolao"
        PbSecondoGruppoBolao.Size = New System.Drawing.Size(45, 130)
        PbSecondoGruppoBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbSecondoGruppoBolao.TabIndex = 3
        PbSecondoGruppoBolao.TabStop = False
        PbSecondoGruppoBolao.Visible = False
        '
        'PbNomeJogoBolao
        '
        PbNomeJogoBolao.Image = My.Resources.Resources.VolNomeJogoOld
        PbNomeJogoBolao.Location = New System.Drawing.Point(35, 3)
        PbNomeJogoBolao.Name = "PbNomeJogoBolao"
        PbNomeJogoBolao.Size = New System.Drawing.Size(26, 283)
        PbNomeJogoBolao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbNomeJogoBolao.TabIndex = 29
        PbNomeJogoBolao.TabStop = False
        PbNomeJogoBolao.Visible = False
        '
        'TabPageVolanteInd
        '
        TabPageVolanteInd.Controls.Add(CbMarcaInd)
        TabPageVolanteInd.Controls.Add(Label41)
        TabPageVolanteInd.Controls.Add(PanelBolaoInd2)
        TabPageVolanteInd.Controls.Add(PanelTerceiroGruppoInd)
        TabPageVolanteInd.Controls.Add(Label37)
        TabPageVolanteInd.Controls.Add(PanelNomeJogoInd2)
        TabPageVolanteInd.Controls.Add(PanelNumJogoInd)
        TabPageVolanteInd.Controls.Add(Label21)
        TabPageVolanteInd.Controls.Add(PanelSecondoGruppoInd)
        TabPageVolanteInd.Controls.Add(Label20)
        TabPageVolanteInd.Controls.Add(PanelTraColonneInd)
        TabPageVolanteInd.Controls.Add(Label19)
        TabPageVolanteInd.Controls.Add(PanelTraRigheInd)
        TabPageVolanteInd.Controls.Add(Label18)
        TabPageVolanteInd.Controls.Add(PanelPrimaRigaInd)
        TabPageVolanteInd.Controls.Add(Label17)
        TabPageVolanteInd.Controls.Add(PanelPrimaColonnaInd)
        TabPageVolanteInd.Controls.Add(Label16)
        TabPageVolanteInd.Controls.Add(RBAtivarVolanteInd)
        TabPageVolanteInd.Controls.Add(PanelVolanteInd)
        TabPageVolanteInd.Location = New System.Drawing.Point(4, 22)
        TabPageVolanteInd.Name = "TabPageVolanteInd"
        TabPageVolanteInd.Size = New System.Drawing.Size(688, 463)
        TabPageVolanteInd.TabIndex = 3
        TabPageVolanteInd.Text = "Independência 15-18"
        TabPageVolanteInd.UseVisualStyleBackColor = True
        '
        'CbMarcaInd
        '
        CbMarcaInd.FormattingEnabled = True
        CbMarcaInd.Items.AddRange(New Object() {"1", "2", "3"})
        CbMarcaInd.Location = New System.Drawing.Point(511, 40)
        CbMarcaInd.Name = "CbMarcaInd"
        CbMarcaInd.Size = New System.Drawing.Size(43, 21)
        CbMarcaInd.TabIndex = 63
        '
        'Label41
        '
        Label41.AutoSize = True
        Label41.Location = New System.Drawing.Point(509, 23)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(102, 13)
        Label41.TabIndex = 62
        Label41.Text = "Tamanho marcação"
        '
        'PanelBolaoInd2
        '
        PanelBolaoInd2.BackColor = System.Drawing.Color.WhiteSmoke
        PanelBolaoInd2.Controls.Add(Label39)
        PanelBolaoInd2.Controls.Add(Label40)
        PanelBolaoInd2.Controls.Add(NUDcotasBolaoInd)
        PanelBolaoInd2.Controls.Add(PanelBolaoInd)
        PanelBolaoInd2.Controls.Add(CbAtivarBolaoInd)
        PanelBolaoInd2.Location = New System.Drawing.Point(497, 173)
        PanelBolaoInd2.Name = "PanelBolaoInd2"
        PanelBolaoInd2.Size = New System.Drawing.Size(171, 122)
        PanelBolaoInd2.TabIndex = 61
        '
        'Label39
        '
        Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label39.AutoSize = True
        Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label39.Location = New System.Drawing.Point(11, 71)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(62, 13)
        Label39.TabIndex = 62
        Label39.Text = "Linha bolão"
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Location = New System.Drawing.Point(14, 41)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(34, 13)
        Label40.TabIndex = 3
        Label40.Text = "Cotas"
        '
        'NUDcotasBolaoInd
        '
        NUDcotasBolaoInd.Location = New System.Drawing.Point(57, 39)
        NUDcotasBolaoInd.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        NUDcotasBolaoInd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NUDcotasBolaoInd.Name = "NUDcotasBolaoInd"
        NUDcotasBolaoInd.Size = New System.Drawing.Size(56, 20)
        NUDcotasBolaoInd.TabIndex = 2
        NUDcotasBolaoInd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PanelBolaoInd
        '
        PanelBolaoInd.Controls.Add(NUDbolaoInd)
        PanelBolaoInd.Location = New System.Drawing.Point(9, 87)
        PanelBolaoInd.Name = "PanelBolaoInd"
        PanelBolaoInd.Size = New System.Drawing.Size(82, 29)
        PanelBolaoInd.TabIndex = 1
        '
        'NUDbolaoInd
        '
        NUDbolaoInd.BackColor = System.Drawing.Color.Beige
        NUDbolaoInd.DecimalPlaces = 1
        NUDbolaoInd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NUDbolaoInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDbolaoInd.Location = New System.Drawing.Point(3, 3)
        NUDbolaoInd.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        NUDbolaoInd.Name = "NUDbolaoInd"
        NUDbolaoInd.Size = New System.Drawing.Size(59, 23)
        NUDbolaoInd.TabIndex = 1
        NUDbolaoInd.Value = New Decimal(New Integer() {615, 0, 0, 0})
        '
        'CbAtivarBolaoInd
        '
        CbAtivarBolaoInd.AutoSize = True
        CbAtivarBolaoInd.Location = New System.Drawing.Point(9, 7)
        CbAtivarBolaoInd.Name = "CbAtivarBolaoInd"
        CbAtivarBolaoInd.Size = New System.Drawing.Size(82, 17)
        CbAtivarBolaoInd.TabIndex = 0
        CbAtivarBolaoInd.Text = "Ativar bolão"
        CbAtivarBolaoInd.UseVisualStyleBackColor = True
        '
        'PanelTerceiroGruppoInd
        '
        PanelTerceiroGruppoInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelTerceiroGruppoInd.Controls.Add(NUDterceiroGruppoInd)
        PanelTerceiroGruppoInd.Location = New System.Drawing.Point(285, 178)
        PanelTerceiroGruppoInd.Name = "PanelTerceiroGruppoInd"
        PanelTerceiroGruppoInd.Size = New System.Drawing.Size(126, 30)
        PanelTerceiroGruppoInd.TabIndex = 57
        '
        'NUDterceiroGruppoInd
        '
        NUDterceiroGruppoInd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDterceiroGruppoInd.BackColor = System.Drawing.Color.Beige
        NUDterceiroGruppoInd.DecimalPlaces = 1
        NUDterceiroGruppoInd.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDterceiroGruppoInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDterceiroGruppoInd.Location = New System.Drawing.Point(10, 3)
        NUDterceiroGruppoInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDterceiroGruppoInd.Name = "NUDterceiroGruppoInd"
        NUDterceiroGruppoInd.Size = New System.Drawing.Size(106, 23)
        NUDterceiroGruppoInd.TabIndex = 3
        NUDterceiroGruppoInd.Value = New Decimal(New Integer() {440, 0, 0, 0})
        '
        'Label37
        '
        Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label37.AutoSize = True
        Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label37.Location = New System.Drawing.Point(286, 162)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(106, 13)
        Label37.TabIndex = 56
        Label37.Text = "Linha terceira aposta"
        '
        'PanelNomeJogoInd2
        '
        PanelNomeJogoInd2.Controls.Add(CbImprimirNomeJogoInd)
        PanelNomeJogoInd2.Controls.Add(CbImprimirNumVolInd)
        PanelNomeJogoInd2.Controls.Add(PanelNomeJogoInd)
        PanelNomeJogoInd2.Controls.Add(Label23)
        PanelNomeJogoInd2.Location = New System.Drawing.Point(497, 323)
        PanelNomeJogoInd2.Name = "PanelNomeJogoInd2"
        PanelNomeJogoInd2.Size = New System.Drawing.Size(171, 123)
        PanelNomeJogoInd2.TabIndex = 51
        '
        'CbImprimirNomeJogoInd
        '
        CbImprimirNomeJogoInd.AutoSize = True
        CbImprimirNomeJogoInd.Checked = True
        CbImprimirNomeJogoInd.CheckState = System.Windows.Forms.CheckState.Checked
        CbImprimirNomeJogoInd.Location = New System.Drawing.Point(3, 64)
        CbImprimirNomeJogoInd.Name = "CbImprimirNomeJogoInd"
        CbImprimirNomeJogoInd.Size = New System.Drawing.Size(137, 17)
        CbImprimirNomeJogoInd.TabIndex = 23
        CbImprimirNomeJogoInd.Text = "Imprimir o nome do jogo"
        CbImprimirNomeJogoInd.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVolInd
        '
        CbImprimirNumVolInd.AutoSize = True
        CbImprimirNumVolInd.Checked = True
        CbImprimirNumVolInd.CheckState = System.Windows.Forms.CheckState.Checked
        CbImprimirNumVolInd.Location = New System.Drawing.Point(3, 94)
        CbImprimirNumVolInd.Name = "CbImprimirNumVolInd"
        CbImprimirNumVolInd.Size = New System.Drawing.Size(161, 17)
        CbImprimirNumVolInd.TabIndex = 22
        CbImprimirNumVolInd.Text = "Imprimir o número do volante"
        CbImprimirNumVolInd.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoInd
        '
        PanelNomeJogoInd.Controls.Add(NUDnomeJogoInd)
        PanelNomeJogoInd.Location = New System.Drawing.Point(3, 19)
        PanelNomeJogoInd.Name = "PanelNomeJogoInd"
        PanelNomeJogoInd.Size = New System.Drawing.Size(126, 38)
        PanelNomeJogoInd.TabIndex = 20
        '
        'NUDnomeJogoInd
        '
        NUDnomeJogoInd.BackColor = System.Drawing.Color.Beige
        NUDnomeJogoInd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NUDnomeJogoInd.Location = New System.Drawing.Point(10, 3)
        NUDnomeJogoInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDnomeJogoInd.Name = "NUDnomeJogoInd"
        NUDnomeJogoInd.Size = New System.Drawing.Size(106, 23)
        NUDnomeJogoInd.TabIndex = 0
        NUDnomeJogoInd.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(10, 3)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(103, 13)
        Label23.TabIndex = 19
        Label23.Text = "Linha nome do  jogo"
        '
        'PanelNumJogoInd
        '
        PanelNumJogoInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelNumJogoInd.Controls.Add(NUDnumJogoInd)
        PanelNumJogoInd.Location = New System.Drawing.Point(285, 406)
        PanelNumJogoInd.Name = "PanelNumJogoInd"
        PanelNumJogoInd.Size = New System.Drawing.Size(126, 30)
        PanelNumJogoInd.TabIndex = 48
        '
        'NUDnumJogoInd
        '
        NUDnumJogoInd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDnumJogoInd.BackColor = System.Drawing.Color.Beige
        NUDnumJogoInd.DecimalPlaces = 1
        NUDnumJogoInd.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDnumJogoInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDnumJogoInd.Location = New System.Drawing.Point(10, 3)
        NUDnumJogoInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDnumJogoInd.Name = "NUDnumJogoInd"
        NUDnumJogoInd.Size = New System.Drawing.Size(106, 23)
        NUDnumJogoInd.TabIndex = 3
        NUDnumJogoInd.Value = New Decimal(New Integer() {540, 0, 0, 0})
        '
        'Label21
        '
        Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label21.AutoSize = True
        Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label21.Location = New System.Drawing.Point(286, 390)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(129, 13)
        Label21.TabIndex = 49
        Label21.Text = "Linha números por aposta"
        '
        'PanelSecondoGruppoInd
        '
        PanelSecondoGruppoInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelSecondoGruppoInd.Controls.Add(NUDsecondoGruppoInd)
        PanelSecondoGruppoInd.Location = New System.Drawing.Point(285, 121)
        PanelSecondoGruppoInd.Name = "PanelSecondoGruppoInd"
        PanelSecondoGruppoInd.Size = New System.Drawing.Size(126, 30)
        PanelSecondoGruppoInd.TabIndex = 47
        '
        'NUDsecondoGruppoInd
        '
        NUDsecondoGruppoInd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDsecondoGruppoInd.BackColor = System.Drawing.Color.Beige
        NUDsecondoGruppoInd.DecimalPlaces = 1
        NUDsecondoGruppoInd.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDsecondoGruppoInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDsecondoGruppoInd.Location = New System.Drawing.Point(10, 3)
        NUDsecondoGruppoInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDsecondoGruppoInd.Name = "NUDsecondoGruppoInd"
        NUDsecondoGruppoInd.Size = New System.Drawing.Size(106, 23)
        NUDsecondoGruppoInd.TabIndex = 3
        NUDsecondoGruppoInd.Value = New Decimal(New Integer() {340, 0, 0, 0})
        '
        'Label20
        '
        Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label20.AutoSize = True
        Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label20.Location = New System.Drawing.Point(286, 105)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(112, 13)
        Label20.TabIndex = 46
        Label20.Text = "Linha segunda aposta"
        '
        'PanelTraColonneInd
        '
        PanelTraColonneInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelTraColonneInd.Controls.Add(NUDtraColonneInd)
        PanelTraColonneInd.Location = New System.Drawing.Point(285, 349)
        PanelTraColonneInd.Name = "PanelTraColonneInd"
        PanelTraColonneInd.Size = New System.Drawing.Size(126, 30)
        PanelTraColonneInd.TabIndex = 45
        '
        'NUDtraColonneInd
        '
        NUDtraColonneInd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDtraColonneInd.BackColor = System.Drawing.Color.Beige
        NUDtraColonneInd.DecimalPlaces = 1
        NUDtraColonneInd.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDtraColonneInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDtraColonneInd.Location = New System.Drawing.Point(10, 3)
        NUDtraColonneInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDtraColonneInd.Name = "NUDtraColonneInd"
        NUDtraColonneInd.Size = New System.Drawing.Size(106, 23)
        NUDtraColonneInd.TabIndex = 3
        NUDtraColonneInd.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Label19
        '
        Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label19.AutoSize = True
        Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label19.Location = New System.Drawing.Point(286, 333)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(114, 13)
        Label19.TabIndex = 44
        Label19.Text = "Espaço entre as linhas"
        '
        'PanelTraRigheInd
        '
        PanelTraRigheInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelTraRigheInd.Controls.Add(NUDtraRigheInd)
        PanelTraRigheInd.Location = New System.Drawing.Point(285, 292)
        PanelTraRigheInd.Name = "PanelTraRigheInd"
        PanelTraRigheInd.Size = New System.Drawing.Size(126, 30)
        PanelTraRigheInd.TabIndex = 43
        '
        'NUDtraRigheInd
        '
        NUDtraRigheInd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDtraRigheInd.BackColor = System.Drawing.Color.Beige
        NUDtraRigheInd.DecimalPlaces = 1
        NUDtraRigheInd.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDtraRigheInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDtraRigheInd.Location = New System.Drawing.Point(10, 3)
        NUDtraRigheInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDtraRigheInd.Name = "NUDtraRigheInd"
        NUDtraRigheInd.Size = New System.Drawing.Size(106, 23)
        NUDtraRigheInd.TabIndex = 3
        NUDtraRigheInd.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label18
        '
        Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label18.AutoSize = True
        Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label18.Location = New System.Drawing.Point(286, 276)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(124, 13)
        Label18.TabIndex = 42
        Label18.Text = "Espaço entre as colunas"
        '
        'PanelPrimaRigaInd
        '
        PanelPrimaRigaInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelPrimaRigaInd.Controls.Add(NUDprimaRigaInd)
        PanelPrimaRigaInd.Location = New System.Drawing.Point(285, 235)
        PanelPrimaRigaInd.Name = "PanelPrimaRigaInd"
        PanelPrimaRigaInd.Size = New System.Drawing.Size(126, 30)
        PanelPrimaRigaInd.TabIndex = 41
        '
        'NUDprimaRigaInd
        '
        NUDprimaRigaInd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDprimaRigaInd.BackColor = System.Drawing.Color.Beige
        NUDprimaRigaInd.DecimalPlaces = 1
        NUDprimaRigaInd.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDprimaRigaInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDprimaRigaInd.Location = New System.Drawing.Point(10, 3)
        NUDprimaRigaInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDprimaRigaInd.Name = "NUDprimaRigaInd"
        NUDprimaRigaInd.Size = New System.Drawing.Size(106, 23)
        NUDprimaRigaInd.TabIndex = 3
        NUDprimaRigaInd.Value = New Decimal(New Integer() {374, 0, 0, 65536})
        '
        'Label17
        '
        Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label17.AutoSize = True
        Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label17.Location = New System.Drawing.Point(286, 219)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(117, 13)
        Label17.TabIndex = 40
        Label17.Text = "Espaço primeira coluna"
        '
        'PanelPrimaColonnaInd
        '
        PanelPrimaColonnaInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelPrimaColonnaInd.Controls.Add(NUDprimaColonnaInd)
        PanelPrimaColonnaInd.Location = New System.Drawing.Point(285, 64)
        PanelPrimaColonnaInd.Name = "PanelPrimaColonnaInd"
        PanelPrimaColonnaInd.Size = New System.Drawing.Size(126, 30)
        PanelPrimaColonnaInd.TabIndex = 39
        '
        'NUDprimaColonnaInd
        '
        NUDprimaColonnaInd.BackColor = System.Drawing.Color.Beige
        NUDprimaColonnaInd.DecimalPlaces = 1
        NUDprimaColonnaInd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NUDprimaColonnaInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDprimaColonnaInd.Location = New System.Drawing.Point(10, 3)
        NUDprimaColonnaInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDprimaColonnaInd.Name = "NUDprimaColonnaInd"
        NUDprimaColonnaInd.Size = New System.Drawing.Size(106, 23)
        NUDprimaColonnaInd.TabIndex = 0
        NUDprimaColonnaInd.Value = New Decimal(New Integer() {241, 0, 0, 0})
        '
        'Label16
        '
        Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label16.AutoSize = True
        Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label16.Location = New System.Drawing.Point(286, 48)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(107, 13)
        Label16.TabIndex = 38
        Label16.Text = "Linha primeira aposta"
        '
        'RBAtivarVolanteInd
        '
        RBAtivarVolanteInd.AutoSize = True
        RBAtivarVolanteInd.Checked = True
        RBAtivarVolanteInd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        RBAtivarVolanteInd.Location = New System.Drawing.Point(285, 17)
        RBAtivarVolanteInd.Name = "RBAtivarVolanteInd"
        RBAtivarVolanteInd.Size = New System.Drawing.Size(164, 17)
        RBAtivarVolanteInd.TabIndex = 37
        RBAtivarVolanteInd.TabStop = True
        RBAtivarVolanteInd.Text = "Imprimir nesse tipo de volante"
        RBAtivarVolanteInd.UseVisualStyleBackColor = True
        '
        'PanelVolanteInd
        '
        PanelVolanteInd.BackgroundImage = My.Resources.Resources.Volante_indipendencia_edited
        PanelVolanteInd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        PanelVolanteInd.Controls.Add(PbNomeJogoInd)
        PanelVolanteInd.Controls.Add(Label15)
        PanelVolanteInd.Controls.Add(PbPrimaRigaInd)
        PanelVolanteInd.Controls.Add(PbPrimaColonnaInd)
        PanelVolanteInd.Controls.Add(PbTraRigheInd)
        PanelVolanteInd.Controls.Add(PbSecondoGruppoInd)
        PanelVolanteInd.Controls.Add(PbTraColonneInd)
        PanelVolanteInd.Controls.Add(PbTerceiroGruppoInd)
        PanelVolanteInd.Controls.Add(PbNumJogoInd)
        PanelVolanteInd.Controls.Add(PbBolaoInd)
        PanelVolanteInd.Location = New System.Drawing.Point(23, 10)
        PanelVolanteInd.Name = "PanelVolanteInd"
        PanelVolanteInd.Size = New System.Drawing.Size(246, 446)
        PanelVolanteInd.TabIndex = 0
        '
        'PbNomeJogoInd
        '
        PbNomeJogoInd.Image = My.Resources.Resources.VolTeimosinha
        PbNomeJogoInd.Location = New System.Drawing.Point(3, 2)
        PbNomeJogoInd.Name = "PbNomeJogoInd"
        PbNomeJogoInd.Size = New System.Drawing.Size(43, 49)
        PbNomeJogoInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        PbNomeJogoInd.TabIndex = 32
        PbNomeJogoInd.TabStop = False
        PbNomeJogoInd.Visible = False
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.Location = New System.Drawing.Point(52, 38)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(85, 26)
        Label15.TabIndex = 30
        Label15.Text = "Nome do jogo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000"
        '
        'PbPrimaRigaInd
        '
        PbPrimaRigaInd.BackColor = System.Drawing.Color.Transparent
        PbPrimaRigaInd.Image = My.Resources.Resources.VolPrimaRiga
        PbPrimaRigaInd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbPrimaRigaInd.Location = New System.Drawing.Point(22, 130)
        PbPrimaRigaInd.Name = "PbPrimaRigaInd"
        PbPrimaRigaInd.Size = New System.Drawing.Size(42, 42)
        PbPrimaRigaInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbPrimaRigaInd.TabIndex = 7
        PbPrimaRigaInd.TabStop = False
        PbPrimaRigaInd.Visible = False
        '
        'PbPrimaColonnaInd
        '
        PbPrimaColonnaInd.BackColor = System.Drawing.Color.Transparent
        PbPrimaColonnaInd.Image = My.Resources.Resources.VolPrimaColInd
        PbPrimaColonnaInd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbPrimaColonnaInd.Location = New System.Drawing.Point(193, 2)
        PbPrimaColonnaInd.Name = "PbPrimaColonnaInd"
        PbPrimaColonnaInd.Size = New System.Drawing.Size(31, 176)
        PbPrimaColonnaInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbPrimaColonnaInd.TabIndex = 4
        PbPrimaColonnaInd.TabStop = False
        PbPrimaColonnaInd.Visible = False
        '
        'PbTraRigheInd
        '
        PbTraRigheInd.BackColor = System.Drawing.Color.Transparent
        PbTraRigheInd.Image = My.Resources.Resources.VolTraRighe
        PbTraRigheInd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbTraRigheInd.Location = New System.Drawing.Point(54, 130)
        PbTraRigheInd.Name = "PbTraRigheInd"
        PbTraRigheInd.Size = New System.Drawing.Size(133, 35)
        PbTraRigheInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbTraRigheInd.TabIndex = 5
        PbTraRigheInd.TabStop = False
        PbTraRigheInd.Visible = False
        '
        'PbSecondoGruppoInd
        '
        PbSecondoGruppoInd.Image = My.Resources.Resources.VolSecondoGruppoInd
        PbSecondoGruppoInd.Location = New System.Drawing.Point(193, 2)
        PbSecondoGruppoInd.Name = "PbSecondoGruppoInd"
        PbSecondoGruppoInd.Size = New System.Drawing.Size(31, 240)
        PbSecondoGruppoInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbSecondoGruppoInd.TabIndex = 6
        PbSecondoGruppoInd.TabStop = False
        PbSecondoGruppoInd.Visible = False
        '
        'PbTraColonneInd
        '
        PbTraColonneInd.BackColor = System.Drawing.Color.Transparent
        PbTraColonneInd.Image = My.Resources.Resources.VolTraColonne
        PbTraColonneInd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        PbTraColonneInd.Location = New System.Drawing.Point(100, 169)
        PbTraColonneInd.Name = "PbTraColonneInd"
        PbTraColonneInd.Size = New System.Drawing.Size(33, 116)
        PbTraColonneInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        PbTraColonneInd.TabIndex = 3
        PbTraColonneInd.TabStop = False
        PbTraColonneInd.Visible = False
        '
        'PbTerceiroGruppoInd
        '
        PbTerceiroGruppoInd.Image = My.Resources.Resources.VolSecondoGruppoInd
        PbTerceiroGruppoInd.Location = New System.Drawing.Point(193, 2)
        PbTerceiroGruppoInd.Name = "PbTerceiroGruppoInd"
        PbTerceiroGruppoInd.Size = New System.Drawing.Size(31, 302)
        PbTerceiroGruppoInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbTerceiroGruppoInd.TabIndex = 34
        PbTerceiroGruppoInd.TabStop = False
        PbTerceiroGruppoInd.Visible = False
        '
        'PbNumJogoInd
        '
        PbNumJogoInd.Image = My.Resources.Resources.VolNumJogoInd
        PbNumJogoInd.Location = New System.Drawing.Point(3, 3)
        PbNumJogoInd.Name = "PbNumJogoInd"
        PbNumJogoInd.Size = New System.Drawing.Size(39, 361)
        PbNumJogoInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbNumJogoInd.TabIndex = 31
        PbNumJogoInd.TabStop = False
        PbNumJogoInd.Visible = False
        '
        'PbBolaoInd
        '
        PbBolaoInd.Image = My.Resources.Resources.VolNomeJogoInd
        PbBolaoInd.Location = New System.Drawing.Point(3, 2)
        PbBolaoInd.Name = "PbBolaoInd"
        PbBolaoInd.Size = New System.Drawing.Size(39, 398)
        PbBolaoInd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        PbBolaoInd.TabIndex = 36
        PbBolaoInd.TabStop = False
        PbBolaoInd.Visible = False
        '
        'TabPageVolanteInd19_20
        '
        TabPageVolanteInd19_20.Controls.Add(PanelNomeJogoInd219_20)
        TabPageVolanteInd19_20.Controls.Add(PanelBolaoInd219_20)
        TabPageVolanteInd19_20.Controls.Add(PanelNumJogoInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label63)
        TabPageVolanteInd19_20.Controls.Add(PanelTraColonneInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label62)
        TabPageVolanteInd19_20.Controls.Add(Label61)
        TabPageVolanteInd19_20.Controls.Add(PanelTraRigheInd19_20)
        TabPageVolanteInd19_20.Controls.Add(PanelPrimaRigaInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label60)
        TabPageVolanteInd19_20.Controls.Add(PanelTerceiroGruppoInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label59)
        TabPageVolanteInd19_20.Controls.Add(PanelSecondoGruppoInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label58)
        TabPageVolanteInd19_20.Controls.Add(PanelPrimaColonnaInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label57)
        TabPageVolanteInd19_20.Controls.Add(CbMarcaInd19_20)
        TabPageVolanteInd19_20.Controls.Add(Label56)
        TabPageVolanteInd19_20.Controls.Add(RBAtivarVolanteInd19_20)
        TabPageVolanteInd19_20.Controls.Add(PanelVolanteInd19_20)
        TabPageVolanteInd19_20.Location = New System.Drawing.Point(4, 22)
        TabPageVolanteInd19_20.Name = "TabPageVolanteInd19_20"
        TabPageVolanteInd19_20.Size = New System.Drawing.Size(688, 463)
        TabPageVolanteInd19_20.TabIndex = 5
        TabPageVolanteInd19_20.Text = "Independência 15-20"
        TabPageVolanteInd19_20.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoInd219_20
        '
        PanelNomeJogoInd219_20.Controls.Add(CbImprimirNomeJogoInd19_20)
        PanelNomeJogoInd219_20.Controls.Add(CbImprimirNumVolInd19_20)
        PanelNomeJogoInd219_20.Controls.Add(PanelNomeJogoInd19_20)
        PanelNomeJogoInd219_20.Controls.Add(Label66)
        PanelNomeJogoInd219_20.Location = New System.Drawing.Point(497, 323)
        PanelNomeJogoInd219_20.Name = "PanelNomeJogoInd219_20"
        PanelNomeJogoInd219_20.Size = New System.Drawing.Size(171, 123)
        PanelNomeJogoInd219_20.TabIndex = 81
        '
        'CbImprimirNomeJogoInd19_20
        '
        CbImprimirNomeJogoInd19_20.AutoSize = True
        CbImprimirNomeJogoInd19_20.Checked = True
        CbImprimirNomeJogoInd19_20.CheckState = System.Windows.Forms.CheckState.Checked
        CbImprimirNomeJogoInd19_20.Location = New System.Drawing.Point(3, 64)
        CbImprimirNomeJogoInd19_20.Name = "CbImprimirNomeJogoInd19_20"
        CbImprimirNomeJogoInd19_20.Size = New System.Drawing.Size(137, 17)
        CbImprimirNomeJogoInd19_20.TabIndex = 23
        CbImprimirNomeJogoInd19_20.Text = "Imprimir o nome do jogo"
        CbImprimirNomeJogoInd19_20.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVolInd19_20
        '
        CbImprimirNumVolInd19_20.AutoSize = True
        CbImprimirNumVolInd19_20.Checked = True
        CbImprimirNumVolInd19_20.CheckState = System.Windows.Forms.CheckState.Checked
        CbImprimirNumVolInd19_20.Location = New System.Drawing.Point(3, 94)
        CbImprimirNumVolInd19_20.Name = "CbImprimirNumVolInd19_20"
        CbImprimirNumVolInd19_20.Size = New System.Drawing.Size(161, 17)
        CbImprimirNumVolInd19_20.TabIndex = 22
        CbImprimirNumVolInd19_20.Text = "Imprimir o número do volante"
        CbImprimirNumVolInd19_20.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoInd19_20
        '
        PanelNomeJogoInd19_20.Controls.Add(NUDnomeJogoInd19_20)
        PanelNomeJogoInd19_20.Location = New System.Drawing.Point(3, 19)
        PanelNomeJogoInd19_20.Name = "PanelNomeJogoInd19_20"
        PanelNomeJogoInd19_20.Size = New System.Drawing.Size(126, 38)
        PanelNomeJogoInd19_20.TabIndex = 20
        '
        'NUDnomeJogoInd19_20
        '
        NUDnomeJogoInd19_20.BackColor = System.Drawing.Color.Beige
        NUDnomeJogoInd19_20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NUDnomeJogoInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDnomeJogoInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDnomeJogoInd19_20.Name = "NUDnomeJogoInd19_20"
        NUDnomeJogoInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDnomeJogoInd19_20.TabIndex = 0
        NUDnomeJogoInd19_20.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label66
        '
        Label66.AutoSize = True
        Label66.Location = New System.Drawing.Point(10, 3)
        Label66.Name = "Label66"
        Label66.Size = New System.Drawing.Size(103, 13)
        Label66.TabIndex = 19
        Label66.Text = "Linha nome do  jogo"
        '
        'PanelBolaoInd219_20
        '
        PanelBolaoInd219_20.BackColor = System.Drawing.Color.WhiteSmoke
        PanelBolaoInd219_20.Controls.Add(Label64)
        PanelBolaoInd219_20.Controls.Add(Label65)
        PanelBolaoInd219_20.Controls.Add(NUDcotasBolaoInd19_20)
        PanelBolaoInd219_20.Controls.Add(PanelBolaoInd19_20)
        PanelBolaoInd219_20.Controls.Add(CbAtivarBolaoInd19_20)
        PanelBolaoInd219_20.Location = New System.Drawing.Point(497, 173)
        PanelBolaoInd219_20.Name = "PanelBolaoInd219_20"
        PanelBolaoInd219_20.Size = New System.Drawing.Size(171, 122)
        PanelBolaoInd219_20.TabIndex = 80
        '
        'Label64
        '
        Label64.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label64.AutoSize = True
        Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label64.Location = New System.Drawing.Point(11, 71)
        Label64.Name = "Label64"
        Label64.Size = New System.Drawing.Size(62, 13)
        Label64.TabIndex = 62
        Label64.Text = "Linha bolão"
        '
        'Label65
        '
        Label65.AutoSize = True
        Label65.Location = New System.Drawing.Point(14, 41)
        Label65.Name = "Label65"
        Label65.Size = New System.Drawing.Size(34, 13)
        Label65.TabIndex = 3
        Label65.Text = "Cotas"
        '
        'NUDcotasBolaoInd19_20
        '
        NUDcotasBolaoInd19_20.Location = New System.Drawing.Point(57, 39)
        NUDcotasBolaoInd19_20.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        NUDcotasBolaoInd19_20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NUDcotasBolaoInd19_20.Name = "NUDcotasBolaoInd19_20"
        NUDcotasBolaoInd19_20.Size = New System.Drawing.Size(56, 20)
        NUDcotasBolaoInd19_20.TabIndex = 2
        NUDcotasBolaoInd19_20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PanelBolaoInd19_20
        '
        PanelBolaoInd19_20.Controls.Add(NUDbolaoInd19_20)
        PanelBolaoInd19_20.Location = New System.Drawing.Point(9, 87)
        PanelBolaoInd19_20.Name = "PanelBolaoInd19_20"
        PanelBolaoInd19_20.Size = New System.Drawing.Size(82, 29)
        PanelBolaoInd19_20.TabIndex = 1
        '
        'NUDbolaoInd19_20
        '
        NUDbolaoInd19_20.BackColor = System.Drawing.Color.Beige
        NUDbolaoInd19_20.DecimalPlaces = 1
        NUDbolaoInd19_20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NUDbolaoInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDbolaoInd19_20.Location = New System.Drawing.Point(3, 3)
        NUDbolaoInd19_20.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        NUDbolaoInd19_20.Name = "NUDbolaoInd19_20"
        NUDbolaoInd19_20.Size = New System.Drawing.Size(59, 23)
        NUDbolaoInd19_20.TabIndex = 1
        NUDbolaoInd19_20.Value = New Decimal(New Integer() {615, 0, 0, 0})
        '
        'CbAtivarBolaoInd19_20
        '
        CbAtivarBolaoInd19_20.AutoSize = True
        CbAtivarBolaoInd19_20.Location = New System.Drawing.Point(9, 7)
        CbAtivarBolaoInd19_20.Name = "CbAtivarBolaoInd19_20"
        CbAtivarBolaoInd19_20.Size = New System.Drawing.Size(82, 17)
        CbAtivarBolaoInd19_20.TabIndex = 0
        CbAtivarBolaoInd19_20.Text = "Ativar bolão"
        CbAtivarBolaoInd19_20.UseVisualStyleBackColor = True
        '
        'PanelNumJogoInd19_20
        '
        PanelNumJogoInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelNumJogoInd19_20.Controls.Add(NUDnumJogoInd19_20)
        PanelNumJogoInd19_20.Location = New System.Drawing.Point(285, 406)
        PanelNumJogoInd19_20.Name = "PanelNumJogoInd19_20"
        PanelNumJogoInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelNumJogoInd19_20.TabIndex = 78
        '
        'NUDnumJogoInd19_20
        '
        NUDnumJogoInd19_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDnumJogoInd19_20.BackColor = System.Drawing.Color.Beige
        NUDnumJogoInd19_20.DecimalPlaces = 1
        NUDnumJogoInd19_20.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDnumJogoInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDnumJogoInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDnumJogoInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDnumJogoInd19_20.Name = "NUDnumJogoInd19_20"
        NUDnumJogoInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDnumJogoInd19_20.TabIndex = 3
        NUDnumJogoInd19_20.Value = New Decimal(New Integer() {540, 0, 0, 0})
        '
        'Label63
        '
        Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label63.AutoSize = True
        Label63.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label63.Location = New System.Drawing.Point(292, 390)
        Label63.Name = "Label63"
        Label63.Size = New System.Drawing.Size(129, 13)
        Label63.TabIndex = 79
        Label63.Text = "Linha números por aposta"
        '
        'PanelTraColonneInd19_20
        '
        PanelTraColonneInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelTraColonneInd19_20.Controls.Add(NUDtraColonneInd19_20)
        PanelTraColonneInd19_20.Location = New System.Drawing.Point(285, 349)
        PanelTraColonneInd19_20.Name = "PanelTraColonneInd19_20"
        PanelTraColonneInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelTraColonneInd19_20.TabIndex = 77
        '
        'NUDtraColonneInd19_20
        '
        NUDtraColonneInd19_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDtraColonneInd19_20.BackColor = System.Drawing.Color.Beige
        NUDtraColonneInd19_20.DecimalPlaces = 1
        NUDtraColonneInd19_20.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDtraColonneInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDtraColonneInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDtraColonneInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDtraColonneInd19_20.Name = "NUDtraColonneInd19_20"
        NUDtraColonneInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDtraColonneInd19_20.TabIndex = 3
        NUDtraColonneInd19_20.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Label62
        '
        Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label62.AutoSize = True
        Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label62.Location = New System.Drawing.Point(292, 333)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(114, 13)
        Label62.TabIndex = 76
        Label62.Text = "Espaço entre as linhas"
        '
        'Label61
        '
        Label61.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label61.AutoSize = True
        Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label61.Location = New System.Drawing.Point(292, 276)
        Label61.Name = "Label61"
        Label61.Size = New System.Drawing.Size(124, 13)
        Label61.TabIndex = 75
        Label61.Text = "Espaço entre as colunas"
        '
        'PanelTraRigheInd19_20
        '
        PanelTraRigheInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelTraRigheInd19_20.Controls.Add(NUDtraRigheInd19_20)
        PanelTraRigheInd19_20.Location = New System.Drawing.Point(285, 292)
        PanelTraRigheInd19_20.Name = "PanelTraRigheInd19_20"
        PanelTraRigheInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelTraRigheInd19_20.TabIndex = 74
        '
        'NUDtraRigheInd19_20
        '
        NUDtraRigheInd19_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDtraRigheInd19_20.BackColor = System.Drawing.Color.Beige
        NUDtraRigheInd19_20.DecimalPlaces = 1
        NUDtraRigheInd19_20.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDtraRigheInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDtraRigheInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDtraRigheInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDtraRigheInd19_20.Name = "NUDtraRigheInd19_20"
        NUDtraRigheInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDtraRigheInd19_20.TabIndex = 3
        NUDtraRigheInd19_20.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PanelPrimaRigaInd19_20
        '
        PanelPrimaRigaInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelPrimaRigaInd19_20.Controls.Add(NUDprimaRigaInd19_20)
        PanelPrimaRigaInd19_20.Location = New System.Drawing.Point(285, 235)
        PanelPrimaRigaInd19_20.Name = "PanelPrimaRigaInd19_20"
        PanelPrimaRigaInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelPrimaRigaInd19_20.TabIndex = 73
        '
        'NUDprimaRigaInd19_20
        '
        NUDprimaRigaInd19_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDprimaRigaInd19_20.BackColor = System.Drawing.Color.Beige
        NUDprimaRigaInd19_20.DecimalPlaces = 1
        NUDprimaRigaInd19_20.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDprimaRigaInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDprimaRigaInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDprimaRigaInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDprimaRigaInd19_20.Name = "NUDprimaRigaInd19_20"
        NUDprimaRigaInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDprimaRigaInd19_20.TabIndex = 3
        NUDprimaRigaInd19_20.Value = New Decimal(New Integer() {374, 0, 0, 65536})
        '
        'Label60
        '
        Label60.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label60.AutoSize = True
        Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label60.Location = New System.Drawing.Point(292, 219)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(117, 13)
        Label60.TabIndex = 72
        Label60.Text = "Espaço primeira coluna"
        '
        'PanelTerceiroGruppoInd19_20
        '
        PanelTerceiroGruppoInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelTerceiroGruppoInd19_20.Controls.Add(NUDterceiroGruppoInd19_20)
        PanelTerceiroGruppoInd19_20.Location = New System.Drawing.Point(285, 178)
        PanelTerceiroGruppoInd19_20.Name = "PanelTerceiroGruppoInd19_20"
        PanelTerceiroGruppoInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelTerceiroGruppoInd19_20.TabIndex = 71
        '
        'NUDterceiroGruppoInd19_20
        '
        NUDterceiroGruppoInd19_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDterceiroGruppoInd19_20.BackColor = System.Drawing.Color.Beige
        NUDterceiroGruppoInd19_20.DecimalPlaces = 1
        NUDterceiroGruppoInd19_20.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDterceiroGruppoInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDterceiroGruppoInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDterceiroGruppoInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDterceiroGruppoInd19_20.Name = "NUDterceiroGruppoInd19_20"
        NUDterceiroGruppoInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDterceiroGruppoInd19_20.TabIndex = 3
        NUDterceiroGruppoInd19_20.Value = New Decimal(New Integer() {440, 0, 0, 0})
        '
        'Label59
        '
        Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label59.AutoSize = True
        Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label59.Location = New System.Drawing.Point(292, 162)
        Label59.Name = "Label59"
        Label59.Size = New System.Drawing.Size(106, 13)
        Label59.TabIndex = 70
        Label59.Text = "Linha terceira aposta"
        '
        'PanelSecondoGruppoInd19_20
        '
        PanelSecondoGruppoInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelSecondoGruppoInd19_20.Controls.Add(NUDsecondoGruppoInd19_20)
        PanelSecondoGruppoInd19_20.Location = New System.Drawing.Point(285, 121)
        PanelSecondoGruppoInd19_20.Name = "PanelSecondoGruppoInd19_20"
        PanelSecondoGruppoInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelSecondoGruppoInd19_20.TabIndex = 69
        '
        'NUDsecondoGruppoInd19_20
        '
        NUDsecondoGruppoInd19_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        NUDsecondoGruppoInd19_20.BackColor = System.Drawing.Color.Beige
        NUDsecondoGruppoInd19_20.DecimalPlaces = 1
        NUDsecondoGruppoInd19_20.Font = New System.Drawing.Font("Arial", 10.0!)
        NUDsecondoGruppoInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDsecondoGruppoInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDsecondoGruppoInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDsecondoGruppoInd19_20.Name = "NUDsecondoGruppoInd19_20"
        NUDsecondoGruppoInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDsecondoGruppoInd19_20.TabIndex = 3
        NUDsecondoGruppoInd19_20.Value = New Decimal(New Integer() {340, 0, 0, 0})
        '
        'Label58
        '
        Label58.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label58.AutoSize = True
        Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label58.Location = New System.Drawing.Point(292, 105)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(112, 13)
        Label58.TabIndex = 68
        Label58.Text = "Linha segunda aposta"
        '
        'PanelPrimaColonnaInd19_20
        '
        PanelPrimaColonnaInd19_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanelPrimaColonnaInd19_20.Controls.Add(NUDprimaColonnaInd19_20)
        PanelPrimaColonnaInd19_20.Location = New System.Drawing.Point(285, 64)
        PanelPrimaColonnaInd19_20.Name = "PanelPrimaColonnaInd19_20"
        PanelPrimaColonnaInd19_20.Size = New System.Drawing.Size(126, 30)
        PanelPrimaColonnaInd19_20.TabIndex = 67
        '
        'NUDprimaColonnaInd19_20
        '
        NUDprimaColonnaInd19_20.BackColor = System.Drawing.Color.Beige
        NUDprimaColonnaInd19_20.DecimalPlaces = 1
        NUDprimaColonnaInd19_20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NUDprimaColonnaInd19_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        NUDprimaColonnaInd19_20.Location = New System.Drawing.Point(10, 3)
        NUDprimaColonnaInd19_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        NUDprimaColonnaInd19_20.Name = "NUDprimaColonnaInd19_20"
        NUDprimaColonnaInd19_20.Size = New System.Drawing.Size(106, 23)
        NUDprimaColonnaInd19_20.TabIndex = 0
        NUDprimaColonnaInd19_20.Value = New Decimal(New Integer() {241, 0, 0, 0})
        '
        'Label57
        '
        Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Label57.AutoSize = True
        Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label57.Location = New System.Drawing.Point(292, 48)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(107, 13)
        Label57.TabIndex = 66
        Label57.Text = "Linha primeira aposta"
        '
        'CbMarcaInd19_20
        '
        CbMarcaInd19_20.FormattingEnabled = True
        CbMarcaInd19_20.Items.AddRange(New Object() {"1", "2", "3"})
    End Sub

End Class
