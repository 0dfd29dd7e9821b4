Partial Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TabPageVolanteCom As System.Windows.Forms.TabPage
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirPapelA4))
        Me.RBAtivarVolanteCom = New System.Windows.Forms.RadioButton()
        Me.PanelRBteimosinhaBolao = New System.Windows.Forms.Panel()
        Me.RB9concursosCom = New System.Windows.Forms.RadioButton()
        Me.RB12concursosCom = New System.Windows.Forms.RadioButton()
        Me.RB6concursosCom = New System.Windows.Forms.RadioButton()
        Me.RB3ConcursosCom = New System.Windows.Forms.RadioButton()
        Me.CBattivaTeimosinhaCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirApostasCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumApostasCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNomeJogoCom = New System.Windows.Forms.CheckBox()
        Me.CbImprimirCabecalhoCom = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RbVolantesFolhaA4_1 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4_4 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4_2 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4_3 = New System.Windows.Forms.RadioButton()
        Me.PbVolanteCom = New System.Windows.Forms.PictureBox()
        Me.PanelOmbraVolanteComumA4 = New System.Windows.Forms.Panel()
        Me.MenuP = New System.Windows.Forms.MenuStrip()
        Me.MenuP_Imprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Proprieta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Test = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuP_Imprimir_Visualizar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_SalvarMedidas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_SalvarMedidas_Salvar = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageVolanteInd = New System.Windows.Forms.TabPage()
        Me.PanelBolaoInd2 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.NUDcotasBolaoInd = New System.Windows.Forms.NumericUpDown()
        Me.CbAtivarBolaoInd = New System.Windows.Forms.CheckBox()
        Me.CbMarcasVermelhasInd = New System.Windows.Forms.CheckBox()
        Me.CbAtivar1VInd = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.RbVolantesFolhaA4Ind_1 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4Ind_4 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4Ind_2 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA4Ind_3 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.NudLinhaApostasEmNumerosInd = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.CbImprimirApostasEmNumerosInd = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.NudLinhaNumerosApostasInd = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CbImprimirNumApostasInd = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.NudLInhaNomeFechamentoInd = New System.Windows.Forms.NumericUpDown()
        Me.CbImprimirNomeJogoInd = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CbImprimirNumeroVolanteInd = New System.Windows.Forms.CheckBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.NudLinhaNumeroDoVolanteInd = New System.Windows.Forms.NumericUpDown()
        Me.NudEsquerdaInd = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.NudEspacoVerticalInd = New System.Windows.Forms.NumericUpDown()
        Me.NudEspacoHorizontalInd = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.NudTopoInd = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.RBAtivarVolanteInd = New System.Windows.Forms.RadioButton()
        Me.PbVolanteInd = New System.Windows.Forms.PictureBox()
        Me.PanelOmbraVolanteInd = New System.Windows.Forms.Panel()
        Me.TabPageVolante3A = New System.Windows.Forms.TabPage()
        Me.CbMarcasVermelhas3A = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.NudLinhaApostasEmNumeros3A = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CbImprimirApostasEmNumeros3A = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.NudLinhaNumerosApostas3A = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CbImprimirNumApostas3A = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NudLInhaNomeFechamento3A = New System.Windows.Forms.NumericUpDown()
        Me.CbImprimirNomeJogo3A = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CbImprimirNumeroVolante3A = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NudLinhaNumeroDoVolante3A = New System.Windows.Forms.NumericUpDown()
        Me.CbAtivar1V3A = New System.Windows.Forms.CheckBox()
        Me.NudEsquerda3A = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NudEspacoVertical3A = New System.Windows.Forms.NumericUpDown()
        Me.NudEspacoHorizontal3A = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.NudTopo3A = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PanelBolao3A2 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NUDcotasBolao3A = New System.Windows.Forms.NumericUpDown()
        Me.PanelRBteimosinha3A = New System.Windows.Forms.Panel()
        Me.RB9concursos3A = New System.Windows.Forms.RadioButton()
        Me.RB12concursos3A = New System.Windows.Forms.RadioButton()
        Me.RB6concursos3A = New System.Windows.Forms.RadioButton()
        Me.RB3Concursos3A = New System.Windows.Forms.RadioButton()
        Me.CbAtivarBolao3A = New System.Windows.Forms.CheckBox()
        Me.CBattivaTeimosinha3A = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RbVolantesFolhaA43A_1 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA43A_4 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA43A_2 = New System.Windows.Forms.RadioButton()
        Me.RbVolantesFolhaA43A_3 = New System.Windows.Forms.RadioButton()
        Me.RBAtivarVolante3A = New System.Windows.Forms.RadioButton()
        Me.PbVolante3A = New System.Windows.Forms.PictureBox()
        Me.PanelOmbraVolante3A = New System.Windows.Forms.Panel()
        Me.NUDprimaColonna = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NUDprimaRiga = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NUDtraRighe = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NUDtraColonne = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NUDsecondoGruppo = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NUDnumJogo = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NUDteimosinha = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NUDnomeSite = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NUDnomeJogo = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NUDtesto = New System.Windows.Forms.NumericUpDown()
        Me.PrintPreviewDialogA4 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocumentTestA4 = New System.Drawing.Printing.PrintDocument()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NUDmarcaDezenasW = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NUDmarcaDezenasH = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NUDmarcaPiccolaW = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NUDmarcaPiccolaH = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NUDrifTop = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NUDrifSx = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifH = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifP = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NUDsurpresinha = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NUDcotas1 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NUDcotas2 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NUDspostaMarca = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NUDmarcaRifW = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NUDaposta2 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NUDaposta1 = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.NUDsecondaRigaDiNumeri = New System.Windows.Forms.NumericUpDown()
        Me.PrintDialogA4 = New System.Windows.Forms.PrintDialog()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NUDlunghezzaRigaInAlto = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.NUDdistanzaDalBordo = New System.Windows.Forms.NumericUpDown()
        Me.PrintDocumentSistemaA4 = New System.Drawing.Printing.PrintDocument()
        Me.CbVediVolante = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.NUDterzoGruppo = New System.Windows.Forms.NumericUpDown()
        TabPageVolanteCom = New System.Windows.Forms.TabPage()
        TabPageVolanteCom.SuspendLayout()
        Me.PanelRBteimosinhaBolao.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PbVolanteCom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuP.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageVolanteInd.SuspendLayout()
        Me.PanelBolaoInd2.SuspendLayout()
        CType(Me.NUDcotasBolaoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.NudLinhaApostasEmNumerosInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.NudLinhaNumerosApostasInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.NudLInhaNomeFechamentoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.NudLinhaNumeroDoVolanteInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudEsquerdaInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudEspacoVerticalInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudEspacoHorizontalInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudTopoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbVolanteInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageVolante3A.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NudLinhaApostasEmNumeros3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NudLinhaNumerosApostas3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.NudLInhaNomeFechamento3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.NudLinhaNumeroDoVolante3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudEsquerda3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudEspacoVertical3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudEspacoHorizontal3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudTopo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolao3A2.SuspendLayout()
        CType(Me.NUDcotasBolao3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRBteimosinha3A.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PbVolante3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDprimaColonna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDprimaRiga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDtraRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDtraColonne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsecondoGruppo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDnumJogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDteimosinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDnomeSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDnomeJogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDtesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaDezenasW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaDezenasH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaPiccolaW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaPiccolaH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDrifTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDrifSx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsurpresinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcotas1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDcotas2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDspostaMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmarcaRifW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDaposta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDaposta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsecondaRigaDiNumeri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDlunghezzaRigaInAlto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDdistanzaDalBordo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDterzoGruppo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'TabPageVolanteCom
        TabPageVolanteCom.Controls.Add(Me.RBAtivarVolanteCom)
        TabPageVolanteCom.Controls.Add(Me.PanelRBteimosinhaBolao)
        TabPageVolanteCom.Controls.Add(Me.CBattivaTeimosinhaCom)
        TabPageVolanteCom.Controls.Add(Me.CbImprimirApostasCom)
        TabPageVolanteCom.Controls.Add(Me.CbImprimirNumApostasCom)
        TabPageVolanteCom.Controls.Add(Me.CbImprimirNomeJogoCom)
        TabPageVolanteCom.Controls.Add(Me.CbImprimirCabecalhoCom)
        TabPageVolanteCom.Controls.Add(Me.Label2)
        TabPageVolanteCom.Controls.Add(Me.Panel1)
        TabPageVolanteCom.Controls.Add(Me.PbVolanteCom)
        TabPageVolanteCom.Controls.Add(Me.PanelOmbraVolanteComumA4)
        TabPageVolanteCom.Location = New System.Drawing.Point(4, 22)
        TabPageVolanteCom.Name = "TabPageVolanteCom"
        TabPageVolanteCom.Padding = New System.Windows.Forms.Padding(3)
        TabPageVolanteCom.Size = New System.Drawing.Size(804, 455)
        TabPageVolanteCom.TabIndex = 0
        TabPageVolanteCom.Text = "Volantes 2 Apostas"
        TabPageVolanteCom.UseVisualStyleBackColor = True
        'RBAtivarVolanteCom
        Me.RBAtivarVolanteCom.AutoSize = True
        Me.RBAtivarVolanteCom.Checked = True
        Me.RBAtivarVolanteCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteCom.Location = New System.Drawing.Point(409, 8)
        Me.RBAtivarVolanteCom.Name = "RBAtivarVolanteCom"
        Me.RBAtivarVolanteCom.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteCom.TabIndex = 38
        Me.RBAtivarVolanteCom.TabStop = True
        Me.RBAtivarVolanteCom.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteCom.UseVisualStyleBackColor = True
        'PanelRBteimosinhaBolao
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB9concursosCom)
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB12concursosCom)
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB6concursosCom)
        Me.PanelRBteimosinhaBolao.Controls.Add(Me.RB3ConcursosCom)
        Me.PanelRBteimosinhaBolao.Enabled = False
        Me.PanelRBteimosinhaBolao.Location = New System.Drawing.Point(440, 315)
        Me.PanelRBteimosinhaBolao.Name = "PanelRBteimosinhaBolao"
        Me.PanelRBteimosinhaBolao.Size = New System.Drawing.Size(114, 102)
        Me.PanelRBteimosinhaBolao.TabIndex = 4
        'RB9concursosCom
        Me.RB9concursosCom.AutoSize = True
        Me.RB9concursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB9concursosCom.Location = New System.Drawing.Point(3, 52)
        Me.RB9concursosCom.Name = "RB9concursosCom"
        Me.RB9concursosCom.Size = New System.Drawing.Size(83, 17)
        Me.RB9concursosCom.TabIndex = 5
        Me.RB9concursosCom.Text = "9 concursos"
        Me.RB9concursosCom.UseVisualStyleBackColor = True
        'RB12concursosCom
        Me.RB12concursosCom.AutoSize = True
        Me.RB12concursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB12concursosCom.Location = New System.Drawing.Point(3, 77)
        Me.RB12concursosCom.Name = "RB12concursosCom"
        Me.RB12concursosCom.Size = New System.Drawing.Size(89, 17)
        Me.RB12concursosCom.TabIndex = 4
        Me.RB12concursosCom.Text = "12 concursos"
        Me.RB12concursosCom.UseVisualStyleBackColor = True
        'RB6concursosCom
        Me.RB6concursosCom.AutoSize = True
        Me.RB6concursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB6concursosCom.Location = New System.Drawing.Point(3, 29)
        Me.RB6concursosCom.Name = "RB6concursosCom"
        Me.RB6concursosCom.Size = New System.Drawing.Size(83, 17)
        Me.RB6concursosCom.TabIndex = 2
        Me.RB6concursosCom.Text = "6 concursos"
        Me.RB6concursosCom.UseVisualStyleBackColor = True
        'RB3ConcursosCom
        Me.RB3ConcursosCom.AutoSize = True
        Me.RB3ConcursosCom.Checked = True
        Me.RB3ConcursosCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB3ConcursosCom.Location = New System.Drawing.Point(3, 5)
        Me.RB3ConcursosCom.Name = "RB3ConcursosCom"
        Me.RB3ConcursosCom.Size = New System.Drawing.Size(83, 17)
        Me.RB3ConcursosCom.TabIndex = 1
        Me.RB3ConcursosCom.TabStop = True
        Me.RB3ConcursosCom.Text = "3 concursos"
        Me.RB3ConcursosCom.UseVisualStyleBackColor = True
        'CBattivaTeimosinhaCom
        Me.CBattivaTeimosinhaCom.AutoSize = True
        Me.CBattivaTeimosinhaCom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBattivaTeimosinhaCom.Location = New System.Drawing.Point(440, 292)
        Me.CBattivaTeimosinhaCom.Name = "CBattivaTeimosinhaCom"
        Me.CBattivaTeimosinhaCom.Size = New System.Drawing.Size(114, 17)
        Me.CBattivaTeimosinhaCom.TabIndex = 0
        Me.CBattivaTeimosinhaCom.Text = "Imprimir teimosinha"
        Me.CBattivaTeimosinhaCom.UseVisualStyleBackColor = True
        'CbImprimirApostasCom
        Me.CbImprimirApostasCom.AutoSize = True
        Me.CbImprimirApostasCom.Checked = True
        Me.CbImprimirApostasCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirApostasCom.Location = New System.Drawing.Point(440, 245)
        Me.CbImprimirApostasCom.Name = "CbImprimirApostasCom"
        Me.CbImprimirApostasCom.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirApostasCom.TabIndex = 11
        Me.CbImprimirApostasCom.Text = "Imprimir apostas em números"
        Me.CbImprimirApostasCom.UseVisualStyleBackColor = True
        'CbImprimirNumApostasCom
        Me.CbImprimirNumApostasCom.AutoSize = True
        Me.CbImprimirNumApostasCom.Checked = True
        Me.CbImprimirNumApostasCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumApostasCom.Location = New System.Drawing.Point(440, 217)
        Me.CbImprimirNumApostasCom.Name = "CbImprimirNumApostasCom"
        Me.CbImprimirNumApostasCom.Size = New System.Drawing.Size(178, 17)
        Me.CbImprimirNumApostasCom.TabIndex = 9
        Me.CbImprimirNumApostasCom.Text = "Imprimir os números das apostas"
        Me.CbImprimirNumApostasCom.UseVisualStyleBackColor = True
        'CbImprimirNomeJogoCom
        Me.CbImprimirNomeJogoCom.AutoSize = True
        Me.CbImprimirNomeJogoCom.Checked = True
        Me.CbImprimirNomeJogoCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoCom.Location = New System.Drawing.Point(440, 185)
        Me.CbImprimirNomeJogoCom.Name = "CbImprimirNomeJogoCom"
        Me.CbImprimirNomeJogoCom.Size = New System.Drawing.Size(173, 17)
        Me.CbImprimirNomeJogoCom.TabIndex = 8
        Me.CbImprimirNomeJogoCom.Text = "Imprimir o nome do fechamento"
        Me.CbImprimirNomeJogoCom.UseVisualStyleBackColor = True
        'CbImprimirCabecalhoCom
        Me.CbImprimirCabecalhoCom.AutoSize = True
        Me.CbImprimirCabecalhoCom.Checked = True
        Me.CbImprimirCabecalhoCom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirCabecalhoCom.Location = New System.Drawing.Point(440, 153)
        Me.CbImprimirCabecalhoCom.Name = "CbImprimirCabecalhoCom"
        Me.CbImprimirCabecalhoCom.Size = New System.Drawing.Size(185, 17)
        Me.CbImprimirCabecalhoCom.TabIndex = 7
        Me.CbImprimirCabecalhoCom.Text = "Imprimir cabeçalho ""LOTOFÁCIL"""
        Me.CbImprimirCabecalhoCom.UseVisualStyleBackColor = True
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(443, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Volantes por folha"
        'Panel1
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_1)
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_4)
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_2)
        Me.Panel1.Controls.Add(Me.RbVolantesFolhaA4_3)
        Me.Panel1.Location = New System.Drawing.Point(443, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(112, 53)
        Me.Panel1.TabIndex = 5
        'RbVolantesFolhaA4_1
        Me.RbVolantesFolhaA4_1.AutoSize = True
        Me.RbVolantesFolhaA4_1.Location = New System.Drawing.Point(5, 6)
        Me.RbVolantesFolhaA4_1.Name = "RbVolantesFolhaA4_1"
        Me.RbVolantesFolhaA4_1.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_1.TabIndex = 0
        Me.RbVolantesFolhaA4_1.Text = "1"
        Me.RbVolantesFolhaA4_1.UseVisualStyleBackColor = True
        'RbVolantesFolhaA4_4
        Me.RbVolantesFolhaA4_4.AutoSize = True
        Me.RbVolantesFolhaA4_4.Checked = True
        Me.RbVolantesFolhaA4_4.Location = New System.Drawing.Point(61, 31)
        Me.RbVolantesFolhaA4_4.Name = "RbVolantesFolhaA4_4"
        Me.RbVolantesFolhaA4_4.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_4.TabIndex = 3
        Me.RbVolantesFolhaA4_4.TabStop = True
        Me.RbVolantesFolhaA4_4.Text = "4"
        Me.RbVolantesFolhaA4_4.UseVisualStyleBackColor = True
        'RbVolantesFolhaA4_2
        Me.RbVolantesFolhaA4_2.AutoSize = True
        Me.RbVolantesFolhaA4_2.Location = New System.Drawing.Point(5, 29)
        Me.RbVolantesFolhaA4_2.Name = "RbVolantesFolhaA4_2"
        Me.RbVolantesFolhaA4_2.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_2.TabIndex = 1
        Me.RbVolantesFolhaA4_2.Text = "2"
        Me.RbVolantesFolhaA4_2.UseVisualStyleBackColor = True
        'RbVolantesFolhaA4_3
        Me.RbVolantesFolhaA4_3.AutoSize = True
        Me.RbVolantesFolhaA4_3.Location = New System.Drawing.Point(61, 6)
        Me.RbVolantesFolhaA4_3.Name = "RbVolantesFolhaA4_3"
        Me.RbVolantesFolhaA4_3.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4_3.TabIndex = 2
        Me.RbVolantesFolhaA4_3.Text = "3"
        Me.RbVolantesFolhaA4_3.UseVisualStyleBackColor = True
        'PbVolanteCom
        Me.PbVolanteCom.BackColor = System.Drawing.Color.White
        Me.PbVolanteCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbVolanteCom.Location = New System.Drawing.Point(20, 15)
        Me.PbVolanteCom.Name = "PbVolanteCom"
        Me.PbVolanteCom.Size = New System.Drawing.Size(210, 297)
        Me.PbVolanteCom.TabIndex = 0
        Me.PbVolanteCom.TabStop = False
        'PanelOmbraVolanteComumA4
        Me.PanelOmbraVolanteComumA4.BackColor = System.Drawing.Color.DarkGray
        Me.PanelOmbraVolanteComumA4.Location = New System.Drawing.Point(25, 20)
        Me.PanelOmbraVolanteComumA4.Name = "PanelOmbraVolanteComumA4"
        Me.PanelOmbraVolanteComumA4.Size = New System.Drawing.Size(210, 297)
        Me.PanelOmbraVolanteComumA4.TabIndex = 1
        'MenuP
        Me.MenuP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_SalvarMedidas, Me.MenuP_Imprimir})
        Me.MenuP.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuP.Location = New System.Drawing.Point(0, 0)
        Me.MenuP.Name = "MenuP"
        Me.MenuP.Size = New System.Drawing.Size(849, 24)
        Me.MenuP.TabIndex = 3
        Me.MenuP.Text = "MenuStrip1"
        'MenuP_Imprimir
        Me.MenuP_Imprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir_Proprieta, Me.MenuP_Imprimir_Test, Me.MenuP_Imprimir_Sep1, Me.MenuP_Imprimir_Visualizar})
        Me.MenuP_Imprimir.Name = "MenuP_Imprimir"
        Me.MenuP_Imprimir.Size = New System.Drawing.Size(65, 20)
        Me.MenuP_Imprimir.Text = "Imprimir"
        'MenuP_Imprimir_Proprieta
        Me.MenuP_Imprimir_Proprieta.Name = "MenuP_Imprimir_Proprieta"
        Me.MenuP_Imprimir_Proprieta.Size = New System.Drawing.Size(226, 22)
        Me.MenuP_Imprimir_Proprieta.Text = "Imprimir fechamento"
        'MenuP_Imprimir_Test
        Me.MenuP_Imprimir_Test.Name = "MenuP_Imprimir_Test"
        Me.MenuP_Imprimir_Test.Size = New System.Drawing.Size(226, 22)
        Me.MenuP_Imprimir_Test.Text = "Imprimir página de teste"
        'MenuP_Imprimir_Sep1
        Me.MenuP_Imprimir_Sep1.Name = "MenuP_Imprimir_Sep1"
        Me.MenuP_Imprimir_Sep1.Size = New System.Drawing.Size(223, 6)
        'MenuP_Imprimir_Visualizar
        Me.MenuP_Imprimir_Visualizar.Checked = True
        Me.MenuP_Imprimir_Visualizar.CheckOnClick = True
        Me.MenuP_Imprimir_Visualizar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuP_Imprimir_Visualizar.Name = "MenuP_Imprimir_Visualizar"
        Me.MenuP_Imprimir_Visualizar.Size = New System.Drawing.Size(226, 22)
        Me.MenuP_Imprimir_Visualizar.Text = "visualizar a impressão na tela"
        'MenuP_SalvarMedidas
        Me.MenuP_SalvarMedidas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_SalvarMedidas_Salvar})
        Me.MenuP_SalvarMedidas.Name = "MenuP_SalvarMedidas"
        Me.MenuP_SalvarMedidas.Size = New System.Drawing.Size(98, 20)
        Me.MenuP_SalvarMedidas.Text = "Salvar medidas"
        'MenuP_SalvarMedidas_Salvar
        Me.MenuP_SalvarMedidas_Salvar.Name = "MenuP_SalvarMedidas_Salvar"
        Me.MenuP_SalvarMedidas_Salvar.Size = New System.Drawing.Size(105, 22)
        Me.MenuP_SalvarMedidas_Salvar.Text = "Salvar"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.ButtonFechar)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(824, 518)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        'ButtonFechar
        Me.ButtonFechar.Location = New System.Drawing.Point(739, 17)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 6
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        'TabControl1
        Me.TabControl1.Controls.Add(TabPageVolanteCom)
        Me.TabControl1.Controls.Add(Me.TabPageVolanteInd)
        Me.TabControl1.Controls.Add(Me.TabPageVolante3A)
        Me.TabControl1.Location = New System.Drawing.Point(6, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(812, 481)
        Me.TabControl1.TabIndex = 7
        'TabPageVolanteInd
        Me.TabPageVolanteInd.Controls.Add(Me.PanelBolaoInd2)
        Me.TabPageVolanteInd.Controls.Add(Me.CbAtivarBolaoInd)
        Me.TabPageVolanteInd.Controls.Add(Me.CbMarcasVermelhasInd)
        Me.TabPageVolanteInd.Controls.Add(Me.CbAtivar1VInd)
        Me.TabPageVolanteInd.Controls.Add(Me.Label49)
        Me.TabPageVolanteInd.Controls.Add(Me.Panel11)
        Me.TabPageVolanteInd.Controls.Add(Me.Panel10)
        Me.TabPageVolanteInd.Controls.Add(Me.Panel9)
        Me.TabPageVolanteInd.Controls.Add(Me.Panel8)
        Me.TabPageVolanteInd.Controls.Add(Me.Panel7)
        Me.TabPageVolanteInd.Controls.Add(Me.NudEsquerdaInd)
        Me.TabPageVolanteInd.Controls.Add(Me.Label41)
        Me.TabPageVolanteInd.Controls.Add(Me.NudEspacoVerticalInd)
        Me.TabPageVolanteInd.Controls.Add(Me.NudEspacoHorizontalInd)
        Me.TabPageVolanteInd.Controls.Add(Me.Label42)
        Me.TabPageVolanteInd.Controls.Add(Me.Label43)
        Me.TabPageVolanteInd.Controls.Add(Me.NudTopoInd)
        Me.TabPageVolanteInd.Controls.Add(Me.Label44)
        Me.TabPageVolanteInd.Controls.Add(Me.RBAtivarVolanteInd)
        Me.TabPageVolanteInd.Controls.Add(Me.PbVolanteInd)
        Me.TabPageVolanteInd.Controls.Add(Me.PanelOmbraVolanteInd)
        Me.TabPageVolanteInd.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolanteInd.Name = "TabPageVolanteInd"
        Me.TabPageVolanteInd.Size = New System.Drawing.Size(804, 455)
        Me.TabPageVolanteInd.TabIndex = 2
        Me.TabPageVolanteInd.Text = "Volante da Indipendencia"
        Me.TabPageVolanteInd.UseVisualStyleBackColor = True
        'PanelBolaoInd2
        Me.PanelBolaoInd2.Controls.Add(Me.Label50)
        Me.PanelBolaoInd2.Controls.Add(Me.NUDcotasBolaoInd)
        Me.PanelBolaoInd2.Enabled = False
        Me.PanelBolaoInd2.Location = New System.Drawing.Point(628, 198)
        Me.PanelBolaoInd2.Name = "PanelBolaoInd2"
        Me.PanelBolaoInd2.Size = New System.Drawing.Size(118, 43)
        Me.PanelBolaoInd2.TabIndex = 84
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(5, 6)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "Cotas"
        'NUDcotasBolaoInd
        Me.NUDcotasBolaoInd.Location = New System.Drawing.Point(48, 4)
        Me.NUDcotasBolaoInd.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDcotasBolaoInd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDcotasBolaoInd.Name = "NUDcotasBolaoInd"
        Me.NUDcotasBolaoInd.Size = New System.Drawing.Size(56, 20)
        Me.NUDcotasBolaoInd.TabIndex = 2
        Me.NUDcotasBolaoInd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'CbAtivarBolaoInd
        Me.CbAtivarBolaoInd.AutoSize = True
        Me.CbAtivarBolaoInd.Location = New System.Drawing.Point(636, 175)
        Me.CbAtivarBolaoInd.Name = "CbAtivarBolaoInd"
        Me.CbAtivarBolaoInd.Size = New System.Drawing.Size(90, 17)
        Me.CbAtivarBolaoInd.TabIndex = 83
        Me.CbAtivarBolaoInd.Text = "Imprimir bolão"
        Me.CbAtivarBolaoInd.UseVisualStyleBackColor = True
        'CbMarcasVermelhasInd
        Me.CbMarcasVermelhasInd.AutoSize = True
        Me.CbMarcasVermelhasInd.Checked = True
        Me.CbMarcasVermelhasInd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbMarcasVermelhasInd.Location = New System.Drawing.Point(636, 126)
        Me.CbMarcasVermelhasInd.Name = "CbMarcasVermelhasInd"
        Me.CbMarcasVermelhasInd.Size = New System.Drawing.Size(151, 17)
        Me.CbMarcasVermelhasInd.TabIndex = 82
        Me.CbMarcasVermelhasInd.Text = "Marcação vermelha inteira"
        Me.CbMarcasVermelhasInd.UseVisualStyleBackColor = True
        'CbAtivar1VInd
        Me.CbAtivar1VInd.Location = New System.Drawing.Point(636, 83)
        Me.CbAtivar1VInd.Name = "CbAtivar1VInd"
        Me.CbAtivar1VInd.Size = New System.Drawing.Size(156, 35)
        Me.CbAtivar1VInd.TabIndex = 79
        Me.CbAtivar1VInd.Text = "Ativar impressão em papel tamanho volante"
        Me.CbAtivar1VInd.UseVisualStyleBackColor = True
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(638, 31)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(92, 13)
        Me.Label49.TabIndex = 81
        Me.Label49.Text = "Volantes por folha"
        'Panel11
        Me.Panel11.Controls.Add(Me.RbVolantesFolhaA4Ind_1)
        Me.Panel11.Controls.Add(Me.RbVolantesFolhaA4Ind_4)
        Me.Panel11.Controls.Add(Me.RbVolantesFolhaA4Ind_2)
        Me.Panel11.Controls.Add(Me.RbVolantesFolhaA4Ind_3)
        Me.Panel11.Location = New System.Drawing.Point(636, 47)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(152, 28)
        Me.Panel11.TabIndex = 80
        'RbVolantesFolhaA4Ind_1
        Me.RbVolantesFolhaA4Ind_1.AutoSize = True
        Me.RbVolantesFolhaA4Ind_1.Location = New System.Drawing.Point(5, 6)
        Me.RbVolantesFolhaA4Ind_1.Name = "RbVolantesFolhaA4Ind_1"
        Me.RbVolantesFolhaA4Ind_1.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Ind_1.TabIndex = 0
        Me.RbVolantesFolhaA4Ind_1.Text = "1"
        Me.RbVolantesFolhaA4Ind_1.UseVisualStyleBackColor = True
        'RbVolantesFolhaA4Ind_4
        Me.RbVolantesFolhaA4Ind_4.AutoSize = True
        Me.RbVolantesFolhaA4Ind_4.Checked = True
        Me.RbVolantesFolhaA4Ind_4.Location = New System.Drawing.Point(116, 6)
        Me.RbVolantesFolhaA4Ind_4.Name = "RbVolantesFolhaA4Ind_4"
        Me.RbVolantesFolhaA4Ind_4.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Ind_4.TabIndex = 3
        Me.RbVolantesFolhaA4Ind_4.TabStop = True
        Me.RbVolantesFolhaA4Ind_4.Text = "4"
        Me.RbVolantesFolhaA4Ind_4.UseVisualStyleBackColor = True
        'RbVolantesFolhaA4Ind_2
        Me.RbVolantesFolhaA4Ind_2.AutoSize = True
        Me.RbVolantesFolhaA4Ind_2.Location = New System.Drawing.Point(42, 6)
        Me.RbVolantesFolhaA4Ind_2.Name = "RbVolantesFolhaA4Ind_2"
        Me.RbVolantesFolhaA4Ind_2.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Ind_2.TabIndex = 1
        Me.RbVolantesFolhaA4Ind_2.Text = "2"
        Me.RbVolantesFolhaA4Ind_2.UseVisualStyleBackColor = True
        'RbVolantesFolhaA4Ind_3
        Me.RbVolantesFolhaA4Ind_3.AutoSize = True
        Me.RbVolantesFolhaA4Ind_3.Location = New System.Drawing.Point(79, 6)
        Me.RbVolantesFolhaA4Ind_3.Name = "RbVolantesFolhaA4Ind_3"
        Me.RbVolantesFolhaA4Ind_3.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA4Ind_3.TabIndex = 2
        Me.RbVolantesFolhaA4Ind_3.Text = "3"
        Me.RbVolantesFolhaA4Ind_3.UseVisualStyleBackColor = True
        'Panel10
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.Controls.Add(Me.NudLinhaApostasEmNumerosInd)
        Me.Panel10.Controls.Add(Me.Label48)
        Me.Panel10.Controls.Add(Me.CbImprimirApostasEmNumerosInd)
        Me.Panel10.Location = New System.Drawing.Point(373, 359)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(200, 60)
        Me.Panel10.TabIndex = 78
        'NudLinhaApostasEmNumerosInd
        Me.NudLinhaApostasEmNumerosInd.DecimalPlaces = 1
        Me.NudLinhaApostasEmNumerosInd.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLinhaApostasEmNumerosInd.Location = New System.Drawing.Point(66, 35)
        Me.NudLinhaApostasEmNumerosInd.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLinhaApostasEmNumerosInd.Name = "NudLinhaApostasEmNumerosInd"
        Me.NudLinhaApostasEmNumerosInd.Size = New System.Drawing.Size(72, 20)
        Me.NudLinhaApostasEmNumerosInd.TabIndex = 72
        Me.NudLinhaApostasEmNumerosInd.Value = New Decimal(New Integer() {127, 0, 0, 0})
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 39)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(45, 13)
        Me.Label48.TabIndex = 71
        Me.Label48.Text = "Posição"
        'CbImprimirApostasEmNumerosInd
        Me.CbImprimirApostasEmNumerosInd.AutoSize = True
        Me.CbImprimirApostasEmNumerosInd.Checked = True
        Me.CbImprimirApostasEmNumerosInd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirApostasEmNumerosInd.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirApostasEmNumerosInd.Name = "CbImprimirApostasEmNumerosInd"
        Me.CbImprimirApostasEmNumerosInd.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirApostasEmNumerosInd.TabIndex = 45
        Me.CbImprimirApostasEmNumerosInd.Text = "Imprimir apostas em números"
        Me.CbImprimirApostasEmNumerosInd.UseVisualStyleBackColor = True
        'Panel9
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.NudLinhaNumerosApostasInd)
        Me.Panel9.Controls.Add(Me.Label47)
        Me.Panel9.Controls.Add(Me.CbImprimirNumApostasInd)
        Me.Panel9.Location = New System.Drawing.Point(373, 288)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(200, 60)
        Me.Panel9.TabIndex = 77
        'NudLinhaNumerosApostasInd
        Me.NudLinhaNumerosApostasInd.DecimalPlaces = 1
        Me.NudLinhaNumerosApostasInd.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLinhaNumerosApostasInd.Location = New System.Drawing.Point(66, 35)
        Me.NudLinhaNumerosApostasInd.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLinhaNumerosApostasInd.Name = "NudLinhaNumerosApostasInd"
        Me.NudLinhaNumerosApostasInd.Size = New System.Drawing.Size(72, 20)
        Me.NudLinhaNumerosApostasInd.TabIndex = 71
        Me.NudLinhaNumerosApostasInd.Value = New Decimal(New Integer() {127, 0, 0, 0})
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(10, 39)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(45, 13)
        Me.Label47.TabIndex = 70
        Me.Label47.Text = "Posição"
        'CbImprimirNumApostasInd
        Me.CbImprimirNumApostasInd.AutoSize = True
        Me.CbImprimirNumApostasInd.Checked = True
        Me.CbImprimirNumApostasInd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumApostasInd.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirNumApostasInd.Name = "CbImprimirNumApostasInd"
        Me.CbImprimirNumApostasInd.Size = New System.Drawing.Size(178, 17)
        Me.CbImprimirNumApostasInd.TabIndex = 44
        Me.CbImprimirNumApostasInd.Text = "Imprimir os números das apostas"
        Me.CbImprimirNumApostasInd.UseVisualStyleBackColor = True
        'Panel8
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.Label46)
        Me.Panel8.Controls.Add(Me.NudLInhaNomeFechamentoInd)
        Me.Panel8.Controls.Add(Me.CbImprimirNomeJogoInd)
        Me.Panel8.Location = New System.Drawing.Point(373, 216)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(200, 60)
        Me.Panel8.TabIndex = 76
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 39)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(45, 13)
        Me.Label46.TabIndex = 69
        Me.Label46.Text = "Posição"
        'NudLInhaNomeFechamentoInd
        Me.NudLInhaNomeFechamentoInd.DecimalPlaces = 1
        Me.NudLInhaNomeFechamentoInd.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLInhaNomeFechamentoInd.Location = New System.Drawing.Point(66, 35)
        Me.NudLInhaNomeFechamentoInd.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLInhaNomeFechamentoInd.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.NudLInhaNomeFechamentoInd.Name = "NudLInhaNomeFechamentoInd"
        Me.NudLInhaNomeFechamentoInd.Size = New System.Drawing.Size(72, 20)
        Me.NudLInhaNomeFechamentoInd.TabIndex = 68
        Me.NudLInhaNomeFechamentoInd.Value = New Decimal(New Integer() {6, 0, 0, 0})
        'CbImprimirNomeJogoInd
        Me.CbImprimirNomeJogoInd.AutoSize = True
        Me.CbImprimirNomeJogoInd.Checked = True
        Me.CbImprimirNomeJogoInd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoInd.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirNomeJogoInd.Name = "CbImprimirNomeJogoInd"
        Me.CbImprimirNomeJogoInd.Size = New System.Drawing.Size(173, 17)
        Me.CbImprimirNomeJogoInd.TabIndex = 43
        Me.CbImprimirNomeJogoInd.Text = "Imprimir o nome do fechamento"
        Me.CbImprimirNomeJogoInd.UseVisualStyleBackColor = True
        'Panel7
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.CbImprimirNumeroVolanteInd)
        Me.Panel7.Controls.Add(Me.Label45)
        Me.Panel7.Controls.Add(Me.NudLinhaNumeroDoVolanteInd)
        Me.Panel7.Location = New System.Drawing.Point(373, 145)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(200, 60)
        Me.Panel7.TabIndex = 75
        'CbImprimirNumeroVolanteInd
        Me.CbImprimirNumeroVolanteInd.AutoSize = True
        Me.CbImprimirNumeroVolanteInd.Checked = True
        Me.CbImprimirNumeroVolanteInd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumeroVolanteInd.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirNumeroVolanteInd.Name = "CbImprimirNumeroVolanteInd"
        Me.CbImprimirNumeroVolanteInd.Size = New System.Drawing.Size(152, 17)
        Me.CbImprimirNumeroVolanteInd.TabIndex = 42
        Me.CbImprimirNumeroVolanteInd.Text = "Imprimir número do volante"
        Me.CbImprimirNumeroVolanteInd.UseVisualStyleBackColor = True
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(10, 39)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(45, 13)
        Me.Label45.TabIndex = 68
        Me.Label45.Text = "Posição"
        'NudLinhaNumeroDoVolanteInd
        Me.NudLinhaNumeroDoVolanteInd.DecimalPlaces = 1
        Me.NudLinhaNumeroDoVolanteInd.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLinhaNumeroDoVolanteInd.Location = New System.Drawing.Point(66, 35)
        Me.NudLinhaNumeroDoVolanteInd.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLinhaNumeroDoVolanteInd.Name = "NudLinhaNumeroDoVolanteInd"
        Me.NudLinhaNumeroDoVolanteInd.Size = New System.Drawing.Size(72, 20)
        Me.NudLinhaNumeroDoVolanteInd.TabIndex = 67
        Me.NudLinhaNumeroDoVolanteInd.Value = New Decimal(New Integer() {3, 0, 0, 0})
        'NudEsquerdaInd
        Me.NudEsquerdaInd.DecimalPlaces = 1
        Me.NudEsquerdaInd.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NudEsquerdaInd.Location = New System.Drawing.Point(376, 100)
        Me.NudEsquerdaInd.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NudEsquerdaInd.Name = "NudEsquerdaInd"
        Me.NudEsquerdaInd.Size = New System.Drawing.Size(72, 20)
        Me.NudEsquerdaInd.TabIndex = 70
        Me.NudEsquerdaInd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(376, 84)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(52, 13)
        Me.Label41.TabIndex = 69
        Me.Label41.Text = "Esquerda"
        'NudEspacoVerticalInd
        Me.NudEspacoVerticalInd.DecimalPlaces = 2
        Me.NudEspacoVerticalInd.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudEspacoVerticalInd.Location = New System.Drawing.Point(480, 100)
        Me.NudEspacoVerticalInd.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.NudEspacoVerticalInd.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NudEspacoVerticalInd.Name = "NudEspacoVerticalInd"
        Me.NudEspacoVerticalInd.Size = New System.Drawing.Size(72, 20)
        Me.NudEspacoVerticalInd.TabIndex = 74
        Me.NudEspacoVerticalInd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'NudEspacoHorizontalInd
        Me.NudEspacoHorizontalInd.DecimalPlaces = 2
        Me.NudEspacoHorizontalInd.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudEspacoHorizontalInd.Location = New System.Drawing.Point(480, 55)
        Me.NudEspacoHorizontalInd.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.NudEspacoHorizontalInd.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NudEspacoHorizontalInd.Name = "NudEspacoHorizontalInd"
        Me.NudEspacoHorizontalInd.Size = New System.Drawing.Size(72, 20)
        Me.NudEspacoHorizontalInd.TabIndex = 73
        Me.NudEspacoHorizontalInd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(376, 39)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 13)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "Topo"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(480, 83)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(109, 13)
        Me.Label43.TabIndex = 72
        Me.Label43.Text = "Espaçamento vertical"
        'NudTopoInd
        Me.NudTopoInd.DecimalPlaces = 1
        Me.NudTopoInd.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudTopoInd.Location = New System.Drawing.Point(376, 55)
        Me.NudTopoInd.Name = "NudTopoInd"
        Me.NudTopoInd.Size = New System.Drawing.Size(72, 20)
        Me.NudTopoInd.TabIndex = 67
        Me.NudTopoInd.Value = New Decimal(New Integer() {65, 0, 0, 65536})
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(477, 39)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(120, 13)
        Me.Label44.TabIndex = 71
        Me.Label44.Text = "Espaçamento horizontal"
        'RBAtivarVolanteInd
        Me.RBAtivarVolanteInd.AutoSize = True
        Me.RBAtivarVolanteInd.Checked = True
        Me.RBAtivarVolanteInd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteInd.Location = New System.Drawing.Point(409, 8)
        Me.RBAtivarVolanteInd.Name = "RBAtivarVolanteInd"
        Me.RBAtivarVolanteInd.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteInd.TabIndex = 40
        Me.RBAtivarVolanteInd.TabStop = True
        Me.RBAtivarVolanteInd.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteInd.UseVisualStyleBackColor = True
        'PbVolanteInd
        Me.PbVolanteInd.BackColor = System.Drawing.Color.White
        Me.PbVolanteInd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbVolanteInd.Location = New System.Drawing.Point(20, 15)
        Me.PbVolanteInd.Name = "PbVolanteInd"
        Me.PbVolanteInd.Size = New System.Drawing.Size(294, 416)
        Me.PbVolanteInd.TabIndex = 5
        Me.PbVolanteInd.TabStop = False
        'PanelOmbraVolanteInd
        Me.PanelOmbraVolanteInd.BackColor = System.Drawing.Color.DarkGray
        Me.PanelOmbraVolanteInd.Location = New System.Drawing.Point(25, 20)
        Me.PanelOmbraVolanteInd.Name = "PanelOmbraVolanteInd"
        Me.PanelOmbraVolanteInd.Size = New System.Drawing.Size(294, 416)
        Me.PanelOmbraVolanteInd.TabIndex = 4
        'TabPageVolante3A
        Me.TabPageVolante3A.Controls.Add(Me.CbMarcasVermelhas3A)
        Me.TabPageVolante3A.Controls.Add(Me.Panel6)
        Me.TabPageVolante3A.Controls.Add(Me.Panel5)
        Me.TabPageVolante3A.Controls.Add(Me.Panel4)
        Me.TabPageVolante3A.Controls.Add(Me.Panel3)
        Me.TabPageVolante3A.Controls.Add(Me.CbAtivar1V3A)
        Me.TabPageVolante3A.Controls.Add(Me.NudEsquerda3A)
        Me.TabPageVolante3A.Controls.Add(Me.Label34)
        Me.TabPageVolante3A.Controls.Add(Me.NudEspacoVertical3A)
        Me.TabPageVolante3A.Controls.Add(Me.NudEspacoHorizontal3A)
        Me.TabPageVolante3A.Controls.Add(Me.Label32)
        Me.TabPageVolante3A.Controls.Add(Me.Label36)
        Me.TabPageVolante3A.Controls.Add(Me.NudTopo3A)
        Me.TabPageVolante3A.Controls.Add(Me.Label35)
        Me.TabPageVolante3A.Controls.Add(Me.PanelBolao3A2)
        Me.TabPageVolante3A.Controls.Add(Me.PanelRBteimosinha3A)
        Me.TabPageVolante3A.Controls.Add(Me.CbAtivarBolao3A)
        Me.TabPageVolante3A.Controls.Add(Me.CBattivaTeimosinha3A)
        Me.TabPageVolante3A.Controls.Add(Me.Label1)
        Me.TabPageVolante3A.Controls.Add(Me.Panel2)
        Me.TabPageVolante3A.Controls.Add(Me.RBAtivarVolante3A)
        Me.TabPageVolante3A.Controls.Add(Me.PbVolante3A)
        Me.TabPageVolante3A.Controls.Add(Me.PanelOmbraVolante3A)
        Me.TabPageVolante3A.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolante3A.Name = "TabPageVolante3A"
        Me.TabPageVolante3A.Size = New System.Drawing.Size(804, 455)
        Me.TabPageVolante3A.TabIndex = 1
        Me.TabPageVolante3A.Text = "Volantes 3 Apostas"
        Me.TabPageVolante3A.UseVisualStyleBackColor = True
        'CbMarcasVermelhas3A
        Me.CbMarcasVermelhas3A.AutoSize = True
        Me.CbMarcasVermelhas3A.Checked = True
        Me.CbMarcasVermelhas3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbMarcasVermelhas3A.Location = New System.Drawing.Point(636, 126)
        Me.CbMarcasVermelhas3A.Name = "CbMarcasVermelhas3A"
        Me.CbMarcasVermelhas3A.Size = New System.Drawing.Size(151, 17)
        Me.CbMarcasVermelhas3A.TabIndex = 73
        Me.CbMarcasVermelhas3A.Text = "Marcação vermelha inteira"
        Me.CbMarcasVermelhas3A.UseVisualStyleBackColor = True
        'Panel6
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.NudLinhaApostasEmNumeros3A)
        Me.Panel6.Controls.Add(Me.Label40)
        Me.Panel6.Controls.Add(Me.CbImprimirApostasEmNumeros3A)
        Me.Panel6.Location = New System.Drawing.Point(373, 359)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(200, 60)
        Me.Panel6.TabIndex = 72
        'NudLinhaApostasEmNumeros3A
        Me.NudLinhaApostasEmNumeros3A.DecimalPlaces = 1
        Me.NudLinhaApostasEmNumeros3A.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLinhaApostasEmNumeros3A.Location = New System.Drawing.Point(66, 35)
        Me.NudLinhaApostasEmNumeros3A.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLinhaApostasEmNumeros3A.Name = "NudLinhaApostasEmNumeros3A"
        Me.NudLinhaApostasEmNumeros3A.Size = New System.Drawing.Size(72, 20)
        Me.NudLinhaApostasEmNumeros3A.TabIndex = 72
        Me.NudLinhaApostasEmNumeros3A.Value = New Decimal(New Integer() {127, 0, 0, 0})
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(10, 39)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 13)
        Me.Label40.TabIndex = 71
        Me.Label40.Text = "Posição"
        'CbImprimirApostasEmNumeros3A
        Me.CbImprimirApostasEmNumeros3A.AutoSize = True
        Me.CbImprimirApostasEmNumeros3A.Checked = True
        Me.CbImprimirApostasEmNumeros3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirApostasEmNumeros3A.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirApostasEmNumeros3A.Name = "CbImprimirApostasEmNumeros3A"
        Me.CbImprimirApostasEmNumeros3A.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirApostasEmNumeros3A.TabIndex = 45
        Me.CbImprimirApostasEmNumeros3A.Text = "Imprimir apostas em números"
        Me.CbImprimirApostasEmNumeros3A.UseVisualStyleBackColor = True
        'Panel5
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.NudLinhaNumerosApostas3A)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Controls.Add(Me.CbImprimirNumApostas3A)
        Me.Panel5.Location = New System.Drawing.Point(373, 288)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(200, 60)
        Me.Panel5.TabIndex = 71
        'NudLinhaNumerosApostas3A
        Me.NudLinhaNumerosApostas3A.DecimalPlaces = 1
        Me.NudLinhaNumerosApostas3A.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLinhaNumerosApostas3A.Location = New System.Drawing.Point(66, 35)
        Me.NudLinhaNumerosApostas3A.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLinhaNumerosApostas3A.Name = "NudLinhaNumerosApostas3A"
        Me.NudLinhaNumerosApostas3A.Size = New System.Drawing.Size(72, 20)
        Me.NudLinhaNumerosApostas3A.TabIndex = 71
        Me.NudLinhaNumerosApostas3A.Value = New Decimal(New Integer() {127, 0, 0, 0})
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(10, 39)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 13)
        Me.Label39.TabIndex = 70
        Me.Label39.Text = "Posição"
        'CbImprimirNumApostas3A
        Me.CbImprimirNumApostas3A.AutoSize = True
        Me.CbImprimirNumApostas3A.Checked = True
        Me.CbImprimirNumApostas3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumApostas3A.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirNumApostas3A.Name = "CbImprimirNumApostas3A"
        Me.CbImprimirNumApostas3A.Size = New System.Drawing.Size(178, 17)
        Me.CbImprimirNumApostas3A.TabIndex = 44
        Me.CbImprimirNumApostas3A.Text = "Imprimir os números das apostas"
        Me.CbImprimirNumApostas3A.UseVisualStyleBackColor = True
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.NudLInhaNomeFechamento3A)
        Me.Panel4.Controls.Add(Me.CbImprimirNomeJogo3A)
        Me.Panel4.Location = New System.Drawing.Point(373, 216)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 60)
        Me.Panel4.TabIndex = 70
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(10, 39)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 69
        Me.Label38.Text = "Posição"
        'NudLInhaNomeFechamento3A
        Me.NudLInhaNomeFechamento3A.DecimalPlaces = 1
        Me.NudLInhaNomeFechamento3A.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLInhaNomeFechamento3A.Location = New System.Drawing.Point(66, 35)
        Me.NudLInhaNomeFechamento3A.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLInhaNomeFechamento3A.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.NudLInhaNomeFechamento3A.Name = "NudLInhaNomeFechamento3A"
        Me.NudLInhaNomeFechamento3A.Size = New System.Drawing.Size(72, 20)
        Me.NudLInhaNomeFechamento3A.TabIndex = 68
        Me.NudLInhaNomeFechamento3A.Value = New Decimal(New Integer() {6, 0, 0, 0})
        'CbImprimirNomeJogo3A
        Me.CbImprimirNomeJogo3A.AutoSize = True
        Me.CbImprimirNomeJogo3A.Checked = True
        Me.CbImprimirNomeJogo3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogo3A.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirNomeJogo3A.Name = "CbImprimirNomeJogo3A"
        Me.CbImprimirNomeJogo3A.Size = New System.Drawing.Size(173, 17)
        Me.CbImprimirNomeJogo3A.TabIndex = 43
        Me.CbImprimirNomeJogo3A.Text = "Imprimir o nome do fechamento"
        Me.CbImprimirNomeJogo3A.UseVisualStyleBackColor = True
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.CbImprimirNumeroVolante3A)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.NudLinhaNumeroDoVolante3A)
        Me.Panel3.Location = New System.Drawing.Point(373, 145)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(200, 60)
        Me.Panel3.TabIndex = 69
        'CbImprimirNumeroVolante3A
        Me.CbImprimirNumeroVolante3A.AutoSize = True
        Me.CbImprimirNumeroVolante3A.Checked = True
        Me.CbImprimirNumeroVolante3A.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumeroVolante3A.Location = New System.Drawing.Point(10, 8)
        Me.CbImprimirNumeroVolante3A.Name = "CbImprimirNumeroVolante3A"
        Me.CbImprimirNumeroVolante3A.Size = New System.Drawing.Size(152, 17)
        Me.CbImprimirNumeroVolante3A.TabIndex = 42
        Me.CbImprimirNumeroVolante3A.Text = "Imprimir número do volante"
        Me.CbImprimirNumeroVolante3A.UseVisualStyleBackColor = True
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 68
        Me.Label37.Text = "Posição"
        'NudLinhaNumeroDoVolante3A
        Me.NudLinhaNumeroDoVolante3A.DecimalPlaces = 1
        Me.NudLinhaNumeroDoVolante3A.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudLinhaNumeroDoVolante3A.Location = New System.Drawing.Point(66, 35)
        Me.NudLinhaNumeroDoVolante3A.Maximum = New Decimal(New Integer() {185, 0, 0, 0})
        Me.NudLinhaNumeroDoVolante3A.Name = "NudLinhaNumeroDoVolante3A"
        Me.NudLinhaNumeroDoVolante3A.Size = New System.Drawing.Size(72, 20)
        Me.NudLinhaNumeroDoVolante3A.TabIndex = 67
        Me.NudLinhaNumeroDoVolante3A.Value = New Decimal(New Integer() {3, 0, 0, 0})
        'CbAtivar1V3A
        Me.CbAtivar1V3A.Location = New System.Drawing.Point(636, 83)
        Me.CbAtivar1V3A.Name = "CbAtivar1V3A"
        Me.CbAtivar1V3A.Size = New System.Drawing.Size(156, 35)
        Me.CbAtivar1V3A.TabIndex = 0
        Me.CbAtivar1V3A.Text = "Ativar impressão em papel tamanho volante"
        Me.CbAtivar1V3A.UseVisualStyleBackColor = True
        'NudEsquerda3A
        Me.NudEsquerda3A.DecimalPlaces = 1
        Me.NudEsquerda3A.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NudEsquerda3A.Location = New System.Drawing.Point(376, 100)
        Me.NudEsquerda3A.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NudEsquerda3A.Name = "NudEsquerda3A"
        Me.NudEsquerda3A.Size = New System.Drawing.Size(72, 20)
        Me.NudEsquerda3A.TabIndex = 4
        Me.NudEsquerda3A.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(376, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(52, 13)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Esquerda"
        'NudEspacoVertical3A
        Me.NudEspacoVertical3A.DecimalPlaces = 2
        Me.NudEspacoVertical3A.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudEspacoVertical3A.Location = New System.Drawing.Point(480, 100)
        Me.NudEspacoVertical3A.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.NudEspacoVertical3A.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NudEspacoVertical3A.Name = "NudEspacoVertical3A"
        Me.NudEspacoVertical3A.Size = New System.Drawing.Size(72, 20)
        Me.NudEspacoVertical3A.TabIndex = 66
        Me.NudEspacoVertical3A.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'NudEspacoHorizontal3A
        Me.NudEspacoHorizontal3A.DecimalPlaces = 2
        Me.NudEspacoHorizontal3A.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NudEspacoHorizontal3A.Location = New System.Drawing.Point(480, 55)
        Me.NudEspacoHorizontal3A.Maximum = New Decimal(New Integer() {19, 0, 0, 65536})
        Me.NudEspacoHorizontal3A.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NudEspacoHorizontal3A.Name = "NudEspacoHorizontal3A"
        Me.NudEspacoHorizontal3A.Size = New System.Drawing.Size(72, 20)
        Me.NudEspacoHorizontal3A.TabIndex = 65
        Me.NudEspacoHorizontal3A.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(376, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 13)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Topo"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(480, 83)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(109, 13)
        Me.Label36.TabIndex = 64
        Me.Label36.Text = "Espaçamento vertical"
        'NudTopo3A
        Me.NudTopo3A.DecimalPlaces = 1
        Me.NudTopo3A.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NudTopo3A.Location = New System.Drawing.Point(376, 55)
        Me.NudTopo3A.Name = "NudTopo3A"
        Me.NudTopo3A.Size = New System.Drawing.Size(72, 20)
        Me.NudTopo3A.TabIndex = 1
        Me.NudTopo3A.Value = New Decimal(New Integer() {65, 0, 0, 65536})
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(477, 39)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(120, 13)
        Me.Label35.TabIndex = 63
        Me.Label35.Text = "Espaçamento horizontal"
        'PanelBolao3A2
        Me.PanelBolao3A2.Controls.Add(Me.Label33)
        Me.PanelBolao3A2.Controls.Add(Me.NUDcotasBolao3A)
        Me.PanelBolao3A2.Enabled = False
        Me.PanelBolao3A2.Location = New System.Drawing.Point(628, 198)
        Me.PanelBolao3A2.Name = "PanelBolao3A2"
        Me.PanelBolao3A2.Size = New System.Drawing.Size(118, 43)
        Me.PanelBolao3A2.TabIndex = 61
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(5, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(34, 13)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Cotas"
        'NUDcotasBolao3A
        Me.NUDcotasBolao3A.Location = New System.Drawing.Point(48, 4)
        Me.NUDcotasBolao3A.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDcotasBolao3A.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDcotasBolao3A.Name = "NUDcotasBolao3A"
        Me.NUDcotasBolao3A.Size = New System.Drawing.Size(56, 20)
        Me.NUDcotasBolao3A.TabIndex = 2
        Me.NUDcotasBolao3A.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'PanelRBteimosinha3A
        Me.PanelRBteimosinha3A.Controls.Add(Me.RB9concursos3A)
        Me.PanelRBteimosinha3A.Controls.Add(Me.RB12concursos3A)
        Me.PanelRBteimosinha3A.Controls.Add(Me.RB6concursos3A)
        Me.PanelRBteimosinha3A.Controls.Add(Me.RB3Concursos3A)
        Me.PanelRBteimosinha3A.Enabled = False
        Me.PanelRBteimosinha3A.Location = New System.Drawing.Point(628, 295)
        Me.PanelRBteimosinha3A.Name = "PanelRBteimosinha3A"
        Me.PanelRBteimosinha3A.Size = New System.Drawing.Size(114, 102)
        Me.PanelRBteimosinha3A.TabIndex = 47
        'RB9concursos3A
        Me.RB9concursos3A.AutoSize = True
        Me.RB9concursos3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB9concursos3A.Location = New System.Drawing.Point(3, 52)
        Me.RB9concursos3A.Name = "RB9concursos3A"
        Me.RB9concursos3A.Size = New System.Drawing.Size(83, 17)
        Me.RB9concursos3A.TabIndex = 5
        Me.RB9concursos3A.Text = "9 concursos"
        Me.RB9concursos3A.UseVisualStyleBackColor = True
        'RB12concursos3A
        Me.RB12concursos3A.AutoSize = True
        Me.RB12concursos3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB12concursos3A.Location = New System.Drawing.Point(3, 77)
        Me.RB12concursos3A.Name = "RB12concursos3A"
        Me.RB12concursos3A.Size = New System.Drawing.Size(89, 17)
        Me.RB12concursos3A.TabIndex = 4
        Me.RB12concursos3A.Text = "12 concursos"
        Me.RB12concursos3A.UseVisualStyleBackColor = True
        'RB6concursos3A
        Me.RB6concursos3A.AutoSize = True
        Me.RB6concursos3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB6concursos3A.Location = New System.Drawing.Point(3, 29)
        Me.RB6concursos3A.Name = "RB6concursos3A"
        Me.RB6concursos3A.Size = New System.Drawing.Size(83, 17)
        Me.RB6concursos3A.TabIndex = 2
        Me.RB6concursos3A.Text = "6 concursos"
        Me.RB6concursos3A.UseVisualStyleBackColor = True
        'RB3Concursos3A
        Me.RB3Concursos3A.AutoSize = True
        Me.RB3Concursos3A.Checked = True
        Me.RB3Concursos3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RB3Concursos3A.Location = New System.Drawing.Point(3, 5)
        Me.RB3Concursos3A.Name = "RB3Concursos3A"
        Me.RB3Concursos3A.Size = New System.Drawing.Size(83, 17)
        Me.RB3Concursos3A.TabIndex = 1
        Me.RB3Concursos3A.TabStop = True
        Me.RB3Concursos3A.Text = "3 concursos"
        Me.RB3Concursos3A.UseVisualStyleBackColor = True
        'CbAtivarBolao3A
        Me.CbAtivarBolao3A.AutoSize = True
        Me.CbAtivarBolao3A.Location = New System.Drawing.Point(636, 175)
        Me.CbAtivarBolao3A.Name = "CbAtivarBolao3A"
        Me.CbAtivarBolao3A.Size = New System.Drawing.Size(90, 17)
        Me.CbAtivarBolao3A.TabIndex = 0
        Me.CbAtivarBolao3A.Text = "Imprimir bolão"
        Me.CbAtivarBolao3A.UseVisualStyleBackColor = True
        'CBattivaTeimosinha3A
        Me.CBattivaTeimosinha3A.AutoSize = True
        Me.CBattivaTeimosinha3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CBattivaTeimosinha3A.Location = New System.Drawing.Point(636, 265)
        Me.CBattivaTeimosinha3A.Name = "CBattivaTeimosinha3A"
        Me.CBattivaTeimosinha3A.Size = New System.Drawing.Size(114, 17)
        Me.CBattivaTeimosinha3A.TabIndex = 46
        Me.CBattivaTeimosinha3A.Text = "Imprimir teimosinha"
        Me.CBattivaTeimosinha3A.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(638, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Volantes por folha"
        'Panel2
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA43A_1)
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA43A_4)
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA43A_2)
        Me.Panel2.Controls.Add(Me.RbVolantesFolhaA43A_3)
        Me.Panel2.Location = New System.Drawing.Point(636, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(152, 28)
        Me.Panel2.TabIndex = 40
        'RbVolantesFolhaA43A_1
        Me.RbVolantesFolhaA43A_1.AutoSize = True
        Me.RbVolantesFolhaA43A_1.Location = New System.Drawing.Point(5, 6)
        Me.RbVolantesFolhaA43A_1.Name = "RbVolantesFolhaA43A_1"
        Me.RbVolantesFolhaA43A_1.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA43A_1.TabIndex = 0
        Me.RbVolantesFolhaA43A_1.Text = "1"
        Me.RbVolantesFolhaA43A_1.UseVisualStyleBackColor = True
        'RbVolantesFolhaA43A_4
        Me.RbVolantesFolhaA43A_4.AutoSize = True
        Me.RbVolantesFolhaA43A_4.Checked = True
        Me.RbVolantesFolhaA43A_4.Location = New System.Drawing.Point(116, 6)
        Me.RbVolantesFolhaA43A_4.Name = "RbVolantesFolhaA43A_4"
        Me.RbVolantesFolhaA43A_4.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA43A_4.TabIndex = 3
        Me.RbVolantesFolhaA43A_4.TabStop = True
        Me.RbVolantesFolhaA43A_4.Text = "4"
        Me.RbVolantesFolhaA43A_4.UseVisualStyleBackColor = True
        'RbVolantesFolhaA43A_2
        Me.RbVolantesFolhaA43A_2.AutoSize = True
        Me.RbVolantesFolhaA43A_2.Location = New System.Drawing.Point(42, 6)
        Me.RbVolantesFolhaA43A_2.Name = "RbVolantesFolhaA43A_2"
        Me.RbVolantesFolhaA43A_2.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA43A_2.TabIndex = 1
        Me.RbVolantesFolhaA43A_2.Text = "2"
        Me.RbVolantesFolhaA43A_2.UseVisualStyleBackColor = True
        'RbVolantesFolhaA43A_3
        Me.RbVolantesFolhaA43A_3.AutoSize = True
        Me.RbVolantesFolhaA43A_3.Location = New System.Drawing.Point(79, 6)
        Me.RbVolantesFolhaA43A_3.Name = "RbVolantesFolhaA43A_3"
        Me.RbVolantesFolhaA43A_3.Size = New System.Drawing.Size(31, 17)
        Me.RbVolantesFolhaA43A_3.TabIndex = 2
        Me.RbVolantesFolhaA43A_3.Text = "3"
        Me.RbVolantesFolhaA43A_3.UseVisualStyleBackColor = True
        'RBAtivarVolante3A
        Me.RBAtivarVolante3A.AutoSize = True
        Me.RBAtivarVolante3A.Checked = True
        Me.RBAtivarVolante3A.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolante3A.Location = New System.Drawing.Point(409, 8)
        Me.RBAtivarVolante3A.Name = "RBAtivarVolante3A"
        Me.RBAtivarVolante3A.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolante3A.TabIndex = 39
        Me.RBAtivarVolante3A.TabStop = True
        Me.RBAtivarVolante3A.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolante3A.UseVisualStyleBackColor = True
        'PbVolante3A
        Me.PbVolante3A.BackColor = System.Drawing.Color.White
        Me.PbVolante3A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PbVolante3A.Location = New System.Drawing.Point(20, 15)
        Me.PbVolante3A.Name = "PbVolante3A"
        Me.PbVolante3A.Size = New System.Drawing.Size(294, 416)
        Me.PbVolante3A.TabIndex = 2
        Me.PbVolante3A.TabStop = False
        'PanelOmbraVolante3A
        Me.PanelOmbraVolante3A.BackColor = System.Drawing.Color.DarkGray
        Me.PanelOmbraVolante3A.Location = New System.Drawing.Point(25, 20)
        Me.PanelOmbraVolante3A.Name = "PanelOmbraVolante3A"
        Me.PanelOmbraVolante3A.Size = New System.Drawing.Size(294, 416)
        Me.PanelOmbraVolante3A.TabIndex = 3
        'NUDprimaColonna
        Me.NUDprimaColonna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaColonna.DecimalPlaces = 1
        Me.NUDprimaColonna.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaColonna.Location = New System.Drawing.Point(452, 60)
        Me.NUDprimaColonna.Name = "NUDprimaColonna"
        Me.NUDprimaColonna.Size = New System.Drawing.Size(92, 20)
        Me.NUDprimaColonna.TabIndex = 5
        Me.NUDprimaColonna.Value = New Decimal(New Integer() {56, 0, 0, 65536})
        'Label4
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(452, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "primaColonnaCom"
        'Label5
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(452, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "primaRigaCom"
        'NUDprimaRiga
        Me.NUDprimaRiga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRiga.DecimalPlaces = 1
        Me.NUDprimaRiga.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDprimaRiga.Location = New System.Drawing.Point(452, 104)
        Me.NUDprimaRiga.Name = "NUDprimaRiga"
        Me.NUDprimaRiga.Size = New System.Drawing.Size(92, 20)
        Me.NUDprimaRiga.TabIndex = 7
        Me.NUDprimaRiga.Value = New Decimal(New Integer() {12, 0, 0, 0})
        'Label6
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(452, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "traRigheCom"
        'NUDtraRighe
        Me.NUDtraRighe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraRighe.DecimalPlaces = 1
        Me.NUDtraRighe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtraRighe.Location = New System.Drawing.Point(452, 148)
        Me.NUDtraRighe.Name = "NUDtraRighe"
        Me.NUDtraRighe.Size = New System.Drawing.Size(92, 20)
        Me.NUDtraRighe.TabIndex = 9
        Me.NUDtraRighe.Value = New Decimal(New Integer() {127, 0, 0, 65536})
        'Label7
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(452, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "traColonneCom"
        'NUDtraColonne
        Me.NUDtraColonne.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtraColonne.DecimalPlaces = 1
        Me.NUDtraColonne.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtraColonne.Location = New System.Drawing.Point(452, 192)
        Me.NUDtraColonne.Name = "NUDtraColonne"
        Me.NUDtraColonne.Size = New System.Drawing.Size(92, 20)
        Me.NUDtraColonne.TabIndex = 11
        Me.NUDtraColonne.Value = New Decimal(New Integer() {44, 0, 0, 65536})
        'Label8
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(452, 220)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "secondoGruppoCom"
        'NUDsecondoGruppo
        Me.NUDsecondoGruppo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondoGruppo.DecimalPlaces = 1
        Me.NUDsecondoGruppo.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsecondoGruppo.Location = New System.Drawing.Point(452, 236)
        Me.NUDsecondoGruppo.Name = "NUDsecondoGruppo"
        Me.NUDsecondoGruppo.Size = New System.Drawing.Size(92, 20)
        Me.NUDsecondoGruppo.TabIndex = 13
        Me.NUDsecondoGruppo.Value = New Decimal(New Integer() {308, 0, 0, 65536})
        'Label9
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(455, 309)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "numJogoCom"
        'NUDnumJogo
        Me.NUDnumJogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnumJogo.DecimalPlaces = 1
        Me.NUDnumJogo.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDnumJogo.Location = New System.Drawing.Point(455, 325)
        Me.NUDnumJogo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDnumJogo.Name = "NUDnumJogo"
        Me.NUDnumJogo.Size = New System.Drawing.Size(92, 20)
        Me.NUDnumJogo.TabIndex = 15
        Me.NUDnumJogo.Value = New Decimal(New Integer() {821, 0, 0, 65536})
        'Label10
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(455, 353)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "teimosinhaCom"
        'NUDteimosinha
        Me.NUDteimosinha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDteimosinha.DecimalPlaces = 1
        Me.NUDteimosinha.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDteimosinha.Location = New System.Drawing.Point(455, 369)
        Me.NUDteimosinha.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDteimosinha.Name = "NUDteimosinha"
        Me.NUDteimosinha.Size = New System.Drawing.Size(92, 20)
        Me.NUDteimosinha.TabIndex = 17
        Me.NUDteimosinha.Value = New Decimal(New Integer() {981, 0, 0, 65536})
        'Label11
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(455, 397)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "nomeSiteCom"
        'NUDnomeSite
        Me.NUDnomeSite.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnomeSite.DecimalPlaces = 1
        Me.NUDnomeSite.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDnomeSite.Location = New System.Drawing.Point(455, 413)
        Me.NUDnomeSite.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDnomeSite.Name = "NUDnomeSite"
        Me.NUDnomeSite.Size = New System.Drawing.Size(92, 20)
        Me.NUDnomeSite.TabIndex = 19
        Me.NUDnomeSite.Value = New Decimal(New Integer() {3, 0, 0, 0})
        'Label12
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(455, 441)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "nomeJogoCom"
        'NUDnomeJogo
        Me.NUDnomeJogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnomeJogo.DecimalPlaces = 1
        Me.NUDnomeJogo.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDnomeJogo.Location = New System.Drawing.Point(455, 457)
        Me.NUDnomeJogo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDnomeJogo.Name = "NUDnomeJogo"
        Me.NUDnomeJogo.Size = New System.Drawing.Size(92, 20)
        Me.NUDnomeJogo.TabIndex = 21
        Me.NUDnomeJogo.Value = New Decimal(New Integer() {8, 0, 0, 0})
        'Label13
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(584, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "testo"
        'NUDtesto
        Me.NUDtesto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDtesto.DecimalPlaces = 1
        Me.NUDtesto.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDtesto.Location = New System.Drawing.Point(587, 60)
        Me.NUDtesto.Name = "NUDtesto"
        Me.NUDtesto.Size = New System.Drawing.Size(92, 20)
        Me.NUDtesto.TabIndex = 23
        Me.NUDtesto.Value = New Decimal(New Integer() {3, 0, 0, 0})
        'PrintPreviewDialogA4
        Me.PrintPreviewDialogA4.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogA4.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogA4.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogA4.Enabled = True
        Me.PrintPreviewDialogA4.Icon = CType(resources.GetObject("PrintPreviewDialogA4.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogA4.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialogA4.Visible = False
        'Label14
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(586, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "marca dezenas W"
        'NUDmarcaDezenasW
        Me.NUDmarcaDezenasW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaDezenasW.DecimalPlaces = 1
        Me.NUDmarcaDezenasW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaDezenasW.Location = New System.Drawing.Point(587, 104)
        Me.NUDmarcaDezenasW.Name = "NUDmarcaDezenasW"
        Me.NUDmarcaDezenasW.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaDezenasW.TabIndex = 25
        Me.NUDmarcaDezenasW.Value = New Decimal(New Integer() {3, 0, 0, 0})
        'Label15
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(587, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "marca dezenas H"
        'NUDmarcaDezenasH
        Me.NUDmarcaDezenasH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaDezenasH.DecimalPlaces = 1
        Me.NUDmarcaDezenasH.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaDezenasH.Location = New System.Drawing.Point(587, 148)
        Me.NUDmarcaDezenasH.Name = "NUDmarcaDezenasH"
        Me.NUDmarcaDezenasH.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaDezenasH.TabIndex = 27
        Me.NUDmarcaDezenasH.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'Label16
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(585, 176)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "marca piccola W"
        'NUDmarcaPiccolaW
        Me.NUDmarcaPiccolaW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaPiccolaW.DecimalPlaces = 1
        Me.NUDmarcaPiccolaW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaPiccolaW.Location = New System.Drawing.Point(585, 192)
        Me.NUDmarcaPiccolaW.Name = "NUDmarcaPiccolaW"
        Me.NUDmarcaPiccolaW.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaPiccolaW.TabIndex = 29
        Me.NUDmarcaPiccolaW.Value = New Decimal(New Integer() {2, 0, 0, 0})
        'Label17
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(585, 220)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "marca piccola H"
        'NUDmarcaPiccolaH
        Me.NUDmarcaPiccolaH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaPiccolaH.DecimalPlaces = 1
        Me.NUDmarcaPiccolaH.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaPiccolaH.Location = New System.Drawing.Point(585, 236)
        Me.NUDmarcaPiccolaH.Name = "NUDmarcaPiccolaH"
        Me.NUDmarcaPiccolaH.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaPiccolaH.TabIndex = 31
        Me.NUDmarcaPiccolaH.Value = New Decimal(New Integer() {14, 0, 0, 65536})
        'Label18
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(585, 264)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 13)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "Rif Top"
        'NUDrifTop
        Me.NUDrifTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDrifTop.DecimalPlaces = 1
        Me.NUDrifTop.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDrifTop.Location = New System.Drawing.Point(585, 280)
        Me.NUDrifTop.Name = "NUDrifTop"
        Me.NUDrifTop.Size = New System.Drawing.Size(92, 20)
        Me.NUDrifTop.TabIndex = 33
        'Label19
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(585, 308)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Rif Sx"
        'NUDrifSx
        Me.NUDrifSx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDrifSx.DecimalPlaces = 1
        Me.NUDrifSx.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDrifSx.Location = New System.Drawing.Point(585, 324)
        Me.NUDrifSx.Name = "NUDrifSx"
        Me.NUDrifSx.Size = New System.Drawing.Size(92, 20)
        Me.NUDrifSx.TabIndex = 35
        Me.NUDrifSx.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        'Label20
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(585, 352)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Marca rif H"
        'NUDmarcaRifH
        Me.NUDmarcaRifH.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifH.DecimalPlaces = 1
        Me.NUDmarcaRifH.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifH.Location = New System.Drawing.Point(585, 368)
        Me.NUDmarcaRifH.Name = "NUDmarcaRifH"
        Me.NUDmarcaRifH.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifH.TabIndex = 37
        Me.NUDmarcaRifH.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        'Label21
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(585, 396)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "marca rifP"
        'NUDmarcaRifP
        Me.NUDmarcaRifP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifP.DecimalPlaces = 1
        Me.NUDmarcaRifP.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifP.Location = New System.Drawing.Point(585, 412)
        Me.NUDmarcaRifP.Name = "NUDmarcaRifP"
        Me.NUDmarcaRifP.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifP.TabIndex = 39
        Me.NUDmarcaRifP.Value = New Decimal(New Integer() {17, 0, 0, 65536})
        'Label22
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(455, 488)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 13)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "surpresinha"
        'NUDsurpresinha
        Me.NUDsurpresinha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsurpresinha.DecimalPlaces = 1
        Me.NUDsurpresinha.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDsurpresinha.Location = New System.Drawing.Point(455, 504)
        Me.NUDsurpresinha.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDsurpresinha.Name = "NUDsurpresinha"
        Me.NUDsurpresinha.Size = New System.Drawing.Size(92, 20)
        Me.NUDsurpresinha.TabIndex = 41
        Me.NUDsurpresinha.Value = New Decimal(New Integer() {895, 0, 0, 65536})
        'Label23
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(585, 444)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "cotas 1"
        'NUDcotas1
        Me.NUDcotas1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDcotas1.DecimalPlaces = 1
        Me.NUDcotas1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDcotas1.Location = New System.Drawing.Point(585, 460)
        Me.NUDcotas1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDcotas1.Name = "NUDcotas1"
        Me.NUDcotas1.Size = New System.Drawing.Size(92, 20)
        Me.NUDcotas1.TabIndex = 43
        Me.NUDcotas1.Value = New Decimal(New Integer() {1045, 0, 0, 65536})
        'Label24
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(585, 488)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 13)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "cotas 2"
        'NUDcotas2
        Me.NUDcotas2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDcotas2.DecimalPlaces = 1
        Me.NUDcotas2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDcotas2.Location = New System.Drawing.Point(585, 504)
        Me.NUDcotas2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDcotas2.Name = "NUDcotas2"
        Me.NUDcotas2.Size = New System.Drawing.Size(92, 20)
        Me.NUDcotas2.TabIndex = 45
        Me.NUDcotas2.Value = New Decimal(New Integer() {108, 0, 0, 0})
        'Label25
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(703, 308)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 13)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "sposta marca"
        'NUDspostaMarca
        Me.NUDspostaMarca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDspostaMarca.DecimalPlaces = 1
        Me.NUDspostaMarca.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDspostaMarca.Location = New System.Drawing.Point(706, 324)
        Me.NUDspostaMarca.Name = "NUDspostaMarca"
        Me.NUDspostaMarca.Size = New System.Drawing.Size(92, 20)
        Me.NUDspostaMarca.TabIndex = 47
        Me.NUDspostaMarca.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        'Label26
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(706, 352)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 13)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "Marca rif W"
        'NUDmarcaRifW
        Me.NUDmarcaRifW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDmarcaRifW.DecimalPlaces = 1
        Me.NUDmarcaRifW.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDmarcaRifW.Location = New System.Drawing.Point(706, 368)
        Me.NUDmarcaRifW.Name = "NUDmarcaRifW"
        Me.NUDmarcaRifW.Size = New System.Drawing.Size(92, 20)
        Me.NUDmarcaRifW.TabIndex = 49
        Me.NUDmarcaRifW.Value = New Decimal(New Integer() {36, 0, 0, 65536})
        'Label3
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(706, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Aposta 2"
        'NUDaposta2
        Me.NUDaposta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDaposta2.DecimalPlaces = 1
        Me.NUDaposta2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDaposta2.Location = New System.Drawing.Point(706, 104)
        Me.NUDaposta2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDaposta2.Name = "NUDaposta2"
        Me.NUDaposta2.Size = New System.Drawing.Size(92, 20)
        Me.NUDaposta2.TabIndex = 55
        Me.NUDaposta2.Value = New Decimal(New Integer() {133, 0, 0, 0})
        'Label27
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(705, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(49, 13)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Aposta 1"
        'NUDaposta1
        Me.NUDaposta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDaposta1.DecimalPlaces = 1
        Me.NUDaposta1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDaposta1.Location = New System.Drawing.Point(706, 60)
        Me.NUDaposta1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDaposta1.Name = "NUDaposta1"
        Me.NUDaposta1.Size = New System.Drawing.Size(92, 20)
        Me.NUDaposta1.TabIndex = 53
        Me.NUDaposta1.Value = New Decimal(New Integer() {130, 0, 0, 0})
        'Label29
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(706, 134)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(113, 13)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "seconda riga di numeri"
        'NUDsecondaRigaDiNumeri
        Me.NUDsecondaRigaDiNumeri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDsecondaRigaDiNumeri.DecimalPlaces = 1
        Me.NUDsecondaRigaDiNumeri.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDsecondaRigaDiNumeri.Location = New System.Drawing.Point(706, 150)
        Me.NUDsecondaRigaDiNumeri.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDsecondaRigaDiNumeri.Name = "NUDsecondaRigaDiNumeri"
        Me.NUDsecondaRigaDiNumeri.Size = New System.Drawing.Size(92, 20)
        Me.NUDsecondaRigaDiNumeri.TabIndex = 59
        Me.NUDsecondaRigaDiNumeri.Value = New Decimal(New Integer() {5, 0, 0, 0})
        'PrintDialogA4
        Me.PrintDialogA4.UseEXDialog = True
        'Label28
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(706, 176)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 13)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "Lunghezza riga in alto"
        'NUDlunghezzaRigaInAlto
        Me.NUDlunghezzaRigaInAlto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDlunghezzaRigaInAlto.DecimalPlaces = 1
        Me.NUDlunghezzaRigaInAlto.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDlunghezzaRigaInAlto.Location = New System.Drawing.Point(706, 192)
        Me.NUDlunghezzaRigaInAlto.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDlunghezzaRigaInAlto.Name = "NUDlunghezzaRigaInAlto"
        Me.NUDlunghezzaRigaInAlto.Size = New System.Drawing.Size(92, 20)
        Me.NUDlunghezzaRigaInAlto.TabIndex = 61
        Me.NUDlunghezzaRigaInAlto.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        'Label30
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(706, 220)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 13)
        Me.Label30.TabIndex = 64
        Me.Label30.Text = "Distanza dal bordo"
        'NUDdistanzaDalBordo
        Me.NUDdistanzaDalBordo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDdistanzaDalBordo.DecimalPlaces = 1
        Me.NUDdistanzaDalBordo.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NUDdistanzaDalBordo.Location = New System.Drawing.Point(706, 236)
        Me.NUDdistanzaDalBordo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUDdistanzaDalBordo.Name = "NUDdistanzaDalBordo"
        Me.NUDdistanzaDalBordo.Size = New System.Drawing.Size(92, 20)
        Me.NUDdistanzaDalBordo.TabIndex = 63
        Me.NUDdistanzaDalBordo.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        'CbVediVolante
        Me.CbVediVolante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CbVediVolante.AutoSize = True
        Me.CbVediVolante.Location = New System.Drawing.Point(706, 500)
        Me.CbVediVolante.Name = "CbVediVolante"
        Me.CbVediVolante.Size = New System.Drawing.Size(99, 17)
        Me.CbVediVolante.TabIndex = 65
        Me.CbVediVolante.Text = "Imprimir volante"
        Me.CbVediVolante.UseVisualStyleBackColor = True
        'Label31
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(452, 267)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(86, 13)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "terzoGruppoCom"
        'NUDterzoGruppo
        Me.NUDterzoGruppo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDterzoGruppo.DecimalPlaces = 1
        Me.NUDterzoGruppo.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUDterzoGruppo.Location = New System.Drawing.Point(452, 280)
        Me.NUDterzoGruppo.Name = "NUDterzoGruppo"
        Me.NUDterzoGruppo.Size = New System.Drawing.Size(92, 20)
        Me.NUDterzoGruppo.TabIndex = 66
        Me.NUDterzoGruppo.Value = New Decimal(New Integer() {562, 0, 0, 65536})
        'ImprimirPapelA4
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 557)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuP)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.NUDdistanzaDalBordo)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.NUDlunghezzaRigaInAlto)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.NUDsecondaRigaDiNumeri)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NUDaposta2)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.NUDaposta1)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.NUDmarcaRifW)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.NUDspostaMarca)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.NUDcotas2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.NUDcotas1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.NUDsurpresinha)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.NUDmarcaRifP)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.NUDmarcaRifH)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.NUDrifSx)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.NUDrifTop)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.NUDmarcaPiccolaH)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.NUDmarcaPiccolaW)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.NUDmarcaDezenasH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.NUDmarcaDezenasW)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.NUDtesto)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.NUDnomeJogo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.NUDnomeSite)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NUDteimosinha)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.NUDnumJogo)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.NUDsecondoGruppo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NUDtraColonne)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.NUDtraRighe)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NUDprimaRiga)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NUDprimaColonna)
        Me.Controls.Add(Me.CbVediVolante)
        Me.Controls.Add(Me.NUDterzoGruppo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImprimirPapelA4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImprimirPapelA4"
        TabPageVolanteCom.ResumeLayout(False)
        TabPageVolanteCom.PerformLayout()
        Me.PanelRBteimosinhaBolao.ResumeLayout(False)
        Me.PanelRBteimosinhaBolao.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PbVolanteCom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuP.ResumeLayout(False)
        Me.MenuP.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageVolanteInd.ResumeLayout(False)
        Me.TabPageVolanteInd.PerformLayout()
        Me.PanelBolaoInd2.ResumeLayout(False)
        Me.PanelBolaoInd2.PerformLayout()
        CType(Me.NUDcotasBolaoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.NudLinhaApostasEmNumerosInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.NudLinhaNumerosApostasInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.NudLInhaNomeFechamentoInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NudLinhaNumeroDoVolanteInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudEsquerdaInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudEspacoVerticalInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudEspacoHorizontalInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudTopoInd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbVolanteInd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageVolante3A.ResumeLayout(False)
        Me.TabPageVolante3A.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NudLinhaApostasEmNumeros3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NudLinhaNumerosApostas3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NudLInhaNomeFechamento3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NudLinhaNumeroDoVolante3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudEsquerda3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudEspacoVertical3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudEspacoHorizontal3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudTopo3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBolao3A2.ResumeLayout(False)
        Me.PanelBolao3A2.PerformLayout()
        CType(Me.NUDcotasBolao3A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRBteimosinha3A.ResumeLayout(False)
        Me.PanelRBteimosinha3A.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PbVolante3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDprimaColonna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDprimaRiga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDtraRighe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDtraColonne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsecondoGruppo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDnumJogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDteimosinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDnomeSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDnomeJogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDtesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaDezenasW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaDezenasH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaPiccolaW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaPiccolaH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDrifTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDrifSx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsurpresinha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcotas1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDcotas2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDspostaMarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmarcaRifW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDaposta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDaposta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsecondaRigaDiNumeri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDlunghezzaRigaInAlto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDdistanzaDalBordo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDterzoGruppo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
