Partial Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'PbNomeJogoOld
        '
        Me.PbNomeJogoOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbNomeJogoOld.TabIndex = 23
        Me.PbNomeJogoOld.TabStop = False
        Me.PbNomeJogoOld.Visible = False
        '
        'PanelTeimosinhaOld
        '
        Me.PanelTeimosinhaOld.Controls.Add(Me.NUDteimosinhaOld)
        Me.PanelTeimosinhaOld.Location = New System.Drawing.Point(273, 365)
        Me.PanelTeimosinhaOld.Name = "PanelTeimosinhaOld"
        Me.PanelTeimosinhaOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelTeimosinhaOld.TabIndex = 18
        '
        'NUDteimosinhaOld
        '
        Me.NUDteimosinhaOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinhaOld.BackColor = System.Drawing.Color.Beige
        Me.NUDteimosinhaOld.DecimalPlaces = 1
        Me.NUDteimosinhaOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDteimosinhaOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDteimosinhaOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDteimosinhaOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDteimosinhaOld.Name = "NUDteimosinhaOld"
        Me.NUDteimosinhaOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDteimosinhaOld.TabIndex = 3
        Me.NUDteimosinhaOld.Value = New Decimal(New Integer() {364, 0, 0, 0})
        '
        'PanelPrimaColonnaOld
        '
        Me.PanelPrimaColonnaOld.Controls.Add(Me.NUDprimaColonnaOld)
        Me.PanelPrimaColonnaOld.Location = New System.Drawing.Point(273, 80)
        Me.PanelPrimaColonnaOld.Name = "PanelPrimaColonnaOld"
        Me.PanelPrimaColonnaOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonnaOld.TabIndex = 6
        '
        'NUDprimaColonnaOld
        '
        Me.NUDprimaColonnaOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonnaOld.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonnaOld.DecimalPlaces = 1
        Me.NUDprimaColonnaOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaColonnaOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDprimaColonnaOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonnaOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDprimaColonnaOld.Name = "NUDprimaColonnaOld"
        Me.NUDprimaColonnaOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonnaOld.TabIndex = 3
        Me.NUDprimaColonnaOld.Value = New Decimal(New Integer() {74, 0, 0, 0})
        '
        'PanelTraRigheOld
        '
        Me.PanelTraRigheOld.Controls.Add(Me.NUDtraRigheOld)
        Me.PanelTraRigheOld.Location = New System.Drawing.Point(273, 191)
        Me.PanelTraRigheOld.Name = "PanelTraRigheOld"
        Me.PanelTraRigheOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRigheOld.TabIndex = 10
        '
        'NUDtraRigheOld
        '
        Me.NUDtraRigheOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRigheOld.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRigheOld.DecimalPlaces = 1
        Me.NUDtraRigheOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDtraRigheOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraRigheOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRigheOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraRigheOld.Name = "NUDtraRigheOld"
        Me.NUDtraRigheOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRigheOld.TabIndex = 3
        Me.NUDtraRigheOld.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'LabelTeimosinha
        '
        Me.LabelTeimosinha.AutoSize = True
        Me.LabelTeimosinha.Location = New System.Drawing.Point(280, 349)
        Me.LabelTeimosinha.Name = "LabelTeimosinha"
        Me.LabelTeimosinha.Size = New System.Drawing.Size(129, 13)
        Me.LabelTeimosinha.TabIndex = 17
        Me.LabelTeimosinha.Text = "Distância linha teimosinha"
        '
        'LabelTraColonne
        '
        Me.LabelTraColonne.AutoSize = True
        Me.LabelTraColonne.Location = New System.Drawing.Point(280, 234)
        Me.LabelTraColonne.Name = "LabelTraColonne"
        Me.LabelTraColonne.Size = New System.Drawing.Size(132, 13)
        Me.LabelTraColonne.TabIndex = 11
        Me.LabelTraColonne.Text = "Distância entre as colunas"
        '
        'LabelPrimaColonna
        '
        Me.LabelPrimaColonna.AutoSize = True
        Me.LabelPrimaColonna.Location = New System.Drawing.Point(280, 64)
        Me.LabelPrimaColonna.Name = "LabelPrimaColonna"
        Me.LabelPrimaColonna.Size = New System.Drawing.Size(178, 13)
        Me.LabelPrimaColonna.TabIndex = 4
        Me.LabelPrimaColonna.Text = "Distância primeiro grupo de números"
        '
        'LabelTraRighe
        '
        Me.LabelTraRighe.AutoSize = True
        Me.LabelTraRighe.Location = New System.Drawing.Point(280, 175)
        Me.LabelTraRighe.Name = "LabelTraRighe"
        Me.LabelTraRighe.Size = New System.Drawing.Size(108, 13)
        Me.LabelTraRighe.TabIndex = 9
        Me.LabelTraRighe.Text = "Distância entre linhas"
        '
        'PanelSecondoGruppoOld
        '
        Me.PanelSecondoGruppoOld.Controls.Add(Me.NUDsecondoGruppoOld)
        Me.PanelSecondoGruppoOld.Location = New System.Drawing.Point(273, 306)
        Me.PanelSecondoGruppoOld.Name = "PanelSecondoGruppoOld"
        Me.PanelSecondoGruppoOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelSecondoGruppoOld.TabIndex = 14
        '
        'NUDsecondoGruppoOld
        '
        Me.NUDsecondoGruppoOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondoGruppoOld.BackColor = System.Drawing.Color.Beige
        Me.NUDsecondoGruppoOld.DecimalPlaces = 1
        Me.NUDsecondoGruppoOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsecondoGruppoOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDsecondoGruppoOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDsecondoGruppoOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDsecondoGruppoOld.Name = "NUDsecondoGruppoOld"
        Me.NUDsecondoGruppoOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDsecondoGruppoOld.TabIndex = 3
        Me.NUDsecondoGruppoOld.Value = New Decimal(New Integer() {198, 0, 0, 0})
        '
        'PanelTraColonneOld
        '
        Me.PanelTraColonneOld.Controls.Add(Me.NUDtraColonneOld)
        Me.PanelTraColonneOld.Location = New System.Drawing.Point(273, 250)
        Me.PanelTraColonneOld.Name = "PanelTraColonneOld"
        Me.PanelTraColonneOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonneOld.TabIndex = 12
        '
        'NUDtraColonneOld
        '
        Me.NUDtraColonneOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonneOld.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonneOld.DecimalPlaces = 1
        Me.NUDtraColonneOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDtraColonneOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDtraColonneOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonneOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraColonneOld.Name = "NUDtraColonneOld"
        Me.NUDtraColonneOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonneOld.TabIndex = 3
        Me.NUDtraColonneOld.Value = New Decimal(New Integer() {22, 0, 0, 0})
        '
        'LabelPrimaRiga
        '
        Me.LabelPrimaRiga.AutoSize = True
        Me.LabelPrimaRiga.Location = New System.Drawing.Point(280, 121)
        Me.LabelPrimaRiga.Name = "LabelPrimaRiga"
        Me.LabelPrimaRiga.Size = New System.Drawing.Size(173, 13)
        Me.LabelPrimaRiga.TabIndex = 7
        Me.LabelPrimaRiga.Text = "Distância primeira linha de números"
        '
        'PanelPrimaRigaOld
        '
        Me.PanelPrimaRigaOld.Controls.Add(Me.NUDprimaRigaOld)
        Me.PanelPrimaRigaOld.Location = New System.Drawing.Point(273, 137)
        Me.PanelPrimaRigaOld.Name = "PanelPrimaRigaOld"
        Me.PanelPrimaRigaOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRigaOld.TabIndex = 8
        '
        'NUDprimaRigaOld
        '
        Me.NUDprimaRigaOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRigaOld.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRigaOld.DecimalPlaces = 1
        Me.NUDprimaRigaOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDprimaRigaOld.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDprimaRigaOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRigaOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDprimaRigaOld.Name = "NUDprimaRigaOld"
        Me.NUDprimaRigaOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRigaOld.TabIndex = 3
        Me.NUDprimaRigaOld.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'LabelSecondoGruppo
        '
        Me.LabelSecondoGruppo.AutoSize = True
        Me.LabelSecondoGruppo.Location = New System.Drawing.Point(280, 290)
        Me.LabelSecondoGruppo.Name = "LabelSecondoGruppo"
        Me.LabelSecondoGruppo.Size = New System.Drawing.Size(188, 13)
        Me.LabelSecondoGruppo.TabIndex = 13
        Me.LabelSecondoGruppo.Text = "Distância segundo grupos de números"
        '
        'TabPageVolanteNew
        '
        Me.TabPageVolanteNew.Controls.Add(Me.PanelNomeJogoNew2)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelPrimaRiga)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelPrimaColonna)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelNovoVolante)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelSecondoGruppo)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelTraRighe)
        Me.TabPageVolanteNew.Controls.Add(Me.RBAtivarVolanteNew)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelNumJogo)
        Me.TabPageVolanteNew.Controls.Add(Me.Label1)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelTraColonne)
        Me.TabPageVolanteNew.Controls.Add(Me.PanelTeimosinha)
        Me.TabPageVolanteNew.Controls.Add(Me.Label2)
        Me.TabPageVolanteNew.Controls.Add(Me.LabelNumJogo)
        Me.TabPageVolanteNew.Controls.Add(Me.Label3)
        Me.TabPageVolanteNew.Controls.Add(Me.Label4)
        Me.TabPageVolanteNew.Controls.Add(Me.Label5)
        Me.TabPageVolanteNew.Controls.Add(Me.Label6)
        Me.TabPageVolanteNew.Controls.Add(Me.GroupBox2)
        Me.TabPageVolanteNew.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolanteNew.Name = "TabPageVolanteNew"
        Me.TabPageVolanteNew.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageVolanteNew.Size = New System.Drawing.Size(688, 463)
        Me.TabPageVolanteNew.TabIndex = 1
        Me.TabPageVolanteNew.Text = "B"
        Me.TabPageVolanteNew.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoNew2
        '
        Me.PanelNomeJogoNew2.Controls.Add(Me.CbImprimirNomeJogoNew)
        Me.PanelNomeJogoNew2.Controls.Add(Me.CbImprimirNumVolNew)
        Me.PanelNomeJogoNew2.Controls.Add(Me.PanelNomeJogoNew)
        Me.PanelNomeJogoNew2.Controls.Add(Me.LabelNomeJogoNew)
        Me.PanelNomeJogoNew2.Location = New System.Drawing.Point(494, 314)
        Me.PanelNomeJogoNew2.Name = "PanelNomeJogoNew2"
        Me.PanelNomeJogoNew2.Size = New System.Drawing.Size(171, 123)
        Me.PanelNomeJogoNew2.TabIndex = 38
        '
        'CbImprimirNomeJogoNew
        '
        Me.CbImprimirNomeJogoNew.AutoSize = True
        Me.CbImprimirNomeJogoNew.Checked = True
        Me.CbImprimirNomeJogoNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoNew.Location = New System.Drawing.Point(3, 64)
        Me.CbImprimirNomeJogoNew.Name = "CbImprimirNomeJogoNew"
        Me.CbImprimirNomeJogoNew.Size = New System.Drawing.Size(137, 17)
        Me.CbImprimirNomeJogoNew.TabIndex = 23
        Me.CbImprimirNomeJogoNew.Text = "Imprimir o nome do jogo"
        Me.CbImprimirNomeJogoNew.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVolNew
        '
        Me.CbImprimirNumVolNew.AutoSize = True
        Me.CbImprimirNumVolNew.Checked = True
        Me.CbImprimirNumVolNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumVolNew.Location = New System.Drawing.Point(3, 94)
        Me.CbImprimirNumVolNew.Name = "CbImprimirNumVolNew"
        Me.CbImprimirNumVolNew.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirNumVolNew.TabIndex = 22
        Me.CbImprimirNumVolNew.Text = "Imprimir o número do volante"
        Me.CbImprimirNumVolNew.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoNew
        '
        Me.PanelNomeJogoNew.Controls.Add(Me.NUDnomeJogoNew)
        Me.PanelNomeJogoNew.Location = New System.Drawing.Point(3, 19)
        Me.PanelNomeJogoNew.Name = "PanelNomeJogoNew"
        Me.PanelNomeJogoNew.Size = New System.Drawing.Size(126, 38)
        Me.PanelNomeJogoNew.TabIndex = 20
        '
        'NUDnomeJogoNew
        '
        Me.NUDnomeJogoNew.BackColor = System.Drawing.Color.Beige
        Me.NUDnomeJogoNew.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDnomeJogoNew.Location = New System.Drawing.Point(10, 3)
        Me.NUDnomeJogoNew.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NUDnomeJogoNew.Name = "NUDnomeJogoNew"
        Me.NUDnomeJogoNew.Size = New System.Drawing.Size(106, 23)
        Me.NUDnomeJogoNew.TabIndex = 0
        Me.NUDnomeJogoNew.Value = New Decimal(New Integer() {430, 0, 0, 0})
        '
        'LabelNomeJogoNew
        '
        Me.LabelNomeJogoNew.AutoSize = True
        Me.LabelNomeJogoNew.Location = New System.Drawing.Point(10, 3)
        Me.LabelNomeJogoNew.Name = "LabelNomeJogoNew"
        Me.LabelNomeJogoNew.Size = New System.Drawing.Size(146, 13)
        Me.LabelNomeJogoNew.TabIndex = 19
        Me.LabelNomeJogoNew.Text = "Distância linha nome do  jogo"
        '
        'PanelPrimaRiga
        '
        Me.PanelPrimaRiga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaRiga.Controls.Add(Me.NUDprimaRiga)
        Me.PanelPrimaRiga.Location = New System.Drawing.Point(270, 118)
        Me.PanelPrimaRiga.Name = "PanelPrimaRiga"
        Me.PanelPrimaRiga.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRiga.TabIndex = 25
        '
        'NUDprimaRiga
        '
        Me.NUDprimaRiga.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRiga.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRiga.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDprimaRiga.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRiga.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDprimaRiga.Name = "NUDprimaRiga"
        Me.NUDprimaRiga.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRiga.TabIndex = 3
        Me.NUDprimaRiga.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'PanelPrimaColonna
        '
        Me.PanelPrimaColonna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaColonna.Controls.Add(Me.NUDprimaColonna)
        Me.PanelPrimaColonna.Location = New System.Drawing.Point(270, 60)
        Me.PanelPrimaColonna.Name = "PanelPrimaColonna"
        Me.PanelPrimaColonna.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonna.TabIndex = 23
        '
        'NUDprimaColonna
        '
        Me.NUDprimaColonna.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonna.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonna.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDprimaColonna.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonna.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDprimaColonna.Name = "NUDprimaColonna"
        Me.NUDprimaColonna.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonna.TabIndex = 3
        Me.NUDprimaColonna.Value = New Decimal(New Integer() {74, 0, 0, 0})
        '
        'PanelNovoVolante
        '
        Me.PanelNovoVolante.BackgroundImage = My.Resources.Resources.lotofacilnew
        Me.PanelNovoVolante.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelNovoVolante.Controls.Add(Me.LabelJogoNew)
        Me.PanelNovoVolante.Controls.Add(Me.PbPrimaRiga)
        Me.PanelNovoVolante.Controls.Add(Me.PBnumJogo)
        Me.PanelNovoVolante.Controls.Add(Me.PbPrimaColonna)
        Me.PanelNovoVolante.Controls.Add(Me.PbTeimosinha)
        Me.PanelNovoVolante.Controls.Add(Me.PbTraRighe)
        Me.PanelNovoVolante.Controls.Add(Me.PbTraColonne)
        Me.PanelNovoVolante.Controls.Add(Me.PbSecondoGruppo)
        Me.PanelNovoVolante.Controls.Add(Me.PbnomeJogoNew)
        Me.PanelNovoVolante.Location = New System.Drawing.Point(6, 6)
        Me.PanelNovoVolante.Name = "PanelNovoVolante"
        Me.PanelNovoVolante.Size = New System.Drawing.Size(236, 296)
        Me.PanelNovoVolante.TabIndex = 3
        '
        'LabelJogoNew
        '
        Me.LabelJogoNew.AutoSize = True
        Me.LabelJogoNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelJogoNew.Location = New System.Drawing.Point(61, 248)
        Me.LabelJogoNew.Name = "LabelJogoNew"
        Me.LabelJogoNew.Size = New System.Drawing.Size(118, 13)
        Me.LabelJogoNew.TabIndex = 26
        Me.LabelJogoNew.Text = "Nome do jogo - 000"
        '
        'PbPrimaRiga
        '
        Me.PbPrimaRiga.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRiga.Image = My.Resources.Resources.VolPrimaRiga
        Me.PbPrimaRiga.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaRiga.Location = New System.Drawing.Point(32, 30)
        Me.PbPrimaRiga.Name = "PbPrimaRiga"
        Me.PbPrimaRiga.Size = New System.Drawing.Size(37, 42)
        Me.PbPrimaRiga.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbPrimaRiga.TabIndex = 1
        Me.PbPrimaRiga.TabStop = False
        Me.PbPrimaRiga.Visible = False
        '
        'PBnumJogo
        '
        Me.PBnumJogo.BackColor = System.Drawing.Color.Transparent
        Me.PBnumJogo.Image = My.Resources.Resources.VolNumjogo
        Me.PBnumJogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PBnumJogo.Location = New System.Drawing.Point(12, 6)
        Me.PBnumJogo.Name = "PBnumJogo"
        Me.PBnumJogo.Size = New System.Drawing.Size(53, 187)
        Me.PBnumJogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PBnumJogo.TabIndex = 20
        Me.PBnumJogo.TabStop = False
        Me.PBnumJogo.Visible = False
        '
        'PbPrimaColonna
        '
        Me.PbPrimaColonna.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonna.Image = My.Resources.Resources.VolPrimaCol
        Me.PbPrimaColonna.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbPrimaColonna.Location = New System.Drawing.Point(177, 5)
        Me.PbPrimaColonna.Name = "PbPrimaColonna"
        Me.PbPrimaColonna.Size = New System.Drawing.Size(37, 62)
        Me.PbPrimaColonna.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbPrimaColonna.TabIndex = 0
        Me.PbPrimaColonna.TabStop = False
        Me.PbPrimaColonna.Visible = False
        '
        'PbTeimosinha
        '
        Me.PbTeimosinha.BackColor = System.Drawing.Color.Transparent
        Me.PbTeimosinha.Image = My.Resources.Resources.VolLinhaTeimosinha
        Me.PbTeimosinha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTeimosinha.Location = New System.Drawing.Point(12, 6)
        Me.PbTeimosinha.Name = "PbTeimosinha"
        Me.PbTeimosinha.Size = New System.Drawing.Size(53, 204)
        Me.PbTeimosinha.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbTeimosinha.TabIndex = 19
        Me.PbTeimosinha.TabStop = False
        Me.PbTeimosinha.Visible = False
        '
        'PbTraRighe
        '
        Me.PbTraRighe.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRighe.Image = My.Resources.Resources.VolTraRighe
        Me.PbTraRighe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraRighe.Location = New System.Drawing.Point(60, 31)
        Me.PbTraRighe.Name = "PbTraRighe"
        Me.PbTraRighe.Size = New System.Drawing.Size(110, 35)
        Me.PbTraRighe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbTraRighe.TabIndex = 4
        Me.PbTraRighe.TabStop = False
        Me.PbTraRighe.Visible = False
        '
        'PbTraColonne
        '
        Me.PbTraColonne.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonne.Image = My.Resources.Resources.VolTraColonne
        Me.PbTraColonne.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbTraColonne.Location = New System.Drawing.Point(167, 57)
        Me.PbTraColonne.Name = "PbTraColonne"
        Me.PbTraColonne.Size = New System.Drawing.Size(33, 116)
        Me.PbTraColonne.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbTraColonne.TabIndex = 2
        Me.PbTraColonne.TabStop = False
        Me.PbTraColonne.Visible = False
        '
        'PbSecondoGruppo
        '
        Me.PbSecondoGruppo.BackColor = System.Drawing.Color.Transparent
        Me.PbSecondoGruppo.Image = My.Resources.Resources.VolSecondoGruppo
        Me.PbSecondoGruppo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PbSecondoGruppo.Location = New System.Drawing.Point(177, 7)
        Me.PbSecondoGruppo.Name = "PbSecondoGruppo"
        Me.PbSecondoGruppo.Size = New System.Drawing.Size(45, 122)
        Me.PbSecondoGruppo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSecondoGruppo.TabIndex = 3
        Me.PbSecondoGruppo.TabStop = False
        Me.PbSecondoGruppo.Visible = False
        '
        'PbnomeJogoNew
        '
        Me.PbnomeJogoNew.Image = My.Resources.Resources.VolNomeJogoOld
        Me.PbnomeJogoNew.Location = New System.Drawing.Point(32, 6)
        Me.PbnomeJogoNew.Name = "PbnomeJogoNew"
        Me.PbnomeJogoNew.Size = New System.Drawing.Size(26, 255)
        Me.PbnomeJogoNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbnomeJogoNew.TabIndex = 25
        Me.PbnomeJogoNew.TabStop = False
        Me.PbnomeJogoNew.Visible = False
        '
        'PanelSecondoGruppo
        '
        Me.PanelSecondoGruppo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSecondoGruppo.Controls.Add(Me.NUDsecondoGruppo)
        Me.PanelSecondoGruppo.Location = New System.Drawing.Point(270, 290)
        Me.PanelSecondoGruppo.Name = "PanelSecondoGruppo"
        Me.PanelSecondoGruppo.Size = New System.Drawing.Size(126, 38)
        Me.PanelSecondoGruppo.TabIndex = 31
        '
        'NUDsecondoGruppo
        '
        Me.NUDsecondoGruppo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondoGruppo.BackColor = System.Drawing.Color.Beige
        Me.NUDsecondoGruppo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDsecondoGruppo.Location = New System.Drawing.Point(10, 7)
        Me.NUDsecondoGruppo.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDsecondoGruppo.Name = "NUDsecondoGruppo"
        Me.NUDsecondoGruppo.Size = New System.Drawing.Size(106, 23)
        Me.NUDsecondoGruppo.TabIndex = 3
        Me.NUDsecondoGruppo.Value = New Decimal(New Integer() {198, 0, 0, 0})
        '
        'PanelTraRighe
        '
        Me.PanelTraRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraRighe.Controls.Add(Me.NUDtraRighe)
        Me.PanelTraRighe.Location = New System.Drawing.Point(270, 175)
        Me.PanelTraRighe.Name = "PanelTraRighe"
        Me.PanelTraRighe.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRighe.TabIndex = 27
        '
        'NUDtraRighe
        '
        Me.NUDtraRighe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRighe.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRighe.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraRighe.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRighe.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraRighe.Name = "NUDtraRighe"
        Me.NUDtraRighe.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRighe.TabIndex = 3
        Me.NUDtraRighe.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'RBAtivarVolanteNew
        '
        Me.RBAtivarVolanteNew.AutoSize = True
        Me.RBAtivarVolanteNew.Checked = True
        Me.RBAtivarVolanteNew.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteNew.Location = New System.Drawing.Point(285, 17)
        Me.RBAtivarVolanteNew.Name = "RBAtivarVolanteNew"
        Me.RBAtivarVolanteNew.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteNew.TabIndex = 36
        Me.RBAtivarVolanteNew.TabStop = True
        Me.RBAtivarVolanteNew.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteNew.UseVisualStyleBackColor = True
        '
        'PanelNumJogo
        '
        Me.PanelNumJogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelNumJogo.Controls.Add(Me.NUDnumJogo)
        Me.PanelNumJogo.Location = New System.Drawing.Point(270, 348)
        Me.PanelNumJogo.Name = "PanelNumJogo"
        Me.PanelNumJogo.Size = New System.Drawing.Size(126, 38)
        Me.PanelNumJogo.TabIndex = 34
        '
        'NUDnumJogo
        '
        Me.NUDnumJogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnumJogo.BackColor = System.Drawing.Color.Beige
        Me.NUDnumJogo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDnumJogo.Location = New System.Drawing.Point(10, 7)
        Me.NUDnumJogo.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDnumJogo.Name = "NUDnumJogo"
        Me.NUDnumJogo.Size = New System.Drawing.Size(106, 23)
        Me.NUDnumJogo.TabIndex = 3
        Me.NUDnumJogo.Value = New Decimal(New Integer() {339, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(281, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Distância primeiro grupo de números"
        '
        'PanelTraColonne
        '
        Me.PanelTraColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraColonne.Controls.Add(Me.NUDtraColonne)
        Me.PanelTraColonne.Location = New System.Drawing.Point(270, 233)
        Me.PanelTraColonne.Name = "PanelTraColonne"
        Me.PanelTraColonne.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonne.TabIndex = 29
        '
        'NUDtraColonne
        '
        Me.NUDtraColonne.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonne.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonne.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraColonne.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonne.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraColonne.Name = "NUDtraColonne"
        Me.NUDtraColonne.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonne.TabIndex = 3
        Me.NUDtraColonne.Value = New Decimal(New Integer() {22, 0, 0, 0})
        '
        'PanelTeimosinha
        '
        Me.PanelTeimosinha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTeimosinha.Controls.Add(Me.NUDteimosinha)
        Me.PanelTeimosinha.Location = New System.Drawing.Point(270, 407)
        Me.PanelTeimosinha.Name = "PanelTeimosinha"
        Me.PanelTeimosinha.Size = New System.Drawing.Size(126, 38)
        Me.PanelTeimosinha.TabIndex = 33
        '
        'NUDteimosinha
        '
        Me.NUDteimosinha.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinha.BackColor = System.Drawing.Color.Beige
        Me.NUDteimosinha.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDteimosinha.Location = New System.Drawing.Point(10, 7)
        Me.NUDteimosinha.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDteimosinha.Name = "NUDteimosinha"
        Me.NUDteimosinha.Size = New System.Drawing.Size(106, 23)
        Me.NUDteimosinha.TabIndex = 3
        Me.NUDteimosinha.Value = New Decimal(New Integer() {408, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(277, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Distância entre as linhas"
        '
        'LabelNumJogo
        '
        Me.LabelNumJogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNumJogo.AutoSize = True
        Me.LabelNumJogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelNumJogo.Location = New System.Drawing.Point(277, 332)
        Me.LabelNumJogo.Name = "LabelNumJogo"
        Me.LabelNumJogo.Size = New System.Drawing.Size(157, 13)
        Me.LabelNumJogo.TabIndex = 35
        Me.LabelNumJogo.Text = "Distância linha números do jogo"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(277, 391)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Distância linha teimosinha"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(277, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(188, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Distância segundo grupos de números"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(277, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Distância entre as colunas"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(277, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(173, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Distância primeira linha de números"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelRBteimosinha)
        Me.GroupBox2.Controls.Add(Me.CBattivaTeimosinha)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 329)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(236, 128)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Teimosinha"
        '
        'PanelRBteimosinha
        '
        Me.PanelRBteimosinha.Controls.Add(Me.RB12concursos)
        Me.PanelRBteimosinha.Controls.Add(Me.RB6concursos)
        Me.PanelRBteimosinha.Controls.Add(Me.RB9concursos)
        Me.PanelRBteimosinha.Controls.Add(Me.RB3Concursos)
        Me.PanelRBteimosinha.Location = New System.Drawing.Point(75, 19)
        Me.PanelRBteimosinha.Name = "PanelRBteimosinha"
        Me.PanelRBteimosinha.Size = New System.Drawing.Size(125, 103)
        Me.PanelRBteimosinha.TabIndex = 4
        '
        'RB12concursos
        '
        Me.RB12concursos.AutoSize = True
        Me.RB12concursos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB12concursos.Location = New System.Drawing.Point(17, 78)
        Me.RB12concursos.Name = "RB12concursos"
        Me.RB12concursos.Size = New System.Drawing.Size(89, 17)
        Me.RB12concursos.TabIndex = 4
        Me.RB12concursos.TabStop = True
        Me.RB12concursos.Text = "12 concursos"
        Me.RB12concursos.UseVisualStyleBackColor = True
        '
        'RB6concursos
        '
        Me.RB6concursos.AutoSize = True
        Me.RB6concursos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB6concursos.Location = New System.Drawing.Point(17, 30)
        Me.RB6concursos.Name = "RB6concursos"
        Me.RB6concursos.Size = New System.Drawing.Size(83, 17)
        Me.RB6concursos.TabIndex = 2
        Me.RB6concursos.TabStop = True
        Me.RB6concursos.Text = "6 concursos"
        Me.RB6concursos.UseVisualStyleBackColor = True
        '
        'RB9concursos
        '
        Me.RB9concursos.AutoSize = True
        Me.RB9concursos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB9concursos.Location = New System.Drawing.Point(17, 54)
        Me.RB9concursos.Name = "RB9concursos"
        Me.RB9concursos.Size = New System.Drawing.Size(83, 17)
        Me.RB9concursos.TabIndex = 3
        Me.RB9concursos.TabStop = True
        Me.RB9concursos.Text = "9 concursos"
        Me.RB9concursos.UseVisualStyleBackColor = True
        '
        'RB3Concursos
        '
        Me.RB3Concursos.AutoSize = True
        Me.RB3Concursos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB3Concursos.Location = New System.Drawing.Point(17, 6)
        Me.RB3Concursos.Name = "RB3Concursos"
        Me.RB3Concursos.Size = New System.Drawing.Size(83, 17)
        Me.RB3Concursos.TabIndex = 1
        Me.RB3Concursos.TabStop = True
        Me.RB3Concursos.Text = "3 concursos"
        Me.RB3Concursos.UseVisualStyleBackColor = True
        '
        'CBattivaTeimosinha
        '
        Me.CBattivaTeimosinha.AutoSize = True
        Me.CBattivaTeimosinha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBattivaTeimosinha.Location = New System.Drawing.Point(16, 19)
        Me.CBattivaTeimosinha.Name = "CBattivaTeimosinha"
        Me.CBattivaTeimosinha.Size = New System.Drawing.Size(53, 17)
        Me.CBattivaTeimosinha.TabIndex = 0
        Me.CBattivaTeimosinha.Text = "Ativar"
        Me.CBattivaTeimosinha.UseVisualStyleBackColor = True
        '
        'TabPageVolanteBolao
        '
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelNomeJogoBolao2)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelPrimaRigaBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.GroupBox3)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelPrimaColonnaBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelSecondoGruppoBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelTraRigheBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelNumJogoBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label7)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelTraColonneBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelTeimosinhaBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label8)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label9)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label10)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label11)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label12)
        Me.TabPageVolanteBolao.Controls.Add(Me.Label13)
        Me.TabPageVolanteBolao.Controls.Add(Me.RBAtivarVolanteBolao)
        Me.TabPageVolanteBolao.Controls.Add(Me.PanelVolanteBolao)
        Me.TabPageVolanteBolao.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolanteBolao.Name = "TabPageVolanteBolao"
        Me.TabPageVolanteBolao.Size = New System.Drawing.Size(688, 463)
        Me.TabPageVolanteBolao.TabIndex = 2
        Me.TabPageVolanteBolao.Text = "Bolão"
        Me.TabPageVolanteBolao.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoBolao2
        '
        Me.PanelNomeJogoBolao2.Controls.Add(Me.CbImprimirNomeJogoBolao)
        Me.PanelNomeJogoBolao2.Controls.Add(Me.CbImprimirNumVolBolao)
        Me.PanelNomeJogoBolao2.Controls.Add(Me.PanelNomeJogoBolao)
        Me.PanelNomeJogoBolao2.Controls.Add(Me.LabelNomeJogoBolao)
        Me.PanelNomeJogoBolao2.Location = New System.Drawing.Point(489, 318)
        Me.PanelNomeJogoBolao2.Name = "PanelNomeJogoBolao2"
        Me.PanelNomeJogoBolao2.Size = New System.Drawing.Size(171, 123)
        Me.PanelNomeJogoBolao2.TabIndex = 54
        '
        'CbImprimirNomeJogoBolao
        '
        Me.CbImprimirNomeJogoBolao.AutoSize = True
        Me.CbImprimirNomeJogoBolao.Checked = True
        Me.CbImprimirNomeJogoBolao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoBolao.Location = New System.Drawing.Point(3, 64)
        Me.CbImprimirNomeJogoBolao.Name = "CbImprimirNomeJogoBolao"
        Me.CbImprimirNomeJogoBolao.Size = New System.Drawing.Size(137, 17)
        Me.CbImprimirNomeJogoBolao.TabIndex = 23
        Me.CbImprimirNomeJogoBolao.Text = "Imprimir o nome do jogo"
        Me.CbImprimirNomeJogoBolao.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVolBolao
        '
        Me.CbImprimirNumVolBolao.AutoSize = True
        Me.CbImprimirNumVolBolao.Checked = True
        Me.CbImprimirNumVolBolao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumVolBolao.Location = New System.Drawing.Point(3, 94)
        Me.CbImprimirNumVolBolao.Name = "CbImprimirNumVolBolao"
        Me.CbImprimirNumVolBolao.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirNumVolBolao.TabIndex = 22
        Me.CbImprimirNumVolBolao.Text = "Imprimir o número do volante"
        Me.CbImprimirNumVolBolao.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoBolao
        '
        Me.PanelNomeJogoBolao.Controls.Add(Me.NUDnomeJogoBolao)
        Me.PanelNomeJogoBolao.Location = New System.Drawing.Point(3, 19)
        Me.PanelNomeJogoBolao.Name = "PanelNomeJogoBolao"
        Me.PanelNomeJogoBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelNomeJogoBolao.TabIndex = 20
        '
        'NUDnomeJogoBolao
        '
        Me.NUDnomeJogoBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDnomeJogoBolao.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDnomeJogoBolao.Location = New System.Drawing.Point(10, 3)
        Me.NUDnomeJogoBolao.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NUDnomeJogoBolao.Name = "NUDnomeJogoBolao"
        Me.NUDnomeJogoBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDnomeJogoBolao.TabIndex = 0
        Me.NUDnomeJogoBolao.Value = New Decimal(New Integer() {430, 0, 0, 0})
        '
        'LabelNomeJogoBolao
        '
        Me.LabelNomeJogoBolao.AutoSize = True
        Me.LabelNomeJogoBolao.Location = New System.Drawing.Point(10, 3)
        Me.LabelNomeJogoBolao.Name = "LabelNomeJogoBolao"
        Me.LabelNomeJogoBolao.Size = New System.Drawing.Size(146, 13)
        Me.LabelNomeJogoBolao.TabIndex = 19
        Me.LabelNomeJogoBolao.Text = "Distância linha nome do  jogo"
        '
        'PanelPrimaRigaBolao
        '
        Me.PanelPrimaRigaBolao.Controls.Add(Me.NUDprimaRigaBolao)
        Me.PanelPrimaRigaBolao.Location = New System.Drawing.Point(282, 114)
        Me.PanelPrimaRigaBolao.Name = "PanelPrimaRigaBolao"
        Me.PanelPrimaRigaBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaRigaBolao.TabIndex = 53
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PanelRBteimosinhaBolao)
        Me.GroupBox3.Controls.Add(Me.CBattivaTeimosinhaBolao)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 351)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(229, 109)
        Me.GroupBox3.TabIndex = 52
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Teimosinha"
        '
        'PanelRBteimosinhaBolao
        '
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB12concursosBolao)
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB6concursosBolao)
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB9concursosBolao)
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB3ConcursosBolao)
        Me.PanelRBteimosinhaBolao.Location = New System.Drawing.Point(87, 7)
        Me.PanelRBteimosinhaBolao.Name = "PanelRBteimosinhaBolao"
        Me.PanelRBteimosinhaBolao.Size = New System.Drawing.Size(128, 102)
        Me.PanelRBteimosinhaBolao.TabIndex = 4
        '
        'RB12concursosBolao
        '
        Me.RB12concursosBolao.AutoSize = True
        Me.RB12concursosBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB12concursosBolao.Location = New System.Drawing.Point(17, 78)
        Me.RB12concursosBolao.Name = "RB12concursosBolao"
        Me.RB12concursosBolao.Size = New System.Drawing.Size(89, 17)
        Me.RB12concursosBolao.TabIndex = 4
        Me.RB12concursosBolao.TabStop = True
        Me.RB12concursosBolao.Text = "12 concursos"
        Me.RB12concursosBolao.UseVisualStyleBackColor = True
        '
        'RB6concursosBolao
        '
        Me.RB6concursosBolao.AutoSize = True
        Me.RB6concursosBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB6concursosBolao.Location = New System.Drawing.Point(17, 30)
        Me.RB6concursosBolao.Name = "RB6concursosBolao"
        Me.RB6concursosBolao.Size = New System.Drawing.Size(83, 17)
        Me.RB6concursosBolao.TabIndex = 2
        Me.RB6concursosBolao.TabStop = True
        Me.RB6concursosBolao.Text = "6 concursos"
        Me.RB6concursosBolao.UseVisualStyleBackColor = True
        '
        'RB9concursosBolao
        '
        Me.RB9concursosBolao.AutoSize = True
        Me.RB9concursosBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB9concursosBolao.Location = New System.Drawing.Point(17, 54)
        Me.RB9concursosBolao.Name = "RB9concursosBolao"
        Me.RB9concursosBolao.Size = New System.Drawing.Size(83, 17)
        Me.RB9concursosBolao.TabIndex = 3
        Me.RB9concursosBolao.TabStop = True
        Me.RB9concursosBolao.Text = "9 concursos"
        Me.RB9concursosBolao.UseVisualStyleBackColor = True
        '
        'RB3ConcursosBolao
        '
        Me.RB3ConcursosBolao.AutoSize = True
        Me.RB3ConcursosBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB3ConcursosBolao.Location = New System.Drawing.Point(17, 6)
        Me.RB3ConcursosBolao.Name = "RB3ConcursosBolao"
        Me.RB3ConcursosBolao.Size = New System.Drawing.Size(83, 17)
        Me.RB3ConcursosBolao.TabIndex = 1
        Me.RB3ConcursosBolao.TabStop = True
        Me.RB3ConcursosBolao.Text = "3 concursos"
        Me.RB3ConcursosBolao.UseVisualStyleBackColor = True
        '
        'CBattivaTeimosinhaBolao
        '
        Me.CBattivaTeimosinhaBolao.AutoSize = True
        Me.CBattivaTeimosinhaBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBattivaTeimosinhaBolao.Location = New System.Drawing.Point(16, 19)
        Me.CBattivaTeimosinhaBolao.Name = "CBattivaTeimosinhaBolao"
        Me.CBattivaTeimosinhaBolao.Size = New System.Drawing.Size(53, 17)
        Me.CBattivaTeimosinhaBolao.TabIndex = 0
        Me.CBattivaTeimosinhaBolao.Text = "Ativar"
        Me.CBattivaTeimosinhaBolao.UseVisualStyleBackColor = True
        '
        'PanelPrimaColonnaBolao
        '
        Me.PanelPrimaColonnaBolao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPrimaColonnaBolao.Controls.Add(Me.NUDprimaColonnaBolao)
        Me.PanelPrimaColonnaBolao.Location = New System.Drawing.Point(282, 56)
        Me.PanelPrimaColonnaBolao.Name = "PanelPrimaColonnaBolao"
        Me.PanelPrimaColonnaBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelPrimaColonnaBolao.TabIndex = 39
        '
        'NUDprimaColonnaBolao
        '
        Me.NUDprimaColonnaBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonnaBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaColonnaBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDprimaColonnaBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaColonnaBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDprimaColonnaBolao.Name = "NUDprimaColonnaBolao"
        Me.NUDprimaColonnaBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaColonnaBolao.TabIndex = 3
        Me.NUDprimaColonnaBolao.Value = New Decimal(New Integer() {74, 0, 0, 0})
        '
        'PanelSecondoGruppoBolao
        '
        Me.PanelSecondoGruppoBolao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSecondoGruppoBolao.Controls.Add(Me.NUDsecondoGruppoBolao)
        Me.PanelSecondoGruppoBolao.Location = New System.Drawing.Point(282, 286)
        Me.PanelSecondoGruppoBolao.Name = "PanelSecondoGruppoBolao"
        Me.PanelSecondoGruppoBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelSecondoGruppoBolao.TabIndex = 47
        '
        'NUDsecondoGruppoBolao
        '
        Me.NUDsecondoGruppoBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondoGruppoBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDsecondoGruppoBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDsecondoGruppoBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDsecondoGruppoBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDsecondoGruppoBolao.Name = "NUDsecondoGruppoBolao"
        Me.NUDsecondoGruppoBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDsecondoGruppoBolao.TabIndex = 3
        Me.NUDsecondoGruppoBolao.Value = New Decimal(New Integer() {198, 0, 0, 0})
        '
        'PanelTraRigheBolao
        '
        Me.PanelTraRigheBolao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraRigheBolao.Controls.Add(Me.NUDtraRigheBolao)
        Me.PanelTraRigheBolao.Location = New System.Drawing.Point(282, 171)
        Me.PanelTraRigheBolao.Name = "PanelTraRigheBolao"
        Me.PanelTraRigheBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraRigheBolao.TabIndex = 43
        '
        'NUDtraRigheBolao
        '
        Me.NUDtraRigheBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRigheBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDtraRigheBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraRigheBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraRigheBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraRigheBolao.Name = "NUDtraRigheBolao"
        Me.NUDtraRigheBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraRigheBolao.TabIndex = 3
        Me.NUDtraRigheBolao.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'PanelNumJogoBolao
        '
        Me.PanelNumJogoBolao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelNumJogoBolao.Controls.Add(Me.NUDnumJogoBolao)
        Me.PanelNumJogoBolao.Location = New System.Drawing.Point(282, 344)
        Me.PanelNumJogoBolao.Name = "PanelNumJogoBolao"
        Me.PanelNumJogoBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelNumJogoBolao.TabIndex = 50
        '
        'NUDnumJogoBolao
        '
        Me.NUDnumJogoBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnumJogoBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDnumJogoBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDnumJogoBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDnumJogoBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDnumJogoBolao.Name = "NUDnumJogoBolao"
        Me.NUDnumJogoBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDnumJogoBolao.TabIndex = 3
        Me.NUDnumJogoBolao.Value = New Decimal(New Integer() {339, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(293, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(178, 13)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Distância primeiro grupo de números"
        '
        'PanelTraColonneBolao
        '
        Me.PanelTraColonneBolao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTraColonneBolao.Controls.Add(Me.NUDtraColonneBolao)
        Me.PanelTraColonneBolao.Location = New System.Drawing.Point(282, 229)
        Me.PanelTraColonneBolao.Name = "PanelTraColonneBolao"
        Me.PanelTraColonneBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelTraColonneBolao.TabIndex = 45
        '
        'NUDtraColonneBolao
        '
        Me.NUDtraColonneBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonneBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDtraColonneBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDtraColonneBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDtraColonneBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDtraColonneBolao.Name = "NUDtraColonneBolao"
        Me.NUDtraColonneBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDtraColonneBolao.TabIndex = 3
        Me.NUDtraColonneBolao.Value = New Decimal(New Integer() {22, 0, 0, 0})
        '
        'PanelTeimosinhaBolao
        '
        Me.PanelTeimosinhaBolao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTeimosinhaBolao.Controls.Add(Me.NUDteimosinhaBolao)
        Me.PanelTeimosinhaBolao.Location = New System.Drawing.Point(282, 403)
        Me.PanelTeimosinhaBolao.Name = "PanelTeimosinhaBolao"
        Me.PanelTeimosinhaBolao.Size = New System.Drawing.Size(126, 38)
        Me.PanelTeimosinhaBolao.TabIndex = 49
        '
        'NUDteimosinhaBolao
        '
        Me.NUDteimosinhaBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinhaBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDteimosinhaBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDteimosinhaBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDteimosinhaBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDteimosinhaBolao.Name = "NUDteimosinhaBolao"
        Me.NUDteimosinhaBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDteimosinhaBolao.TabIndex = 3
        Me.NUDteimosinhaBolao.Value = New Decimal(New Integer() {408, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(289, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Distância entre as linhas"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(289, 328)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(157, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Distância linha números do jogo"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(289, 387)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 13)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Distância linha teimosinha"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(289, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(188, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Distância segundo grupos de números"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(289, 213)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 13)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Distância entre as colunas"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(289, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(173, 13)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Distância primeira linha de números"
        '
        'RBAtivarVolanteBolao
        '
        Me.RBAtivarVolanteBolao.AutoSize = True
        Me.RBAtivarVolanteBolao.Checked = True
        Me.RBAtivarVolanteBolao.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteBolao.Location = New System.Drawing.Point(312, 13)
        Me.RBAtivarVolanteBolao.Name = "RBAtivarVolanteBolao"
        Me.RBAtivarVolanteBolao.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteBolao.TabIndex = 37
        Me.RBAtivarVolanteBolao.TabStop = True
        Me.RBAtivarVolanteBolao.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteBolao.UseVisualStyleBackColor = True
        '
        'PanelVolanteBolao
        '
        Me.PanelVolanteBolao.BackgroundImage = My.Resources.Resources.VolLotofacilBolao
        Me.PanelVolanteBolao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolanteBolao.Controls.Add(Me.Label14)
        Me.PanelVolanteBolao.Controls.Add(Me.PbTraColonneBolao)
    End Sub
End Class
