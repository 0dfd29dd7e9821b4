Partial Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.CbMarcaInd19_20.Location = New System.Drawing.Point(511, 40)
        Me.CbMarcaInd19_20.Name = "CbMarcaInd19_20"
        Me.CbMarcaInd19_20.Size = New System.Drawing.Size(43, 21)
        Me.CbMarcaInd19_20.TabIndex = 65
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(508, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(102, 13)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "Tamanho marcação"
        '
        'RBAtivarVolanteInd19_20
        '
        Me.RBAtivarVolanteInd19_20.AutoSize = True
        Me.RBAtivarVolanteInd19_20.Checked = True
        Me.RBAtivarVolanteInd19_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteInd19_20.Location = New System.Drawing.Point(285, 17)
        Me.RBAtivarVolanteInd19_20.Name = "RBAtivarVolanteInd19_20"
        Me.RBAtivarVolanteInd19_20.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteInd19_20.TabIndex = 38
        Me.RBAtivarVolanteInd19_20.TabStop = True
        Me.RBAtivarVolanteInd19_20.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteInd19_20.UseVisualStyleBackColor = True
        '
        'PanelVolanteInd19_20
        '
        Me.PanelVolanteInd19_20.BackgroundImage = My.Resources.Resources.Volante_indipendencia_19_20_Def
        Me.PanelVolanteInd19_20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbNomeJogoInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.Label55)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbPrimaRigaInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbPrimaColonnaInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbTraRigheInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbSecondoGruppoInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbTraColonneInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbTerceiroGruppoInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbNumJogoInd19_20)
        Me.PanelVolanteInd19_20.Controls.Add(Me.PbBolaoInd19_20)
        Me.PanelVolanteInd19_20.Location = New System.Drawing.Point(23, 10)
        Me.PanelVolanteInd19_20.Name = "PanelVolanteInd19_20"
        Me.PanelVolanteInd19_20.Size = New System.Drawing.Size(246, 446)
        Me.PanelVolanteInd19_20.TabIndex = 1
        '
        'PbNomeJogoInd19_20
        '
        Me.PbNomeJogoInd19_20.Image = My.Resources.Resources.VolTeimosinha
        Me.PbNomeJogoInd19_20.Location = New System.Drawing.Point(0, 7)
        Me.PbNomeJogoInd19_20.Name = "PbNomeJogoInd19_20"
        Me.PbNomeJogoInd19_20.Size = New System.Drawing.Size(43, 49)
        Me.PbNomeJogoInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbNomeJogoInd19_20.TabIndex = 32
        Me.PbNomeJogoInd19_20.TabStop = False
        Me.PbNomeJogoInd19_20.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(52, 38)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(85, 26)
        Me.Label55.TabIndex = 30
        Me.Label55.Text = "Nome do jogo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000"
        '
        'PbPrimaRigaInd19_20
        '
        Me.PbPrimaRigaInd19_20.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRigaInd19_20.Image = My.Resources.Resources.VolPrimaRiga
        Me.PbPrimaRigaInd19_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaRigaInd19_20.Location = New System.Drawing.Point(22, 130)
        Me.PbPrimaRigaInd19_20.Name = "PbPrimaRigaInd19_20"
        Me.PbPrimaRigaInd19_20.Size = New System.Drawing.Size(37, 42)
        Me.PbPrimaRigaInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbPrimaRigaInd19_20.TabIndex = 7
        Me.PbPrimaRigaInd19_20.TabStop = False
        Me.PbPrimaRigaInd19_20.Visible = False
        '
        'PbPrimaColonnaInd19_20
        '
        Me.PbPrimaColonnaInd19_20.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonnaInd19_20.Image = My.Resources.Resources.VolPrimaColInd
        Me.PbPrimaColonnaInd19_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaColonnaInd19_20.Location = New System.Drawing.Point(193, 7)
        Me.PbPrimaColonnaInd19_20.Name = "PbPrimaColonnaInd19_20"
        Me.PbPrimaColonnaInd19_20.Size = New System.Drawing.Size(31, 158)
        Me.PbPrimaColonnaInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaColonnaInd19_20.TabIndex = 4
        Me.PbPrimaColonnaInd19_20.TabStop = False
        Me.PbPrimaColonnaInd19_20.Visible = False
        '
        'PbTraRigheInd19_20
        '
        Me.PbTraRigheInd19_20.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRigheInd19_20.Image = My.Resources.Resources.VolTraRighe
        Me.PbTraRigheInd19_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraRigheInd19_20.Location = New System.Drawing.Point(48, 128)
        Me.PbTraRigheInd19_20.Name = "PbTraRigheInd19_20"
        Me.PbTraRigheInd19_20.Size = New System.Drawing.Size(137, 35)
        Me.PbTraRigheInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraRigheInd19_20.TabIndex = 5
        Me.PbTraRigheInd19_20.TabStop = False
        Me.PbTraRigheInd19_20.Visible = False
        '
        'PbSecondoGruppoInd19_20
        '
        Me.PbSecondoGruppoInd19_20.Image = My.Resources.Resources.VolSecondoGruppoInd
        Me.PbSecondoGruppoInd19_20.Location = New System.Drawing.Point(193, 7)
        Me.PbSecondoGruppoInd19_20.Name = "PbSecondoGruppoInd19_20"
        Me.PbSecondoGruppoInd19_20.Size = New System.Drawing.Size(31, 218)
        Me.PbSecondoGruppoInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbSecondoGruppoInd19_20.TabIndex = 6
        Me.PbSecondoGruppoInd19_20.TabStop = False
        Me.PbSecondoGruppoInd19_20.Visible = False
        '
        'PbTraColonneInd19_20
        '
        Me.PbTraColonneInd19_20.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonneInd19_20.Image = My.Resources.Resources.VolTraColonne
        Me.PbTraColonneInd19_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraColonneInd19_20.Location = New System.Drawing.Point(92, 154)
        Me.PbTraColonneInd19_20.Name = "PbTraColonneInd19_20"
        Me.PbTraColonneInd19_20.Size = New System.Drawing.Size(33, 113)
        Me.PbTraColonneInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraColonneInd19_20.TabIndex = 3
        Me.PbTraColonneInd19_20.TabStop = False
        Me.PbTraColonneInd19_20.Visible = False
        '
        'PbTerceiroGruppoInd19_20
        '
        Me.PbTerceiroGruppoInd19_20.Image = My.Resources.Resources.VolSecondoGruppoInd
        Me.PbTerceiroGruppoInd19_20.Location = New System.Drawing.Point(193, 7)
        Me.PbTerceiroGruppoInd19_20.Name = "PbTerceiroGruppoInd19_20"
        Me.PbTerceiroGruppoInd19_20.Size = New System.Drawing.Size(31, 281)
        Me.PbTerceiroGruppoInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTerceiroGruppoInd19_20.TabIndex = 34
        Me.PbTerceiroGruppoInd19_20.TabStop = False
        Me.PbTerceiroGruppoInd19_20.Visible = False
        '
        'PbNumJogoInd19_20
        '
        Me.PbNumJogoInd19_20.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbNumJogoInd19_20.Location = New System.Drawing.Point(3, 7)
        Me.PbNumJogoInd19_20.Name = "PbNumJogoInd19_20"
        Me.PbNumJogoInd19_20.Size = New System.Drawing.Size(39, 340)
        Me.PbNumJogoInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbNumJogoInd19_20.TabIndex = 31
        Me.PbNumJogoInd19_20.TabStop = False
        Me.PbNumJogoInd19_20.Visible = False
        '
        'PbBolaoInd19_20
        '
        Me.PbBolaoInd19_20.Image = My.Resources.Resources.VolNomeJogoInd
        Me.PbBolaoInd19_20.Location = New System.Drawing.Point(7, 7)
        Me.PbBolaoInd19_20.Name = "PbBolaoInd19_20"
        Me.PbBolaoInd19_20.Size = New System.Drawing.Size(39, 374)
        Me.PbBolaoInd19_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbBolaoInd19_20.TabIndex = 36
        Me.PbBolaoInd19_20.TabStop = False
        Me.PbBolaoInd19_20.Visible = False
        '
        'TabPageVolante3Apostas
        '
        Me.TabPageVolante3Apostas.Controls.Add(Me.Panel1)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelBolao3A2)
        Me.TabPageVolante3Apostas.Controls.Add(Me.CbMarca3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label35)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelTerzoGruppo3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label33)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelNomeJogo3A2)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelNumJogo3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label30)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelSecondoGruppo3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label29)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelTraColonne3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label28)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelTraRighe3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label27)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelPrimaRiga3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label26)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelPrimaColonna3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.Label25)
        Me.TabPageVolante3Apostas.Controls.Add(Me.RBAtivarVolante3A)
        Me.TabPageVolante3Apostas.Controls.Add(Me.PanelVolante3A)
        Me.TabPageVolante3Apostas.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolante3Apostas.Name = "TabPageVolante3Apostas"
        Me.TabPageVolante3Apostas.Size = New System.Drawing.Size(688, 463)
        Me.TabPageVolante3Apostas.TabIndex = 4
        Me.TabPageVolante3Apostas.Text = "3 Apostas 15-18"
        Me.TabPageVolante3Apostas.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.PanelTeimosinha3A)
        Me.Panel1.Controls.Add(Me.ComboBTeimosinha3A)
        Me.Panel1.Controls.Add(Me.CbAtivarTeimosinha3A)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Location = New System.Drawing.Point(277, 394)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(222, 61)
        Me.Panel1.TabIndex = 63
        '
        'PanelTeimosinha3A
        '
        Me.PanelTeimosinha3A.Controls.Add(Me.NUDteimosinha3A)
        Me.PanelTeimosinha3A.Location = New System.Drawing.Point(3, 20)
        Me.PanelTeimosinha3A.Name = "PanelTeimosinha3A"
        Me.PanelTeimosinha3A.Size = New System.Drawing.Size(71, 38)
        Me.PanelTeimosinha3A.TabIndex = 57
        '
        'NUDteimosinha3A
        '
        Me.NUDteimosinha3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinha3A.BackColor = System.Drawing.Color.Beige
        Me.NUDteimosinha3A.DecimalPlaces = 1
        Me.NUDteimosinha3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDteimosinha3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDteimosinha3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDteimosinha3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDteimosinha3A.Name = "NUDteimosinha3A"
        Me.NUDteimosinha3A.Size = New System.Drawing.Size(56, 23)
        Me.NUDteimosinha3A.TabIndex = 3
        Me.NUDteimosinha3A.Value = New Decimal(New Integer() {535, 0, 0, 0})
        '
        'ComboBTeimosinha3A
        '
        Me.ComboBTeimosinha3A.FormattingEnabled = True
        Me.ComboBTeimosinha3A.Items.AddRange(New Object() {"3", "6", "9", "12"})
        Me.ComboBTeimosinha3A.Location = New System.Drawing.Point(109, 33)
        Me.ComboBTeimosinha3A.Name = "ComboBTeimosinha3A"
        Me.ComboBTeimosinha3A.Size = New System.Drawing.Size(59, 21)
        Me.ComboBTeimosinha3A.TabIndex = 62
        '
        'CbAtivarTeimosinha3A
        '
        Me.CbAtivarTeimosinha3A.AutoSize = True
        Me.CbAtivarTeimosinha3A.Location = New System.Drawing.Point(105, 10)
        Me.CbAtivarTeimosinha3A.Name = "CbAtivarTeimosinha3A"
        Me.CbAtivarTeimosinha3A.Size = New System.Drawing.Size(106, 17)
        Me.CbAtivarTeimosinha3A.TabIndex = 61
        Me.CbAtivarTeimosinha3A.Text = "Ativar teimosinha"
        Me.CbAtivarTeimosinha3A.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(10, 4)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 13)
        Me.Label34.TabIndex = 56
        Me.Label34.Text = "Linha teimosinha"
        '
        'PanelBolao3A2
        '
        Me.PanelBolao3A2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelBolao3A2.Controls.Add(Me.Label22)
        Me.PanelBolao3A2.Controls.Add(Me.Label36)
        Me.PanelBolao3A2.Controls.Add(Me.Label32)
        Me.PanelBolao3A2.Controls.Add(Me.NUDcotasBolao3A)
        Me.PanelBolao3A2.Controls.Add(Me.PanelBolao3A)
        Me.PanelBolao3A2.Controls.Add(Me.CbAtivarBolao3A)
        Me.PanelBolao3A2.Location = New System.Drawing.Point(505, 182)
        Me.PanelBolao3A2.Name = "PanelBolao3A2"
        Me.PanelBolao3A2.Size = New System.Drawing.Size(171, 149)
        Me.PanelBolao3A2.TabIndex = 60
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(3, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 13)
        Me.Label22.TabIndex = 61
        Me.Label22.Text = "Bolão"
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(10, 85)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(62, 13)
        Me.Label36.TabIndex = 62
        Me.Label36.Text = "Linha bolão"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(18, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 13)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Cotas"
        '
        'NUDcotasBolao3A
        '
        Me.NUDcotasBolao3A.Location = New System.Drawing.Point(61, 55)
        Me.NUDcotasBolao3A.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDcotasBolao3A.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDcotasBolao3A.Name = "NUDcotasBolao3A"
        Me.NUDcotasBolao3A.Size = New System.Drawing.Size(56, 20)
        Me.NUDcotasBolao3A.TabIndex = 2
        Me.NUDcotasBolao3A.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PanelBolao3A
        '
        Me.PanelBolao3A.Controls.Add(Me.NUDbolao3A)
        Me.PanelBolao3A.Location = New System.Drawing.Point(8, 101)
        Me.PanelBolao3A.Name = "PanelBolao3A"
        Me.PanelBolao3A.Size = New System.Drawing.Size(137, 40)
        Me.PanelBolao3A.TabIndex = 1
        '
        'NUDbolao3A
        '
        Me.NUDbolao3A.BackColor = System.Drawing.Color.Beige
        Me.NUDbolao3A.DecimalPlaces = 1
        Me.NUDbolao3A.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDbolao3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDbolao3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDbolao3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDbolao3A.Name = "NUDbolao3A"
        Me.NUDbolao3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDbolao3A.TabIndex = 1
        Me.NUDbolao3A.Value = New Decimal(New Integer() {575, 0, 0, 0})
        '
        'CbAtivarBolao3A
        '
        Me.CbAtivarBolao3A.AutoSize = True
        Me.CbAtivarBolao3A.Location = New System.Drawing.Point(7, 32)
        Me.CbAtivarBolao3A.Name = "CbAtivarBolao3A"
        Me.CbAtivarBolao3A.Size = New System.Drawing.Size(82, 17)
        Me.CbAtivarBolao3A.TabIndex = 0
        Me.CbAtivarBolao3A.Text = "Ativar bolão"
        Me.CbAtivarBolao3A.UseVisualStyleBackColor = True
        '
        'CbMarca3A
        '
        Me.CbMarca3A.FormattingEnabled = True
        Me.CbMarca3A.Items.AddRange(New Object() {"1", "2", "3"})
        Me.CbMarca3A.Location = New System.Drawing.Point(518, 29)
        Me.CbMarca3A.Name = "CbMarca3A"
        Me.CbMarca3A.Size = New System.Drawing.Size(43, 21)
        Me.CbMarca3A.TabIndex = 59
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(516, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(102, 13)
        Me.Label35.TabIndex = 58
        Me.Label35.Text = "Tamanho marcação"
        '
        'PanelTerzoGruppo3A
        '
        Me.PanelTerzoGruppo3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTerzoGruppo3A.Controls.Add(Me.NUDterzoGruppo3A)
        Me.PanelTerzoGruppo3A.Location = New System.Drawing.Point(283, 178)
        Me.PanelTerzoGruppo3A.Name = "PanelTerzoGruppo3A"
        Me.PanelTerzoGruppo3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelTerzoGruppo3A.TabIndex = 55
        '
        'NUDterzoGruppo3A
        '
        Me.NUDterzoGruppo3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDterzoGruppo3A.BackColor = System.Drawing.Color.Beige
        Me.NUDterzoGruppo3A.DecimalPlaces = 1
        Me.NUDterzoGruppo3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDterzoGruppo3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDterzoGruppo3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDterzoGruppo3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDterzoGruppo3A.Name = "NUDterzoGruppo3A"
        Me.NUDterzoGruppo3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDterzoGruppo3A.TabIndex = 3
        Me.NUDterzoGruppo3A.Value = New Decimal(New Integer() {3726, 0, 0, 65536})
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(290, 162)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(106, 13)
        Me.Label33.TabIndex = 54
        Me.Label33.Text = "Linha terceira aposta"
        '
        'PanelNomeJogo3A2
        '
        Me.PanelNomeJogo3A2.Controls.Add(Me.CbImprimirNomeJogo3A)
        Me.PanelNomeJogo3A2.Controls.Add(Me.CbImprimirNumVol3A)
        Me.PanelNomeJogo3A2.Controls.Add(Me.PanelNomeJogo3A)
        Me.PanelNomeJogo3A2.Controls.Add(Me.Label31)
        Me.PanelNomeJogo3A2.Location = New System.Drawing.Point(505, 337)
        Me.PanelNomeJogo3A2.Name = "PanelNomeJogo3A2"
        Me.PanelNomeJogo3A2.Size = New System.Drawing.Size(171, 123)
        Me.PanelNomeJogo3A2.TabIndex = 53
        '
        'CbImprimirNomeJogo3A
        '
        Me.CbImprimirNomeJogo3A.AutoSize = True
        Me.CbImprimirNomeJogo3A.Checked = True
        Me.CbImprimirNomeJogo3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogo3A.Location = New System.Drawing.Point(3, 64)
        Me.CbImprimirNomeJogo3A.Name = "CbImprimirNomeJogo3A"
        Me.CbImprimirNomeJogo3A.Size = New System.Drawing.Size(137, 17)
        Me.CbImprimirNomeJogo3A.TabIndex = 23
        Me.CbImprimirNomeJogo3A.Text = "Imprimir o nome do jogo"
        Me.CbImprimirNomeJogo3A.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVol3A
        '
        Me.CbImprimirNumVol3A.AutoSize = True
        Me.CbImprimirNumVol3A.Checked = True
        Me.CbImprimirNumVol3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumVol3A.Location = New System.Drawing.Point(3, 94)
        Me.CbImprimirNumVol3A.Name = "CbImprimirNumVol3A"
        Me.CbImprimirNumVol3A.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirNumVol3A.TabIndex = 22
        Me.CbImprimirNumVol3A.Text = "Imprimir o número do volante"
        Me.CbImprimirNumVol3A.UseVisualStyleBackColor = True
        '
        'PanelNomeJogo3A
        '
        Me.PanelNomeJogo3A.Controls.Add(Me.NUDnomeJogo3A)
        Me.PanelNomeJogo3A.Location = New System.Drawing.Point(3, 19)
        Me.PanelNomeJogo3A.Name = "PanelNomeJogo3A"
        Me.PanelNomeJogo3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelNomeJogo3A.TabIndex = 20
        '
        'NUDnomeJogo3A
        '
        Me.NUDnomeJogo3A.BackColor = System.Drawing.Color.Beige
        Me.NUDnomeJogo3A.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDnomeJogo3A.Location = New System.Drawing.Point(10, 3)
        Me.NUDnomeJogo3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDnomeJogo3A.Name = "NUDnomeJogo3A"
        Me.NUDnomeJogo3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDnomeJogo3A.TabIndex = 0
        Me.NUDnomeJogo3A.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(103, 13)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "Linha nome do  jogo"
        '
        'PanelNumJogo3A
        '
        Me.PanelNumJogo3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelNumJogo3A.Controls.Add(Me.NUDnumJogo3A)
        Me.PanelNumJogo3A.Location = New System.Drawing.Point(509, 136)
        Me.PanelNumJogo3A.Name = "PanelNumJogo3A"
        Me.PanelNumJogo3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelNumJogo3A.TabIndex = 50
        '
        'NUDnumJogo3A
        '
        Me.NUDnumJogo3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnumJogo3A.BackColor = System.Drawing.Color.Beige
        Me.NUDnumJogo3A.DecimalPlaces = 1
        Me.NUDnumJogo3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDnumJogo3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDnumJogo3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDnumJogo3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDnumJogo3A.Name = "NUDnumJogo3A"
        Me.NUDnumJogo3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDnumJogo3A.TabIndex = 3
        Me.NUDnumJogo3A.Value = New Decimal(New Integer() {4749, 0, 0, 65536})
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(516, 120)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(129, 13)
        Me.Label30.TabIndex = 51
        Me.Label30.Text = "Linha números por aposta"
        '
        'PanelSecondoGruppo3A
        '
        Me.PanelSecondoGruppo3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSecondoGruppo3A.Controls.Add(Me.NUDsecondoGruppo3A)
        Me.PanelSecondoGruppo3A.Location = New System.Drawing.Point(284, 121)
        Me.PanelSecondoGruppo3A.Name = "PanelSecondoGruppo3A"
        Me.PanelSecondoGruppo3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelSecondoGruppo3A.TabIndex = 49
        '
        'NUDsecondoGruppo3A
        '
        Me.NUDsecondoGruppo3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondoGruppo3A.BackColor = System.Drawing.Color.Beige
        Me.NUDsecondoGruppo3A.DecimalPlaces = 1
        Me.NUDsecondoGruppo3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDsecondoGruppo3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsecondoGruppo3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDsecondoGruppo3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDsecondoGruppo3A.Name = "NUDsecondoGruppo3A"
        Me.NUDsecondoGruppo3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDsecondoGruppo3A.TabIndex = 3
        Me.NUDsecondoGruppo3A.Value = New Decimal(New Integer() {2736, 0, 0, 65536})
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(290, 105)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 13)
        Me.Label29.TabIndex = 48
        Me.Label29.Text = "Linha segunda aposta"
        '
        'PanelTraColonne3A
        '
        Me.PanelTraColonne3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraColonne3A.Controls.Add(Me.NUDtraColonne3A)
        Me.PanelTraColonne3A.Location = New System.Drawing.Point(283, 351)
        Me.PanelTraColonne3A.Name = "PanelTraColonne3A"
        Me.PanelTraColonne3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonne3A.TabIndex = 47
        '
        'NUDtraColonne3A
        '
        Me.NUDtraColonne3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonne3A.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonne3A.DecimalPlaces = 1
        Me.NUDtraColonne3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraColonne3A.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraColonne3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonne3A.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraColonne3A.Name = "NUDtraColonne3A"
        Me.NUDtraColonne3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonne3A.TabIndex = 3
        Me.NUDtraColonne3A.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(290, 335)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(114, 13)
        Me.Label28.TabIndex = 46
        Me.Label28.Text = "Espaço entre as linhas"
        '
        'PanelTraRighe3A
        '
        Me.PanelTraRighe3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraRighe3A.Controls.Add(Me.NUDtraRighe3A)
        Me.PanelTraRighe3A.Location = New System.Drawing.Point(283, 293)
        Me.PanelTraRighe3A.Name = "PanelTraRighe3A"
        Me.PanelTraRighe3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRighe3A.TabIndex = 45
        '
        'NUDtraRighe3A
        '
        Me.NUDtraRighe3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRighe3A.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRighe3A.DecimalPlaces = 1
        Me.NUDtraRighe3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraRighe3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtraRighe3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRighe3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDtraRighe3A.Name = "NUDtraRighe3A"
        Me.NUDtraRighe3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRighe3A.TabIndex = 3
        Me.NUDtraRighe3A.Value = New Decimal(New Integer() {504, 0, 0, 65536})
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(290, 277)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(124, 13)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Espaço entre as colunas"
        '
        'PanelPrimaRiga3A
        '
        Me.PanelPrimaRiga3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaRiga3A.Controls.Add(Me.NUDprimaRiga3A)
        Me.PanelPrimaRiga3A.Location = New System.Drawing.Point(283, 233)
        Me.PanelPrimaRiga3A.Name = "PanelPrimaRiga3A"
        Me.PanelPrimaRiga3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRiga3A.TabIndex = 43
        '
        'NUDprimaRiga3A
        '
        Me.NUDprimaRiga3A.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRiga3A.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRiga3A.DecimalPlaces = 1
        Me.NUDprimaRiga3A.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDprimaRiga3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaRiga3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRiga3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaRiga3A.Name = "NUDprimaRiga3A"
        Me.NUDprimaRiga3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRiga3A.TabIndex = 3
        Me.NUDprimaRiga3A.Value = New Decimal(New Integer() {374, 0, 0, 65536})
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(290, 219)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(117, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Espaço primeira coluna"
        '
        'PanelPrimaColonna3A
        '
        Me.PanelPrimaColonna3A.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaColonna3A.Controls.Add(Me.NUDprimaColonna3A)
        Me.PanelPrimaColonna3A.Location = New System.Drawing.Point(283, 60)
        Me.PanelPrimaColonna3A.Name = "PanelPrimaColonna3A"
        Me.PanelPrimaColonna3A.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonna3A.TabIndex = 41
        '
        'NUDprimaColonna3A
        '
        Me.NUDprimaColonna3A.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonna3A.DecimalPlaces = 1
        Me.NUDprimaColonna3A.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaColonna3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaColonna3A.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonna3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaColonna3A.Name = "NUDprimaColonna3A"
        Me.NUDprimaColonna3A.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonna3A.TabIndex = 0
        Me.NUDprimaColonna3A.Value = New Decimal(New Integer() {1734, 0, 0, 65536})
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(290, 46)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(107, 13)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Linha primeira aposta"
        '
        'RBAtivarVolante3A
        '
        Me.RBAtivarVolante3A.AutoSize = True
        Me.RBAtivarVolante3A.Checked = True
        Me.RBAtivarVolante3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolante3A.Location = New System.Drawing.Point(292, 16)
        Me.RBAtivarVolante3A.Name = "RBAtivarVolante3A"
        Me.RBAtivarVolante3A.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolante3A.TabIndex = 38
        Me.RBAtivarVolante3A.TabStop = True
        Me.RBAtivarVolante3A.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolante3A.UseVisualStyleBackColor = True
        '
        'PanelVolante3A
        '
        Me.PanelVolante3A.BackgroundImage = My.Resources.Resources.Volante3A
        Me.PanelVolante3A.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolante3A.Controls.Add(Me.PbPrimaRiga3A)
        Me.PanelVolante3A.Controls.Add(Me.PbNumJogo3A)
        Me.PanelVolante3A.Controls.Add(Me.PbTeimosinha3A)
        Me.PanelVolante3A.Controls.Add(Me.PbTraRighe3A)
        Me.PanelVolante3A.Controls.Add(Me.Label24)
        Me.PanelVolante3A.Controls.Add(Me.PbPrimaColonna3A)
        Me.PanelVolante3A.Controls.Add(Me.PbSecondoGruppo3A)
        Me.PanelVolante3A.Controls.Add(Me.PbTraColonne3A)
        Me.PanelVolante3A.Controls.Add(Me.PbTerzoGruppo3A)
        Me.PanelVolante3A.Controls.Add(Me.PbBolao3A)
        Me.PanelVolante3A.Controls.Add(Me.PbNomeJogo3A)
        Me.PanelVolante3A.Location = New System.Drawing.Point(12, 12)
        Me.PanelVolante3A.Name = "PanelVolante3A"
        Me.PanelVolante3A.Size = New System.Drawing.Size(246, 429)
        Me.PanelVolante3A.TabIndex = 1
        '
        'PbPrimaRiga3A
        '
        Me.PbPrimaRiga3A.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRiga3A.Image = My.Resources.Resources.VolPrimaRiga
        Me.PbPrimaRiga3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaRiga3A.Location = New System.Drawing.Point(27, 104)
        Me.PbPrimaRiga3A.Name = "PbPrimaRiga3A"
        Me.PbPrimaRiga3A.Size = New System.Drawing.Size(41, 42)
        Me.PbPrimaRiga3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaRiga3A.TabIndex = 7
        Me.PbPrimaRiga3A.TabStop = False
        Me.PbPrimaRiga3A.Visible = False
        '
        'PbNumJogo3A
        '
        Me.PbNumJogo3A.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbNumJogo3A.Location = New System.Drawing.Point(11, 4)
        Me.PbNumJogo3A.Name = "PbNumJogo3A"
        Me.PbNumJogo3A.Size = New System.Drawing.Size(39, 286)
        Me.PbNumJogo3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbNumJogo3A.TabIndex = 31
        Me.PbNumJogo3A.TabStop = False
        Me.PbNumJogo3A.Visible = False
        '
        'PbTeimosinha3A
        '
        Me.PbTeimosinha3A.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbTeimosinha3A.Location = New System.Drawing.Point(13, 4)
        Me.PbTeimosinha3A.Name = "PbTeimosinha3A"
        Me.PbTeimosinha3A.Size = New System.Drawing.Size(39, 320)
        Me.PbTeimosinha3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTeimosinha3A.TabIndex = 34
        Me.PbTeimosinha3A.TabStop = False
        Me.PbTeimosinha3A.Visible = False
        '
        'PbTraRighe3A
        '
        Me.PbTraRighe3A.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRighe3A.Image = My.Resources.Resources.VolTraRighe
        Me.PbTraRighe3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraRighe3A.Location = New System.Drawing.Point(58, 111)
        Me.PbTraRighe3A.Name = "PbTraRighe3A"
        Me.PbTraRighe3A.Size = New System.Drawing.Size(125, 35)
        Me.PbTraRighe3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraRighe3A.TabIndex = 5
        Me.PbTraRighe3A.TabStop = False
        Me.PbTraRighe3A.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(51, 349)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(118, 13)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Nome do jogo - 000"
        '
        'PbPrimaColonna3A
        '
        Me.PbPrimaColonna3A.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonna3A.Image = My.Resources.Resources.VolPrimaColInd
        Me.PbPrimaColonna3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaColonna3A.Location = New System.Drawing.Point(191, 4)
        Me.PbPrimaColonna3A.Name = "PbPrimaColonna3A"
        Me.PbPrimaColonna3A.Size = New System.Drawing.Size(31, 115)
        Me.PbPrimaColonna3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaColonna3A.TabIndex = 4
        Me.PbPrimaColonna3A.TabStop = False
        Me.PbPrimaColonna3A.Visible = False
        '
        'PbSecondoGruppo3A
        '
        Me.PbSecondoGruppo3A.Image = My.Resources.Resources.VolSecondoGruppoInd
        Me.PbSecondoGruppo3A.Location = New System.Drawing.Point(193, 4)
        Me.PbSecondoGruppo3A.Name = "PbSecondoGruppo3A"
        Me.PbSecondoGruppo3A.Size = New System.Drawing.Size(31, 173)
        Me.PbSecondoGruppo3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbSecondoGruppo3A.TabIndex = 6
        Me.PbSecondoGruppo3A.TabStop = False
        Me.PbSecondoGruppo3A.Visible = False
        '
        'PbTraColonne3A
        '
        Me.PbTraColonne3A.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonne3A.Image = My.Resources.Resources.VolTraColonne
        Me.PbTraColonne3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraColonne3A.Location = New System.Drawing.Point(120, 169)
        Me.PbTraColonne3A.Name = "PbTraColonne3A"
        Me.PbTraColonne3A.Size = New System.Drawing.Size(33, 104)
        Me.PbTraColonne3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraColonne3A.TabIndex = 3
        Me.PbTraColonne3A.TabStop = False
        Me.PbTraColonne3A.Visible = False
        '
        'PbTerzoGruppo3A
        '
        Me.PbTerzoGruppo3A.Image = My.Resources.Resources.VolSecondoGruppoInd
        Me.PbTerzoGruppo3A.Location = New System.Drawing.Point(193, 4)
        Me.PbTerzoGruppo3A.Name = "PbTerzoGruppo3A"
        Me.PbTerzoGruppo3A.Size = New System.Drawing.Size(31, 230)
        Me.PbTerzoGruppo3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTerzoGruppo3A.TabIndex = 33
        Me.PbTerzoGruppo3A.TabStop = False
        Me.PbTerzoGruppo3A.Visible = False
        '
        'PbBolao3A
        '
        Me.PbBolao3A.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbBolao3A.Location = New System.Drawing.Point(13, 4)
        Me.PbBolao3A.Name = "PbBolao3A"
        Me.PbBolao3A.Size = New System.Drawing.Size(39, 342)
        Me.PbBolao3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbBolao3A.TabIndex = 35
        Me.PbBolao3A.TabStop = False
        Me.PbBolao3A.Visible = False
        '
        'PbNomeJogo3A
        '
        Me.PbNomeJogo3A.Image = My.Resources.Resources.VolNomeJogoInd
        Me.PbNomeJogo3A.Location = New System.Drawing.Point(11, 2)
        Me.PbNomeJogo3A.Name = "PbNomeJogo3A"
        Me.PbNomeJogo3A.Size = New System.Drawing.Size(39, 358)
        Me.PbNomeJogo3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbNomeJogo3A.TabIndex = 32
        Me.PbNomeJogo3A.TabStop = False
        Me.PbNomeJogo3A.Visible = False
        '
        'TabPageVolante_3_20
        '
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelNomeJogo3A2_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelBolao3A2_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelNumJogo3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label50)
        Me.TabPageVolante_3_20.Controls.Add(Me.CbMarca3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label49)
        Me.TabPageVolante_3_20.Controls.Add(Me.Panel9)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelTraColonne3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label47)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelTraRighe3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label46)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelPrimaRiga3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label45)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelTerzoGruppo3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label44)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelSecondoGruppo3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label43)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelPrimaColonna3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.Label42)
        Me.TabPageVolante_3_20.Controls.Add(Me.RBAtivarVolante3A_20)
        Me.TabPageVolante_3_20.Controls.Add(Me.PanelVolante3A_20)
        Me.TabPageVolante_3_20.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolante_3_20.Name = "TabPageVolante_3_20"
        Me.TabPageVolante_3_20.Size = New System.Drawing.Size(688, 463)
        Me.TabPageVolante_3_20.TabIndex = 5
        Me.TabPageVolante_3_20.Text = "3 Apostas 15-20"
        Me.TabPageVolante_3_20.UseVisualStyleBackColor = True
        '
        'PanelNomeJogo3A2_20
        '
        Me.PanelNomeJogo3A2_20.Controls.Add(Me.CbImprimirNomeJogo3A_20)
        Me.PanelNomeJogo3A2_20.Controls.Add(Me.CbImprimirNumVol3A_20)
        Me.PanelNomeJogo3A2_20.Controls.Add(Me.PanelNomeJogo3A_20)
        Me.PanelNomeJogo3A2_20.Controls.Add(Me.Label54)
        Me.PanelNomeJogo3A2_20.Location = New System.Drawing.Point(505, 337)
        Me.PanelNomeJogo3A2_20.Name = "PanelNomeJogo3A2_20"
        Me.PanelNomeJogo3A2_20.Size = New System.Drawing.Size(171, 123)
        Me.PanelNomeJogo3A2_20.TabIndex = 70
        '
        'CbImprimirNomeJogo3A_20
        '
        Me.CbImprimirNomeJogo3A_20.AutoSize = True
        Me.CbImprimirNomeJogo3A_20.Checked = True
        Me.CbImprimirNomeJogo3A_20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogo3A_20.Location = New System.Drawing.Point(3, 64)
        Me.CbImprimirNomeJogo3A_20.Name = "CbImprimirNomeJogo3A_20"
        Me.CbImprimirNomeJogo3A_20.Size = New System.Drawing.Size(137, 17)
        Me.CbImprimirNomeJogo3A_20.TabIndex = 23
        Me.CbImprimirNomeJogo3A_20.Text = "Imprimir o nome do jogo"
        Me.CbImprimirNomeJogo3A_20.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVol3A_20
        '
        Me.CbImprimirNumVol3A_20.AutoSize = True
        Me.CbImprimirNumVol3A_20.Checked = True
        Me.CbImprimirNumVol3A_20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumVol3A_20.Location = New System.Drawing.Point(3, 94)
        Me.CbImprimirNumVol3A_20.Name = "CbImprimirNumVol3A_20"
        Me.CbImprimirNumVol3A_20.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirNumVol3A_20.TabIndex = 22
        Me.CbImprimirNumVol3A_20.Text = "Imprimir o número do volante"
        Me.CbImprimirNumVol3A_20.UseVisualStyleBackColor = True
        '
        'PanelNomeJogo3A_20
        '
        Me.PanelNomeJogo3A_20.Controls.Add(Me.NUDnomeJogo3A_20)
        Me.PanelNomeJogo3A_20.Location = New System.Drawing.Point(3, 19)
        Me.PanelNomeJogo3A_20.Name = "PanelNomeJogo3A_20"
        Me.PanelNomeJogo3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelNomeJogo3A_20.TabIndex = 20
        '
        'NUDnomeJogo3A_20
        '
        Me.NUDnomeJogo3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDnomeJogo3A_20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDnomeJogo3A_20.Location = New System.Drawing.Point(10, 3)
        Me.NUDnomeJogo3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDnomeJogo3A_20.Name = "NUDnomeJogo3A_20"
        Me.NUDnomeJogo3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDnomeJogo3A_20.TabIndex = 0
        Me.NUDnomeJogo3A_20.Value = New Decimal(New Integer() {600, 0, 0, 0})
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(10, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(103, 13)
        Me.Label54.TabIndex = 19
        Me.Label54.Text = "Linha nome do  jogo"
        '
        'PanelBolao3A2_20
        '
        Me.PanelBolao3A2_20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelBolao3A2_20.Controls.Add(Me.Label51)
        Me.PanelBolao3A2_20.Controls.Add(Me.Label52)
        Me.PanelBolao3A2_20.Controls.Add(Me.Label53)
        Me.PanelBolao3A2_20.Controls.Add(Me.NUDcotasBolao3A_20)
        Me.PanelBolao3A2_20.Controls.Add(Me.PanelBolao3A_20)
        Me.PanelBolao3A2_20.Controls.Add(Me.CbAtivarBolao3A_20)
        Me.PanelBolao3A2_20.Location = New System.Drawing.Point(505, 182)
        Me.PanelBolao3A2_20.Name = "PanelBolao3A2_20"
        Me.PanelBolao3A2_20.Size = New System.Drawing.Size(171, 149)
        Me.PanelBolao3A2_20.TabIndex = 69
        '
        'Label51
        '
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(3, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(39, 13)
        Me.Label51.TabIndex = 61
        Me.Label51.Text = "Bolão"
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(10, 85)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 13)
        Me.Label52.TabIndex = 62
        Me.Label52.Text = "Linha bolão"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(18, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(34, 13)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "Cotas"
        '
        'NUDcotasBolao3A_20
        '
        Me.NUDcotasBolao3A_20.Location = New System.Drawing.Point(61, 55)
        Me.NUDcotasBolao3A_20.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDcotasBolao3A_20.Name = "NUDcotasBolao3A_20"
        Me.NUDcotasBolao3A_20.Size = New System.Drawing.Size(56, 20)
        Me.NUDcotasBolao3A_20.TabIndex = 2
        Me.NUDcotasBolao3A_20.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PanelBolao3A_20
        '
        Me.PanelBolao3A_20.Controls.Add(Me.NUDbolao3A_20)
        Me.PanelBolao3A_20.Location = New System.Drawing.Point(8, 101)
        Me.PanelBolao3A_20.Name = "PanelBolao3A_20"
        Me.PanelBolao3A_20.Size = New System.Drawing.Size(137, 40)
        Me.PanelBolao3A_20.TabIndex = 1
        '
        'NUDbolao3A_20
        '
        Me.NUDbolao3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDbolao3A_20.DecimalPlaces = 1
        Me.NUDbolao3A_20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDbolao3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDbolao3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDbolao3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDbolao3A_20.Name = "NUDbolao3A_20"
        Me.NUDbolao3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDbolao3A_20.TabIndex = 1
        Me.NUDbolao3A_20.Value = New Decimal(New Integer() {575, 0, 0, 0})
        '
        'CbAtivarBolao3A_20
        '
        Me.CbAtivarBolao3A_20.AutoSize = True
        Me.CbAtivarBolao3A_20.Location = New System.Drawing.Point(7, 32)
        Me.CbAtivarBolao3A_20.Name = "CbAtivarBolao3A_20"
        Me.CbAtivarBolao3A_20.Size = New System.Drawing.Size(82, 17)
        Me.CbAtivarBolao3A_20.TabIndex = 0
        Me.CbAtivarBolao3A_20.Text = "Ativar bolão"
        Me.CbAtivarBolao3A_20.UseVisualStyleBackColor = True
        '
        'PanelNumJogo3A_20
        '
        Me.PanelNumJogo3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelNumJogo3A_20.Controls.Add(Me.NUDnumJogo3A_20)
        Me.PanelNumJogo3A_20.Location = New System.Drawing.Point(508, 135)
        Me.PanelNumJogo3A_20.Name = "PanelNumJogo3A_20"
        Me.PanelNumJogo3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelNumJogo3A_20.TabIndex = 67
        '
        'NUDnumJogo3A_20
        '
        Me.NUDnumJogo3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnumJogo3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDnumJogo3A_20.DecimalPlaces = 1
        Me.NUDnumJogo3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDnumJogo3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDnumJogo3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDnumJogo3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDnumJogo3A_20.Name = "NUDnumJogo3A_20"
        Me.NUDnumJogo3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDnumJogo3A_20.TabIndex = 3
        Me.NUDnumJogo3A_20.Value = New Decimal(New Integer() {4749, 0, 0, 65536})
        '
        'Label50
        '
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(516, 120)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(129, 13)
        Me.Label50.TabIndex = 68
        Me.Label50.Text = "Linha números por aposta"
        '
        'CbMarca3A_20
        '
        Me.CbMarca3A_20.FormattingEnabled = True
        Me.CbMarca3A_20.Items.AddRange(New Object() {"1", "2", "3"})
        Me.CbMarca3A_20.Location = New System.Drawing.Point(519, 28)
        Me.CbMarca3A_20.Name = "CbMarca3A_20"
        Me.CbMarca3A_20.Size = New System.Drawing.Size(43, 21)
        Me.CbMarca3A_20.TabIndex = 66
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(516, 12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(102, 13)
        Me.Label49.TabIndex = 65
        Me.Label49.Text = "Tamanho marcação"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.PanelTeimosinha3A_20)
        Me.Panel9.Controls.Add(Me.ComboBTeimosinha3A_20)
        Me.Panel9.Controls.Add(Me.CbAtivarTeimosinha3A_20)
        Me.Panel9.Controls.Add(Me.Label48)
        Me.Panel9.Location = New System.Drawing.Point(277, 394)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(222, 61)
        Me.Panel9.TabIndex = 64
        '
        'PanelTeimosinha3A_20
        '
        Me.PanelTeimosinha3A_20.Controls.Add(Me.NUDteimosinha3A_20)
        Me.PanelTeimosinha3A_20.Location = New System.Drawing.Point(3, 20)
        Me.PanelTeimosinha3A_20.Name = "PanelTeimosinha3A_20"
        Me.PanelTeimosinha3A_20.Size = New System.Drawing.Size(71, 38)
        Me.PanelTeimosinha3A_20.TabIndex = 57
        '
        'NUDteimosinha3A_20
        '
        Me.NUDteimosinha3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinha3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDteimosinha3A_20.DecimalPlaces = 1
        Me.NUDteimosinha3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDteimosinha3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDteimosinha3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDteimosinha3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDteimosinha3A_20.Name = "NUDteimosinha3A_20"
        Me.NUDteimosinha3A_20.Size = New System.Drawing.Size(56, 23)
        Me.NUDteimosinha3A_20.TabIndex = 3
        Me.NUDteimosinha3A_20.Value = New Decimal(New Integer() {535, 0, 0, 0})
        '
        'ComboBTeimosinha3A_20
        '
        Me.ComboBTeimosinha3A_20.FormattingEnabled = True
        Me.ComboBTeimosinha3A_20.Items.AddRange(New Object() {"3", "6", "12", "18", "24"})
        Me.ComboBTeimosinha3A_20.Location = New System.Drawing.Point(109, 33)
        Me.ComboBTeimosinha3A_20.Name = "ComboBTeimosinha3A_20"
        Me.ComboBTeimosinha3A_20.Size = New System.Drawing.Size(59, 21)
        Me.ComboBTeimosinha3A_20.TabIndex = 62
        '
        'CbAtivarTeimosinha3A_20
        '
        Me.CbAtivarTeimosinha3A_20.AutoSize = True
        Me.CbAtivarTeimosinha3A_20.Location = New System.Drawing.Point(105, 10)
        Me.CbAtivarTeimosinha3A_20.Name = "CbAtivarTeimosinha3A_20"
        Me.CbAtivarTeimosinha3A_20.Size = New System.Drawing.Size(106, 17)
        Me.CbAtivarTeimosinha3A_20.TabIndex = 61
        Me.CbAtivarTeimosinha3A_20.Text = "Ativar teimosinha"
        Me.CbAtivarTeimosinha3A_20.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(10, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(86, 13)
        Me.Label48.TabIndex = 56
        Me.Label48.Text = "Linha teimosinha"
        '
        'PanelTraColonne3A_20
        '
        Me.PanelTraColonne3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraColonne3A_20.Controls.Add(Me.NUDtraColonne3A_20)
        Me.PanelTraColonne3A_20.Location = New System.Drawing.Point(281, 347)
        Me.PanelTraColonne3A_20.Name = "PanelTraColonne3A_20"
        Me.PanelTraColonne3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonne3A_20.TabIndex = 63
        '
        'NUDtraColonne3A_20
        '
        Me.NUDtraColonne3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonne3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonne3A_20.DecimalPlaces = 1
        Me.NUDtraColonne3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraColonne3A_20.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraColonne3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonne3A_20.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraColonne3A_20.Name = "NUDtraColonne3A_20"
        Me.NUDtraColonne3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonne3A_20.TabIndex = 3
        Me.NUDtraColonne3A_20.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
    End Sub
End Class
