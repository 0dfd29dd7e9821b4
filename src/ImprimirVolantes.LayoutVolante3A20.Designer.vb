Partial Class ImprimirVolantes
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirVolantes))
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(290, 331)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(114, 13)
        Me.Label47.TabIndex = 62
        Me.Label47.Text = "Espaço entre as linhas"
        '
        'PanelTraRighe3A_20
        '
        Me.PanelTraRighe3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraRighe3A_20.Controls.Add(Me.NUDtraRighe3A_20)
        Me.PanelTraRighe3A_20.Location = New System.Drawing.Point(281, 290)
        Me.PanelTraRighe3A_20.Name = "PanelTraRighe3A_20"
        Me.PanelTraRighe3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRighe3A_20.TabIndex = 61
        '
        'NUDtraRighe3A_20
        '
        Me.NUDtraRighe3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRighe3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRighe3A_20.DecimalPlaces = 1
        Me.NUDtraRighe3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraRighe3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtraRighe3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRighe3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDtraRighe3A_20.Name = "NUDtraRighe3A_20"
        Me.NUDtraRighe3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRighe3A_20.TabIndex = 3
        Me.NUDtraRighe3A_20.Value = New Decimal(New Integer() {504, 0, 0, 65536})
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(290, 274)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(124, 13)
        Me.Label46.TabIndex = 60
        Me.Label46.Text = "Espaço entre as colunas"
        '
        'PanelPrimaRiga3A_20
        '
        Me.PanelPrimaRiga3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaRiga3A_20.Controls.Add(Me.NUDprimaRiga3A_20)
        Me.PanelPrimaRiga3A_20.Location = New System.Drawing.Point(281, 233)
        Me.PanelPrimaRiga3A_20.Name = "PanelPrimaRiga3A_20"
        Me.PanelPrimaRiga3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRiga3A_20.TabIndex = 59
        '
        'NUDprimaRiga3A_20
        '
        Me.NUDprimaRiga3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRiga3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRiga3A_20.DecimalPlaces = 1
        Me.NUDprimaRiga3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDprimaRiga3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaRiga3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRiga3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaRiga3A_20.Name = "NUDprimaRiga3A_20"
        Me.NUDprimaRiga3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRiga3A_20.TabIndex = 3
        Me.NUDprimaRiga3A_20.Value = New Decimal(New Integer() {374, 0, 0, 65536})
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(290, 217)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(117, 13)
        Me.Label45.TabIndex = 58
        Me.Label45.Text = "Espaço primeira coluna"
        '
        'PanelTerzoGruppo3A_20
        '
        Me.PanelTerzoGruppo3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTerzoGruppo3A_20.Controls.Add(Me.NUDterzoGruppo3A_20)
        Me.PanelTerzoGruppo3A_20.Location = New System.Drawing.Point(281, 176)
        Me.PanelTerzoGruppo3A_20.Name = "PanelTerzoGruppo3A_20"
        Me.PanelTerzoGruppo3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelTerzoGruppo3A_20.TabIndex = 57
        '
        'NUDterzoGruppo3A_20
        '
        Me.NUDterzoGruppo3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDterzoGruppo3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDterzoGruppo3A_20.DecimalPlaces = 1
        Me.NUDterzoGruppo3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDterzoGruppo3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDterzoGruppo3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDterzoGruppo3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDterzoGruppo3A_20.Name = "NUDterzoGruppo3A_20"
        Me.NUDterzoGruppo3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDterzoGruppo3A_20.TabIndex = 3
        Me.NUDterzoGruppo3A_20.Value = New Decimal(New Integer() {3726, 0, 0, 65536})
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(290, 160)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(106, 13)
        Me.Label44.TabIndex = 56
        Me.Label44.Text = "Linha terceira aposta"
        '
        'PanelSecondoGruppo3A_20
        '
        Me.PanelSecondoGruppo3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSecondoGruppo3A_20.Controls.Add(Me.NUDsecondoGruppo3A_20)
        Me.PanelSecondoGruppo3A_20.Location = New System.Drawing.Point(281, 116)
        Me.PanelSecondoGruppo3A_20.Name = "PanelSecondoGruppo3A_20"
        Me.PanelSecondoGruppo3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelSecondoGruppo3A_20.TabIndex = 51
        '
        'NUDsecondoGruppo3A_20
        '
        Me.NUDsecondoGruppo3A_20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondoGruppo3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDsecondoGruppo3A_20.DecimalPlaces = 1
        Me.NUDsecondoGruppo3A_20.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDsecondoGruppo3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsecondoGruppo3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDsecondoGruppo3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDsecondoGruppo3A_20.Name = "NUDsecondoGruppo3A_20"
        Me.NUDsecondoGruppo3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDsecondoGruppo3A_20.TabIndex = 3
        Me.NUDsecondoGruppo3A_20.Value = New Decimal(New Integer() {2736, 0, 0, 65536})
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(290, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(112, 13)
        Me.Label43.TabIndex = 50
        Me.Label43.Text = "Linha segunda aposta"
        '
        'PanelPrimaColonna3A_20
        '
        Me.PanelPrimaColonna3A_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaColonna3A_20.Controls.Add(Me.NUDprimaColonna3A_20)
        Me.PanelPrimaColonna3A_20.Location = New System.Drawing.Point(281, 62)
        Me.PanelPrimaColonna3A_20.Name = "PanelPrimaColonna3A_20"
        Me.PanelPrimaColonna3A_20.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonna3A_20.TabIndex = 43
        '
        'NUDprimaColonna3A_20
        '
        Me.NUDprimaColonna3A_20.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonna3A_20.DecimalPlaces = 1
        Me.NUDprimaColonna3A_20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaColonna3A_20.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaColonna3A_20.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonna3A_20.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDprimaColonna3A_20.Name = "NUDprimaColonna3A_20"
        Me.NUDprimaColonna3A_20.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonna3A_20.TabIndex = 0
        Me.NUDprimaColonna3A_20.Value = New Decimal(New Integer() {1734, 0, 0, 65536})
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(290, 46)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(107, 13)
        Me.Label42.TabIndex = 42
        Me.Label42.Text = "Linha primeira aposta"
        '
        'RBAtivarVolante3A_20
        '
        Me.RBAtivarVolante3A_20.AutoSize = True
        Me.RBAtivarVolante3A_20.Checked = True
        Me.RBAtivarVolante3A_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolante3A_20.Location = New System.Drawing.Point(292, 16)
        Me.RBAtivarVolante3A_20.Name = "RBAtivarVolante3A_20"
        Me.RBAtivarVolante3A_20.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolante3A_20.TabIndex = 39
        Me.RBAtivarVolante3A_20.TabStop = True
        Me.RBAtivarVolante3A_20.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolante3A_20.UseVisualStyleBackColor = True
        '
        'PanelVolante3A_20
        '
        Me.PanelVolante3A_20.BackgroundImage = My.Resources.Resources.Volante19_20
        Me.PanelVolante3A_20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolante3A_20.Controls.Add(Me.PbPrimaRiga3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbNumJogo3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbTeimosinha3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbTraRighe3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.Label38)
        Me.PanelVolante3A_20.Controls.Add(Me.PbPrimaColonna3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbSecondoGruppo3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbTraColonne3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbTerzoGruppo3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbBolao3A_20)
        Me.PanelVolante3A_20.Controls.Add(Me.PbNomeJogo3A_20)
        Me.PanelVolante3A_20.Location = New System.Drawing.Point(12, 12)
        Me.PanelVolante3A_20.Name = "PanelVolante3A_20"
        Me.PanelVolante3A_20.Size = New System.Drawing.Size(246, 429)
        Me.PanelVolante3A_20.TabIndex = 2
        '
        'PbPrimaRiga3A_20
        '
        Me.PbPrimaRiga3A_20.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRiga3A_20.Image = My.Resources.Resources.VolPrimaRiga
        Me.PbPrimaRiga3A_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaRiga3A_20.Location = New System.Drawing.Point(27, 104)
        Me.PbPrimaRiga3A_20.Name = "PbPrimaRiga3A_20"
        Me.PbPrimaRiga3A_20.Size = New System.Drawing.Size(41, 42)
        Me.PbPrimaRiga3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaRiga3A_20.TabIndex = 7
        Me.PbPrimaRiga3A_20.TabStop = False
        Me.PbPrimaRiga3A_20.Visible = False
        '
        'PbNumJogo3A_20
        '
        Me.PbNumJogo3A_20.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbNumJogo3A_20.Location = New System.Drawing.Point(11, 2)
        Me.PbNumJogo3A_20.Name = "PbNumJogo3A_20"
        Me.PbNumJogo3A_20.Size = New System.Drawing.Size(39, 286)
        Me.PbNumJogo3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbNumJogo3A_20.TabIndex = 31
        Me.PbNumJogo3A_20.TabStop = False
        Me.PbNumJogo3A_20.Visible = False
        '
        'PbTeimosinha3A_20
        '
        Me.PbTeimosinha3A_20.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbTeimosinha3A_20.Location = New System.Drawing.Point(13, 4)
        Me.PbTeimosinha3A_20.Name = "PbTeimosinha3A_20"
        Me.PbTeimosinha3A_20.Size = New System.Drawing.Size(39, 320)
        Me.PbTeimosinha3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTeimosinha3A_20.TabIndex = 34
        Me.PbTeimosinha3A_20.TabStop = False
        Me.PbTeimosinha3A_20.Visible = False
        '
        'PbTraRighe3A_20
        '
        Me.PbTraRighe3A_20.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRighe3A_20.Image = My.Resources.Resources.VolTraRighe
        Me.PbTraRighe3A_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraRighe3A_20.Location = New System.Drawing.Point(58, 111)
        Me.PbTraRighe3A_20.Name = "PbTraRighe3A_20"
        Me.PbTraRighe3A_20.Size = New System.Drawing.Size(125, 35)
        Me.PbTraRighe3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraRighe3A_20.TabIndex = 5
        Me.PbTraRighe3A_20.TabStop = False
        Me.PbTraRighe3A_20.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(55, 360)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(118, 13)
        Me.Label38.TabIndex = 30
        Me.Label38.Text = "Nome do jogo - 000"
        '
        'PbPrimaColonna3A_20
        '
        Me.PbPrimaColonna3A_20.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonna3A_20.Image = My.Resources.Resources.VolPrimaColInd
        Me.PbPrimaColonna3A_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaColonna3A_20.Location = New System.Drawing.Point(191, 4)
        Me.PbPrimaColonna3A_20.Name = "PbPrimaColonna3A_20"
        Me.PbPrimaColonna3A_20.Size = New System.Drawing.Size(31, 113)
        Me.PbPrimaColonna3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbPrimaColonna3A_20.TabIndex = 4
        Me.PbPrimaColonna3A_20.TabStop = False
        Me.PbPrimaColonna3A_20.Visible = False
        '
        'PbSecondoGruppo3A_20
        '
        Me.PbSecondoGruppo3A_20.Image = My.Resources.Resources.VolSecondoGruppoInd
        Me.PbSecondoGruppo3A_20.Location = New System.Drawing.Point(193, 4)
        Me.PbSecondoGruppo3A_20.Name = "PbSecondoGruppo3A_20"
        Me.PbSecondoGruppo3A_20.Size = New System.Drawing.Size(31, 168)
        Me.PbSecondoGruppo3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbSecondoGruppo3A_20.TabIndex = 6
        Me.PbSecondoGruppo3A_20.TabStop = False
        Me.PbSecondoGruppo3A_20.Visible = False
        '
        'PbTraColonne3A_20
        '
        Me.PbTraColonne3A_20.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonne3A_20.Image = My.Resources.Resources.VolTraColonne
        Me.PbTraColonne3A_20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraColonne3A_20.Location = New System.Drawing.Point(120, 165)
        Me.PbTraColonne3A_20.Name = "PbTraColonne3A_20"
        Me.PbTraColonne3A_20.Size = New System.Drawing.Size(33, 104)
        Me.PbTraColonne3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTraColonne3A_20.TabIndex = 3
        Me.PbTraColonne3A_20.TabStop = False
        Me.PbTraColonne3A_20.Visible = False
        '
        'PbTerzoGruppo3A_20
        '
        Me.PbTerzoGruppo3A_20.Image = My.Resources.Resources.VolSecondoGruppoInd
        Me.PbTerzoGruppo3A_20.Location = New System.Drawing.Point(193, 4)
        Me.PbTerzoGruppo3A_20.Name = "PbTerzoGruppo3A_20"
        Me.PbTerzoGruppo3A_20.Size = New System.Drawing.Size(31, 228)
        Me.PbTerzoGruppo3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbTerzoGruppo3A_20.TabIndex = 33
        Me.PbTerzoGruppo3A_20.TabStop = False
        Me.PbTerzoGruppo3A_20.Visible = False
        '
        'PbBolao3A_20
        '
        Me.PbBolao3A_20.Image = My.Resources.Resources.VolNumJogoInd
        Me.PbBolao3A_20.Location = New System.Drawing.Point(13, 4)
        Me.PbBolao3A_20.Name = "PbBolao3A_20"
        Me.PbBolao3A_20.Size = New System.Drawing.Size(39, 342)
        Me.PbBolao3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbBolao3A_20.TabIndex = 35
        Me.PbBolao3A_20.TabStop = False
        Me.PbBolao3A_20.Visible = False
        '
        'PbNomeJogo3A_20
        '
        Me.PbNomeJogo3A_20.Image = My.Resources.Resources.VolNomeJogoInd
        Me.PbNomeJogo3A_20.Location = New System.Drawing.Point(11, 2)
        Me.PbNomeJogo3A_20.Name = "PbNomeJogo3A_20"
        Me.PbNomeJogo3A_20.Size = New System.Drawing.Size(39, 370)
        Me.PbNomeJogo3A_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PbNomeJogo3A_20.TabIndex = 32
        Me.PbNomeJogo3A_20.TabStop = False
        Me.PbNomeJogo3A_20.Visible = False
        '
        'PanelH
        '
        Me.PanelH.Controls.Add(Me.ButtonForm)
        Me.PanelH.Controls.Add(Me.CbPreView)
        Me.PanelH.Location = New System.Drawing.Point(491, 2)
        Me.PanelH.Name = "PanelH"
        Me.PanelH.Size = New System.Drawing.Size(125, 22)
        Me.PanelH.TabIndex = 21
        Me.PanelH.Visible = False
        '
        'ButtonForm
        '
        Me.ButtonForm.Location = New System.Drawing.Point(81, 1)
        Me.ButtonForm.Name = "ButtonForm"
        Me.ButtonForm.Size = New System.Drawing.Size(40, 20)
        Me.ButtonForm.TabIndex = 21
        Me.ButtonForm.Text = "Form"
        Me.ButtonForm.UseVisualStyleBackColor = True
        '
        'CbPreView
        '
        Me.CbPreView.AutoSize = True
        Me.CbPreView.Location = New System.Drawing.Point(3, 4)
        Me.CbPreView.Name = "CbPreView"
        Me.CbPreView.Size = New System.Drawing.Size(67, 17)
        Me.CbPreView.TabIndex = 20
        Me.CbPreView.Text = "Pre view"
        Me.CbPreView.UseVisualStyleBackColor = True
        '
        'MenuP_Intervalo
        '
        Me.MenuP_Intervalo.Name = "MenuP_Intervalo"
        Me.MenuP_Intervalo.Size = New System.Drawing.Size(65, 20)
        Me.MenuP_Intervalo.Text = "Intervalo"
        '
        'ImprimirVolantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 563)
        Me.Controls.Add(Me.PanelH)
        Me.Controls.Add(Me.GroupBoxAdjustarMedidas)
        Me.Controls.Add(Me.MenuP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuP
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImprimirVolantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImprimirVolantes"
        CType(Me.NUDprimaRigaBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuP.ResumeLayout(False)
        Me.MenuP.PerformLayout()
        Me.GroupBoxAdjustarMedidas.ResumeLayout(False)
        Me.TabControlMedidas.ResumeLayout(False)
        Me.TabPageVolanteOld.ResumeLayout(False)
        Me.TabPageVolanteOld.PerformLayout()
        Me.PanelNomeJogoOld2.ResumeLayout(False)
        Me.PanelNomeJogoOld2.PerformLayout()
        Me.PanelNomeJogoOld.ResumeLayout(False)
        CType(Me.NUDnomeJogoOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelRBteimosinhaOld.ResumeLayout(False)
        Me.PanelRBteimosinhaOld.PerformLayout()
        Me.PanelVolanteAtual.ResumeLayout(False)
        Me.PanelVolanteAtual.PerformLayout()
        CType(Me.PbPrimaRigaOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTeimosinhaOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRigheOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonneOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonnaOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppoOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNomeJogoOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTeimosinhaOld.ResumeLayout(False)
        CType(Me.NUDteimosinhaOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonnaOld.ResumeLayout(False)
        CType(Me.NUDprimaColonnaOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRigheOld.ResumeLayout(False)
        CType(Me.NUDtraRigheOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppoOld.ResumeLayout(False)
        CType(Me.NUDsecondoGruppoOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonneOld.ResumeLayout(False)
        CType(Me.NUDtraColonneOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRigaOld.ResumeLayout(False)
        CType(Me.NUDprimaRigaOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageVolanteNew.ResumeLayout(False)
        Me.TabPageVolanteNew.PerformLayout()
        Me.PanelNomeJogoNew2.ResumeLayout(False)
        Me.PanelNomeJogoNew2.PerformLayout()
        Me.PanelNomeJogoNew.ResumeLayout(False)
        CType(Me.NUDnomeJogoNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRiga.ResumeLayout(False)
        CType(Me.NUDprimaRiga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonna.ResumeLayout(False)
        CType(Me.NUDprimaColonna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNovoVolante.ResumeLayout(False)
        Me.PanelNovoVolante.PerformLayout()
        CType(Me.PbPrimaRiga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBnumJogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTeimosinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRighe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbnomeJogoNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppo.ResumeLayout(False)
        CType(Me.NUDsecondoGruppo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRighe.ResumeLayout(False)
        CType(Me.NUDtraRighe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNumJogo.ResumeLayout(False)
        CType(Me.NUDnumJogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonne.ResumeLayout(False)
        CType(Me.NUDtraColonne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTeimosinha.ResumeLayout(False)
        CType(Me.NUDteimosinha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelRBteimosinha.ResumeLayout(False)
        Me.PanelRBteimosinha.PerformLayout()
        Me.TabPageVolanteBolao.ResumeLayout(False)
        Me.TabPageVolanteBolao.PerformLayout()
        Me.PanelNomeJogoBolao2.ResumeLayout(False)
        Me.PanelNomeJogoBolao2.PerformLayout()
        Me.PanelNomeJogoBolao.ResumeLayout(False)
        CType(Me.NUDnomeJogoBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRigaBolao.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelRBteimosinhaBolao.ResumeLayout(False)
        Me.PanelRBteimosinhaBolao.PerformLayout()
        Me.PanelPrimaColonnaBolao.ResumeLayout(False)
        CType(Me.NUDprimaColonnaBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppoBolao.ResumeLayout(False)
        CType(Me.NUDsecondoGruppoBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRigheBolao.ResumeLayout(False)
        CType(Me.NUDtraRigheBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNumJogoBolao.ResumeLayout(False)
        CType(Me.NUDnumJogoBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonneBolao.ResumeLayout(False)
        CType(Me.NUDtraColonneBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTeimosinhaBolao.ResumeLayout(False)
        CType(Me.NUDteimosinhaBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolanteBolao.ResumeLayout(False)
        Me.PanelVolanteBolao.PerformLayout()
        CType(Me.PbTraColonneBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaRigaBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBnumJogoBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonnaBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTeimosinhaBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRigheBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppoBolao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNomeJogoBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageVolanteInd.ResumeLayout(False)
        Me.TabPageVolanteInd.PerformLayout()
        Me.PanelBolaoInd2.ResumeLayout(False)
        Me.PanelBolaoInd2.PerformLayout()
        CType(Me.NUDcotasBolaoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolaoInd.ResumeLayout(False)
        CType(Me.NUDbolaoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTerceiroGruppoInd.ResumeLayout(False)
        CType(Me.NUDterceiroGruppoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNomeJogoInd2.ResumeLayout(False)
        Me.PanelNomeJogoInd2.PerformLayout()
        Me.PanelNomeJogoInd.ResumeLayout(False)
        CType(Me.NUDnomeJogoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNumJogoInd.ResumeLayout(False)
        CType(Me.NUDnumJogoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppoInd.ResumeLayout(False)
        CType(Me.NUDsecondoGruppoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonneInd.ResumeLayout(False)
        CType(Me.NUDtraColonneInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRigheInd.ResumeLayout(False)
        CType(Me.NUDtraRigheInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRigaInd.ResumeLayout(False)
        CType(Me.NUDprimaRigaInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonnaInd.ResumeLayout(False)
        CType(Me.NUDprimaColonnaInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolanteInd.ResumeLayout(False)
        Me.PanelVolanteInd.PerformLayout()
        CType(Me.PbNomeJogoInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaRigaInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonnaInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRigheInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppoInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonneInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTerceiroGruppoInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNumJogoInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbBolaoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageVolanteInd19_20.ResumeLayout(False)
        Me.TabPageVolanteInd19_20.PerformLayout()
        Me.PanelNomeJogoInd219_20.ResumeLayout(False)
        Me.PanelNomeJogoInd219_20.PerformLayout()
        Me.PanelNomeJogoInd19_20.ResumeLayout(False)
        CType(Me.NUDnomeJogoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolaoInd219_20.ResumeLayout(False)
        Me.PanelBolaoInd219_20.PerformLayout()
        CType(Me.NUDcotasBolaoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolaoInd19_20.ResumeLayout(False)
        CType(Me.NUDbolaoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNumJogoInd19_20.ResumeLayout(False)
        CType(Me.NUDnumJogoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonneInd19_20.ResumeLayout(False)
        CType(Me.NUDtraColonneInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRigheInd19_20.ResumeLayout(False)
        CType(Me.NUDtraRigheInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRigaInd19_20.ResumeLayout(False)
        CType(Me.NUDprimaRigaInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTerceiroGruppoInd19_20.ResumeLayout(False)
        CType(Me.NUDterceiroGruppoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppoInd19_20.ResumeLayout(False)
        CType(Me.NUDsecondoGruppoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonnaInd19_20.ResumeLayout(False)
        CType(Me.NUDprimaColonnaInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolanteInd19_20.ResumeLayout(False)
        Me.PanelVolanteInd19_20.PerformLayout()
        CType(Me.PbNomeJogoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaRigaInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonnaInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRigheInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonneInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTerceiroGruppoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNumJogoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbBolaoInd19_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageVolante3Apostas.ResumeLayout(False)
        Me.TabPageVolante3Apostas.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelTeimosinha3A.ResumeLayout(False)
        CType(Me.NUDteimosinha3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolao3A2.ResumeLayout(False)
        Me.PanelBolao3A2.PerformLayout()
        CType(Me.NUDcotasBolao3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolao3A.ResumeLayout(False)
        CType(Me.NUDbolao3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTerzoGruppo3A.ResumeLayout(False)
        CType(Me.NUDterzoGruppo3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNomeJogo3A2.ResumeLayout(False)
        Me.PanelNomeJogo3A2.PerformLayout()
        Me.PanelNomeJogo3A.ResumeLayout(False)
        CType(Me.NUDnomeJogo3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNumJogo3A.ResumeLayout(False)
        CType(Me.NUDnumJogo3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppo3A.ResumeLayout(False)
        CType(Me.NUDsecondoGruppo3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonne3A.ResumeLayout(False)
        CType(Me.NUDtraColonne3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRighe3A.ResumeLayout(False)
        CType(Me.NUDtraRighe3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRiga3A.ResumeLayout(False)
        CType(Me.NUDprimaRiga3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonna3A.ResumeLayout(False)
        CType(Me.NUDprimaColonna3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolante3A.ResumeLayout(False)
        Me.PanelVolante3A.PerformLayout()
        CType(Me.PbPrimaRiga3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNumJogo3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTeimosinha3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRighe3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonna3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppo3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonne3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTerzoGruppo3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbBolao3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNomeJogo3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageVolante_3_20.ResumeLayout(False)
        Me.TabPageVolante_3_20.PerformLayout()
        Me.PanelNomeJogo3A2_20.ResumeLayout(False)
        Me.PanelNomeJogo3A2_20.PerformLayout()
        Me.PanelNomeJogo3A_20.ResumeLayout(False)
        CType(Me.NUDnomeJogo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolao3A2_20.ResumeLayout(False)
        Me.PanelBolao3A2_20.PerformLayout()
        CType(Me.NUDcotasBolao3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolao3A_20.ResumeLayout(False)
        CType(Me.NUDbolao3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNumJogo3A_20.ResumeLayout(False)
        CType(Me.NUDnumJogo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.PanelTeimosinha3A_20.ResumeLayout(False)
        CType(Me.NUDteimosinha3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraColonne3A_20.ResumeLayout(False)
        CType(Me.NUDtraColonne3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTraRighe3A_20.ResumeLayout(False)
        CType(Me.NUDtraRighe3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaRiga3A_20.ResumeLayout(False)
        CType(Me.NUDprimaRiga3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTerzoGruppo3A_20.ResumeLayout(False)
        CType(Me.NUDterzoGruppo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSecondoGruppo3A_20.ResumeLayout(False)
        CType(Me.NUDsecondoGruppo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrimaColonna3A_20.ResumeLayout(False)
        CType(Me.NUDprimaColonna3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVolante3A_20.ResumeLayout(False)
        Me.PanelVolante3A_20.PerformLayout()
        CType(Me.PbPrimaRiga3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNumJogo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTeimosinha3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraRighe3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbPrimaColonna3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSecondoGruppo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTraColonne3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbTerzoGruppo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbBolao3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbNomeJogo3A_20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelH.ResumeLayout(False)
        Me.PanelH.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
