Partial Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

    'NOTA: A procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata con l'utilizzo dell'editor di Windows Form.  
    'Non utilizzare l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirVolantes))
        Me.NUDprimaRigaBolao = New System.Windows.Forms.NumericUpDown()
        Me.MenuP = New System.Windows.Forms.MenuStrip()
        Me.MenuP_Salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Salva_Salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Proprieta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuP_Imprimir_Test = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocumentTest = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocumentSistema = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.GroupBoxAdjustarMedidas = New System.Windows.Forms.GroupBox()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.TabControlMedidas = New System.Windows.Forms.TabControl()
        Me.TabPageVolanteOld = New System.Windows.Forms.TabPage()
        Me.PanelNomeJogoOld2 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogoOld = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVolOld = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogoOld = New System.Windows.Forms.Panel()
        Me.NUDnomeJogoOld = New System.Windows.Forms.NumericUpDown()
        Me.LabelNomeJogoOld = New System.Windows.Forms.Label()
        Me.RBAtivarVolanteOld = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelRBteimosinhaOld = New System.Windows.Forms.Panel()
        Me.RB4concursosOld = New System.Windows.Forms.RadioButton()
        Me.RB6concursosOld = New System.Windows.Forms.RadioButton()
        Me.RB2ConcursosOld = New System.Windows.Forms.RadioButton()
        Me.CBattivaTeimosinhaOld = New System.Windows.Forms.CheckBox()
        Me.PanelVolanteAtual = New System.Windows.Forms.Panel()
        Me.LabelLinhaJogo = New System.Windows.Forms.Label()
        Me.PbPrimaRigaOld = New System.Windows.Forms.PictureBox()
        Me.PbTeimosinhaOld = New System.Windows.Forms.PictureBox()
        Me.PbTraRigheOld = New System.Windows.Forms.PictureBox()
        Me.PbTraColonneOld = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonnaOld = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppoOld = New System.Windows.Forms.PictureBox()
        Me.PbNomeJogoOld = New System.Windows.Forms.PictureBox()
        Me.PanelTeimosinhaOld = New System.Windows.Forms.Panel()
        Me.NUDteimosinhaOld = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaColonnaOld = New System.Windows.Forms.Panel()
        Me.NUDprimaColonnaOld = New System.Windows.Forms.NumericUpDown()
        Me.PanelTraRigheOld = New System.Windows.Forms.Panel()
        Me.NUDtraRigheOld = New System.Windows.Forms.NumericUpDown()
        Me.LabelTeimosinha = New System.Windows.Forms.Label()
        Me.LabelTraColonne = New System.Windows.Forms.Label()
        Me.LabelPrimaColonna = New System.Windows.Forms.Label()
        Me.LabelTraRighe = New System.Windows.Forms.Label()
        Me.PanelSecondoGruppoOld = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppoOld = New System.Windows.Forms.NumericUpDown()
        Me.PanelTraColonneOld = New System.Windows.Forms.Panel()
        Me.NUDtraColonneOld = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrimaRiga = New System.Windows.Forms.Label()
        Me.PanelPrimaRigaOld = New System.Windows.Forms.Panel()
        Me.NUDprimaRigaOld = New System.Windows.Forms.NumericUpDown()
        Me.LabelSecondoGruppo = New System.Windows.Forms.Label()
        Me.TabPageVolanteNew = New System.Windows.Forms.TabPage()
        Me.PanelNomeJogoNew2 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogoNew = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVolNew = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogoNew = New System.Windows.Forms.Panel()
        Me.NUDnomeJogoNew = New System.Windows.Forms.NumericUpDown()
        Me.LabelNomeJogoNew = New System.Windows.Forms.Label()
        Me.PanelPrimaRiga = New System.Windows.Forms.Panel()
        Me.NUDprimaRiga = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaColonna = New System.Windows.Forms.Panel()
        Me.NUDprimaColonna = New System.Windows.Forms.NumericUpDown()
        Me.PanelNovoVolante = New System.Windows.Forms.Panel()
        Me.LabelJogoNew = New System.Windows.Forms.Label()
        Me.PbPrimaRiga = New System.Windows.Forms.PictureBox()
        Me.PBnumJogo = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonna = New System.Windows.Forms.PictureBox()
        Me.PbTeimosinha = New System.Windows.Forms.PictureBox()
        Me.PbTraRighe = New System.Windows.Forms.PictureBox()
        Me.PbTraColonne = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppo = New System.Windows.Forms.PictureBox()
        Me.PbnomeJogoNew = New System.Windows.Forms.PictureBox()
        Me.PanelSecondoGruppo = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppo = New System.Windows.Forms.NumericUpDown()
        Me.PanelTraRighe = New System.Windows.Forms.Panel()
        Me.NUDtraRighe = New System.Windows.Forms.NumericUpDown()
        Me.RBAtivarVolanteNew = New System.Windows.Forms.RadioButton()
        Me.PanelNumJogo = New System.Windows.Forms.Panel()
        Me.NUDnumJogo = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelTraColonne = New System.Windows.Forms.Panel()
        Me.NUDtraColonne = New System.Windows.Forms.NumericUpDown()
        Me.PanelTeimosinha = New System.Windows.Forms.Panel()
        Me.NUDteimosinha = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelNumJogo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelRBteimosinha = New System.Windows.Forms.Panel()
        Me.RB12concursos = New System.Windows.Forms.RadioButton()
        Me.RB6concursos = New System.Windows.Forms.RadioButton()
        Me.RB9concursos = New System.Windows.Forms.RadioButton()
        Me.RB3Concursos = New System.Windows.Forms.RadioButton()
        Me.CBattivaTeimosinha = New System.Windows.Forms.CheckBox()
        Me.TabPageVolanteBolao = New System.Windows.Forms.TabPage()
        Me.PanelNomeJogoBolao2 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogoBolao = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVolBolao = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogoBolao = New System.Windows.Forms.Panel()
        Me.NUDnomeJogoBolao = New System.Windows.Forms.NumericUpDown()
        Me.LabelNomeJogoBolao = New System.Windows.Forms.Label()
        Me.PanelPrimaRigaBolao = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PanelRBteimosinhaBolao = New System.Windows.Forms.Panel()
        Me.RB12concursosBolao = New System.Windows.Forms.RadioButton()
        Me.RB6concursosBolao = New System.Windows.Forms.RadioButton()
        Me.RB9concursosBolao = New System.Windows.Forms.RadioButton()
        Me.RB3ConcursosBolao = New System.Windows.Forms.RadioButton()
        Me.CBattivaTeimosinhaBolao = New System.Windows.Forms.CheckBox()
        Me.PanelPrimaColonnaBolao = New System.Windows.Forms.Panel()
        Me.NUDprimaColonnaBolao = New System.Windows.Forms.NumericUpDown()
        Me.PanelSecondoGruppoBolao = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppoBolao = New System.Windows.Forms.NumericUpDown()
        Me.PanelTraRigheBolao = New System.Windows.Forms.Panel()
        Me.NUDtraRigheBolao = New System.Windows.Forms.NumericUpDown()
        Me.PanelNumJogoBolao = New System.Windows.Forms.Panel()
        Me.NUDnumJogoBolao = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelTraColonneBolao = New System.Windows.Forms.Panel()
        Me.NUDtraColonneBolao = New System.Windows.Forms.NumericUpDown()
        Me.PanelTeimosinhaBolao = New System.Windows.Forms.Panel()
        Me.NUDteimosinhaBolao = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RBAtivarVolanteBolao = New System.Windows.Forms.RadioButton()
        Me.PanelVolanteBolao = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PbTraColonneBolao = New System.Windows.Forms.PictureBox()
        Me.PbPrimaRigaBolao = New System.Windows.Forms.PictureBox()
        Me.PBnumJogoBolao = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonnaBolao = New System.Windows.Forms.PictureBox()
        Me.PbTeimosinhaBolao = New System.Windows.Forms.PictureBox()
        Me.PbTraRigheBolao = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppoBolao = New System.Windows.Forms.PictureBox()
        Me.PbNomeJogoBolao = New System.Windows.Forms.PictureBox()
        Me.TabPageVolanteInd = New System.Windows.Forms.TabPage()
        Me.CbMarcaInd = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PanelBolaoInd2 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.NUDcotasBolaoInd = New System.Windows.Forms.NumericUpDown()
        Me.PanelBolaoInd = New System.Windows.Forms.Panel()
        Me.NUDbolaoInd = New System.Windows.Forms.NumericUpDown()
        Me.CbAtivarBolaoInd = New System.Windows.Forms.CheckBox()
        Me.PanelTerceiroGruppoInd = New System.Windows.Forms.Panel()
        Me.NUDterceiroGruppoInd = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PanelNomeJogoInd2 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogoInd = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVolInd = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogoInd = New System.Windows.Forms.Panel()
        Me.NUDnomeJogoInd = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PanelNumJogoInd = New System.Windows.Forms.Panel()
        Me.NUDnumJogoInd = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PanelSecondoGruppoInd = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppoInd = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PanelTraColonneInd = New System.Windows.Forms.Panel()
        Me.NUDtraColonneInd = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PanelTraRigheInd = New System.Windows.Forms.Panel()
        Me.NUDtraRigheInd = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PanelPrimaRigaInd = New System.Windows.Forms.Panel()
        Me.NUDprimaRigaInd = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelPrimaColonnaInd = New System.Windows.Forms.Panel()
        Me.NUDprimaColonnaInd = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RBAtivarVolanteInd = New System.Windows.Forms.RadioButton()
        Me.PanelVolanteInd = New System.Windows.Forms.Panel()
        Me.PbNomeJogoInd = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PbPrimaRigaInd = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonnaInd = New System.Windows.Forms.PictureBox()
        Me.PbTraRigheInd = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppoInd = New System.Windows.Forms.PictureBox()
        Me.PbTraColonneInd = New System.Windows.Forms.PictureBox()
        Me.PbTerceiroGruppoInd = New System.Windows.Forms.PictureBox()
        Me.PbNumJogoInd = New System.Windows.Forms.PictureBox()
        Me.PbBolaoInd = New System.Windows.Forms.PictureBox()
        Me.TabPageVolanteInd19_20 = New System.Windows.Forms.TabPage()
        Me.PanelNomeJogoInd219_20 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogoInd19_20 = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVolInd19_20 = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogoInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDnomeJogoInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PanelBolaoInd219_20 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.NUDcotasBolaoInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.PanelBolaoInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDbolaoInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.CbAtivarBolaoInd19_20 = New System.Windows.Forms.CheckBox()
        Me.PanelNumJogoInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDnumJogoInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.PanelTraColonneInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDtraColonneInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PanelTraRigheInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDtraRigheInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.PanelPrimaRigaInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDprimaRigaInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PanelTerceiroGruppoInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDterceiroGruppoInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.PanelSecondoGruppoInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppoInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PanelPrimaColonnaInd19_20 = New System.Windows.Forms.Panel()
        Me.NUDprimaColonnaInd19_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CbMarcaInd19_20 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.RBAtivarVolanteInd19_20 = New System.Windows.Forms.RadioButton()
        Me.PanelVolanteInd19_20 = New System.Windows.Forms.Panel()
        Me.PbNomeJogoInd19_20 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.PbPrimaRigaInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbPrimaColonnaInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbTraRigheInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppoInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbTraColonneInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbTerceiroGruppoInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbNumJogoInd19_20 = New System.Windows.Forms.PictureBox()
        Me.PbBolaoInd19_20 = New System.Windows.Forms.PictureBox()
        Me.TabPageVolante3Apostas = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelTeimosinha3A = New System.Windows.Forms.Panel()
        Me.NUDteimosinha3A = New System.Windows.Forms.NumericUpDown()
        Me.ComboBTeimosinha3A = New System.Windows.Forms.ComboBox()
        Me.CbAtivarTeimosinha3A = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PanelBolao3A2 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.NUDcotasBolao3A = New System.Windows.Forms.NumericUpDown()
        Me.PanelBolao3A = New System.Windows.Forms.Panel()
        Me.NUDbolao3A = New System.Windows.Forms.NumericUpDown()
        Me.CbAtivarBolao3A = New System.Windows.Forms.CheckBox()
        Me.CbMarca3A = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PanelTerzoGruppo3A = New System.Windows.Forms.Panel()
        Me.NUDterzoGruppo3A = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.PanelNomeJogo3A2 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogo3A = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVol3A = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogo3A = New System.Windows.Forms.Panel()
        Me.NUDnomeJogo3A = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PanelNumJogo3A = New System.Windows.Forms.Panel()
        Me.NUDnumJogo3A = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PanelSecondoGruppo3A = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppo3A = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PanelTraColonne3A = New System.Windows.Forms.Panel()
        Me.NUDtraColonne3A = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PanelTraRighe3A = New System.Windows.Forms.Panel()
        Me.NUDtraRighe3A = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PanelPrimaRiga3A = New System.Windows.Forms.Panel()
        Me.NUDprimaRiga3A = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PanelPrimaColonna3A = New System.Windows.Forms.Panel()
        Me.NUDprimaColonna3A = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.RBAtivarVolante3A = New System.Windows.Forms.RadioButton()
        Me.PanelVolante3A = New System.Windows.Forms.Panel()
        Me.PbPrimaRiga3A = New System.Windows.Forms.PictureBox()
        Me.PbNumJogo3A = New System.Windows.Forms.PictureBox()
        Me.PbTeimosinha3A = New System.Windows.Forms.PictureBox()
        Me.PbTraRighe3A = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PbPrimaColonna3A = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppo3A = New System.Windows.Forms.PictureBox()
        Me.PbTraColonne3A = New System.Windows.Forms.PictureBox()
        Me.PbTerzoGruppo3A = New System.Windows.Forms.PictureBox()
        Me.PbBolao3A = New System.Windows.Forms.PictureBox()
        Me.PbNomeJogo3A = New System.Windows.Forms.PictureBox()
        Me.TabPageVolante_3_20 = New System.Windows.Forms.TabPage()
        Me.PanelNomeJogo3A2_20 = New System.Windows.Forms.Panel()
        Me.CbImprimirNomeJogo3A_20 = New System.Windows.Forms.CheckBox()
        Me.CbImprimirNumVol3A_20 = New System.Windows.Forms.CheckBox()
        Me.PanelNomeJogo3A_20 = New System.Windows.Forms.Panel()
        Me.NUDnomeJogo3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.PanelBolao3A2_20 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.NUDcotasBolao3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.PanelBolao3A_20 = New System.Windows.Forms.Panel()
        Me.NUDbolao3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.CbAtivarBolao3A_20 = New System.Windows.Forms.CheckBox()
        Me.PanelNumJogo3A_20 = New System.Windows.Forms.Panel()
        Me.NUDnumJogo3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.CbMarca3A_20 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PanelTeimosinha3A_20 = New System.Windows.Forms.Panel()
        Me.NUDteimosinha3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBTeimosinha3A_20 = New System.Windows.Forms.ComboBox()
        Me.CbAtivarTeimosinha3A_20 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.PanelTraColonne3A_20 = New System.Windows.Forms.Panel()
        Me.NUDtraColonne3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PanelTraRighe3A_20 = New System.Windows.Forms.Panel()
        Me.NUDtraRighe3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PanelPrimaRiga3A_20 = New System.Windows.Forms.Panel()
        Me.NUDprimaRiga3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.PanelTerzoGruppo3A_20 = New System.Windows.Forms.Panel()
        Me.NUDterzoGruppo3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PanelSecondoGruppo3A_20 = New System.Windows.Forms.Panel()
        Me.NUDsecondoGruppo3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PanelPrimaColonna3A_20 = New System.Windows.Forms.Panel()
        Me.NUDprimaColonna3A_20 = New System.Windows.Forms.NumericUpDown()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.RBAtivarVolante3A_20 = New System.Windows.Forms.RadioButton()
        Me.PanelVolante3A_20 = New System.Windows.Forms.Panel()
        Me.PbPrimaRiga3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbNumJogo3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbTeimosinha3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbTraRighe3A_20 = New System.Windows.Forms.PictureBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PbPrimaColonna3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbSecondoGruppo3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbTraColonne3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbTerzoGruppo3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbBolao3A_20 = New System.Windows.Forms.PictureBox()
        Me.PbNomeJogo3A_20 = New System.Windows.Forms.PictureBox()
        Me.PanelH = New System.Windows.Forms.Panel()
        Me.ButtonForm = New System.Windows.Forms.Button()
        Me.CbPreView = New System.Windows.Forms.CheckBox()
        Me.MenuP_Intervalo = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.NUDprimaRigaBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuP.SuspendLayout()
        Me.GroupBoxAdjustarMedidas.SuspendLayout()
        Me.TabControlMedidas.SuspendLayout()
        Me.TabPageVolanteOld.SuspendLayout()
        Me.PanelNomeJogoOld2.SuspendLayout()
        Me.PanelNomeJogoOld.SuspendLayout()
        CType(Me.NUDnomeJogoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.PanelRBteimosinhaOld.SuspendLayout()
        Me.PanelVolanteAtual.SuspendLayout()
        CType(Me.PbPrimaRigaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTeimosinhaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRigheOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonneOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonnaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNomeJogoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTeimosinhaOld.SuspendLayout()
        CType(Me.NUDteimosinhaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonnaOld.SuspendLayout()
        CType(Me.NUDprimaColonnaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRigheOld.SuspendLayout()
        CType(Me.NUDtraRigheOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppoOld.SuspendLayout()
        CType(Me.NUDsecondoGruppoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonneOld.SuspendLayout()
        CType(Me.NUDtraColonneOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRigaOld.SuspendLayout()
        CType(Me.NUDprimaRigaOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageVolanteNew.SuspendLayout()
        Me.PanelNomeJogoNew2.SuspendLayout()
        Me.PanelNomeJogoNew.SuspendLayout()
        CType(Me.NUDnomeJogoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRiga.SuspendLayout()
        CType(Me.NUDprimaRiga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonna.SuspendLayout()
        CType(Me.NUDprimaColonna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNovoVolante.SuspendLayout()
        CType(Me.PbPrimaRiga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBnumJogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTeimosinha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbnomeJogoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppo.SuspendLayout()
        CType(Me.NUDsecondoGruppo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRighe.SuspendLayout()
        CType(Me.NUDtraRighe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNumJogo.SuspendLayout()
        CType(Me.NUDnumJogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonne.SuspendLayout()
        CType(Me.NUDtraColonne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTeimosinha.SuspendLayout()
        CType(Me.NUDteimosinha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.PanelRBteimosinha.SuspendLayout()
        Me.TabPageVolanteBolao.SuspendLayout()
        Me.PanelNomeJogoBolao2.SuspendLayout()
        Me.PanelNomeJogoBolao.SuspendLayout()
        CType(Me.NUDnomeJogoBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRigaBolao.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelRBteimosinhaBolao.SuspendLayout()
        Me.PanelPrimaColonnaBolao.SuspendLayout()
        CType(Me.NUDprimaColonnaBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppoBolao.SuspendLayout()
        CType(Me.NUDsecondoGruppoBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRigheBolao.SuspendLayout()
        CType(Me.NUDtraRigheBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNumJogoBolao.SuspendLayout()
        CType(Me.NUDnumJogoBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonneBolao.SuspendLayout()
        CType(Me.NUDtraColonneBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTeimosinhaBolao.SuspendLayout()
        CType(Me.NUDteimosinhaBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolanteBolao.SuspendLayout()
        CType(Me.PbTraColonneBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaRigaBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBnumJogoBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonnaBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTeimosinhaBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRigheBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppoBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNomeJogoBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageVolanteInd.SuspendLayout()
        Me.PanelBolaoInd2.SuspendLayout()
        CType(Me.NUDcotasBolaoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolaoInd.SuspendLayout()
        CType(Me.NUDbolaoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTerceiroGruppoInd.SuspendLayout()
        CType(Me.NUDterceiroGruppoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNomeJogoInd2.SuspendLayout()
        Me.PanelNomeJogoInd.SuspendLayout()
        CType(Me.NUDnomeJogoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNumJogoInd.SuspendLayout()
        CType(Me.NUDnumJogoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppoInd.SuspendLayout()
        CType(Me.NUDsecondoGruppoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonneInd.SuspendLayout()
        CType(Me.NUDtraColonneInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRigheInd.SuspendLayout()
        CType(Me.NUDtraRigheInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRigaInd.SuspendLayout()
        CType(Me.NUDprimaRigaInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonnaInd.SuspendLayout()
        CType(Me.NUDprimaColonnaInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolanteInd.SuspendLayout()
        CType(Me.PbNomeJogoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaRigaInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonnaInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRigheInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonneInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTerceiroGruppoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNumJogoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbBolaoInd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageVolanteInd19_20.SuspendLayout()
        Me.PanelNomeJogoInd219_20.SuspendLayout()
        Me.PanelNomeJogoInd19_20.SuspendLayout()
        CType(Me.NUDnomeJogoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolaoInd219_20.SuspendLayout()
        CType(Me.NUDcotasBolaoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolaoInd19_20.SuspendLayout()
        CType(Me.NUDbolaoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNumJogoInd19_20.SuspendLayout()
        CType(Me.NUDnumJogoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonneInd19_20.SuspendLayout()
        CType(Me.NUDtraColonneInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRigheInd19_20.SuspendLayout()
        CType(Me.NUDtraRigheInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRigaInd19_20.SuspendLayout()
        CType(Me.NUDprimaRigaInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTerceiroGruppoInd19_20.SuspendLayout()
        CType(Me.NUDterceiroGruppoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppoInd19_20.SuspendLayout()
        CType(Me.NUDsecondoGruppoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonnaInd19_20.SuspendLayout()
        CType(Me.NUDprimaColonnaInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolanteInd19_20.SuspendLayout()
        CType(Me.PbNomeJogoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaRigaInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonnaInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRigheInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonneInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTerceiroGruppoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNumJogoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbBolaoInd19_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageVolante3Apostas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelTeimosinha3A.SuspendLayout()
        CType(Me.NUDteimosinha3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolao3A2.SuspendLayout()
        CType(Me.NUDcotasBolao3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolao3A.SuspendLayout()
        CType(Me.NUDbolao3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTerzoGruppo3A.SuspendLayout()
        CType(Me.NUDterzoGruppo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNomeJogo3A2.SuspendLayout()
        Me.PanelNomeJogo3A.SuspendLayout()
        CType(Me.NUDnomeJogo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNumJogo3A.SuspendLayout()
        CType(Me.NUDnumJogo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppo3A.SuspendLayout()
        CType(Me.NUDsecondoGruppo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonne3A.SuspendLayout()
        CType(Me.NUDtraColonne3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRighe3A.SuspendLayout()
        CType(Me.NUDtraRighe3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRiga3A.SuspendLayout()
        CType(Me.NUDprimaRiga3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonna3A.SuspendLayout()
        CType(Me.NUDprimaColonna3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolante3A.SuspendLayout()
        CType(Me.PbPrimaRiga3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNumJogo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTeimosinha3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRighe3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonna3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonne3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTerzoGruppo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbBolao3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNomeJogo3A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageVolante_3_20.SuspendLayout()
        Me.PanelNomeJogo3A2_20.SuspendLayout()
        Me.PanelNomeJogo3A_20.SuspendLayout()
        CType(Me.NUDnomeJogo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolao3A2_20.SuspendLayout()
        CType(Me.NUDcotasBolao3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBolao3A_20.SuspendLayout()
        CType(Me.NUDbolao3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNumJogo3A_20.SuspendLayout()
        CType(Me.NUDnumJogo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.PanelTeimosinha3A_20.SuspendLayout()
        CType(Me.NUDteimosinha3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraColonne3A_20.SuspendLayout()
        CType(Me.NUDtraColonne3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTraRighe3A_20.SuspendLayout()
        CType(Me.NUDtraRighe3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaRiga3A_20.SuspendLayout()
        CType(Me.NUDprimaRiga3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTerzoGruppo3A_20.SuspendLayout()
        CType(Me.NUDterzoGruppo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSecondoGruppo3A_20.SuspendLayout()
        CType(Me.NUDsecondoGruppo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrimaColonna3A_20.SuspendLayout()
        CType(Me.NUDprimaColonna3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVolante3A_20.SuspendLayout()
        CType(Me.PbPrimaRiga3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNumJogo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTeimosinha3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraRighe3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbPrimaColonna3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSecondoGruppo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTraColonne3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbTerzoGruppo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbBolao3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbNomeJogo3A_20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelH.SuspendLayout()
        Me.SuspendLayout()
        '
        'NUDprimaRigaBolao
        '
        Me.NUDprimaRigaBolao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDprimaRigaBolao.BackColor = System.Drawing.Color.Beige
        Me.NUDprimaRigaBolao.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.NUDprimaRigaBolao.Location = New System.Drawing.Point(10, 7)
        Me.NUDprimaRigaBolao.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDprimaRigaBolao.Name = "NUDprimaRigaBolao"
        Me.NUDprimaRigaBolao.Size = New System.Drawing.Size(106, 23)
        Me.NUDprimaRigaBolao.TabIndex = 3
        Me.NUDprimaRigaBolao.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'MenuP
        '
        Me.MenuP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Salva, Me.MenuP_Imprimir, Me.MenuP_Intervalo})
        Me.MenuP.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuP.Location = New System.Drawing.Point(0, 0)
        Me.MenuP.Name = "MenuP"
        Me.MenuP.Size = New System.Drawing.Size(729, 24)
        Me.MenuP.TabIndex = 2
        Me.MenuP.Text = "MenuStrip1"
        '
        'MenuP_Salva
        '
        Me.MenuP_Salva.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Salva_Salva})
        Me.MenuP_Salva.Name = "MenuP_Salva"
        Me.MenuP_Salva.Size = New System.Drawing.Size(98, 20)
        Me.MenuP_Salva.Text = "Salvar medidas"
        '
        'MenuP_Salva_Salva
        '
        Me.MenuP_Salva_Salva.Name = "MenuP_Salva_Salva"
        Me.MenuP_Salva_Salva.Size = New System.Drawing.Size(105, 22)
        Me.MenuP_Salva_Salva.Text = "Salvar"
        '
        'MenuP_Imprimir
        '
        Me.MenuP_Imprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuP_Imprimir_Proprieta, Me.MenuP_Imprimir_Test})
        Me.MenuP_Imprimir.Name = "MenuP_Imprimir"
        Me.MenuP_Imprimir.Size = New System.Drawing.Size(65, 20)
        Me.MenuP_Imprimir.Text = "Imprimir"
        '
        'MenuP_Imprimir_Proprieta
        '
        Me.MenuP_Imprimir_Proprieta.Name = "MenuP_Imprimir_Proprieta"
        Me.MenuP_Imprimir_Proprieta.Size = New System.Drawing.Size(206, 22)
        Me.MenuP_Imprimir_Proprieta.Text = "Imprimir fechamento"
        '
        'MenuP_Imprimir_Test
        '
        Me.MenuP_Imprimir_Test.Name = "MenuP_Imprimir_Test"
        Me.MenuP_Imprimir_Test.Size = New System.Drawing.Size(206, 22)
        Me.MenuP_Imprimir_Test.Text = "Imprimir volante de teste"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'GroupBoxAdjustarMedidas
        '
        Me.GroupBoxAdjustarMedidas.Controls.Add(Me.ButtonFechar)
        Me.GroupBoxAdjustarMedidas.Controls.Add(Me.TabControlMedidas)
        Me.GroupBoxAdjustarMedidas.Location = New System.Drawing.Point(11, 27)
        Me.GroupBoxAdjustarMedidas.Name = "GroupBoxAdjustarMedidas"
        Me.GroupBoxAdjustarMedidas.Size = New System.Drawing.Size(711, 523)
        Me.GroupBoxAdjustarMedidas.TabIndex = 7
        Me.GroupBoxAdjustarMedidas.TabStop = False
        Me.GroupBoxAdjustarMedidas.Text = "Ajustar medidas do volante"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(624, 10)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 5
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'TabControlMedidas
        '
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolanteOld)
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolanteNew)
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolanteBolao)
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolanteInd)
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolanteInd19_20)
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolante3Apostas)
        Me.TabControlMedidas.Controls.Add(Me.TabPageVolante_3_20)
        Me.TabControlMedidas.Location = New System.Drawing.Point(7, 27)
        Me.TabControlMedidas.Name = "TabControlMedidas"
        Me.TabControlMedidas.SelectedIndex = 0
        Me.TabControlMedidas.Size = New System.Drawing.Size(696, 489)
        Me.TabControlMedidas.TabIndex = 19
        '
        'TabPageVolanteOld
        '
        Me.TabPageVolanteOld.Controls.Add(Me.PanelNomeJogoOld2)
        Me.TabPageVolanteOld.Controls.Add(Me.RBAtivarVolanteOld)
        Me.TabPageVolanteOld.Controls.Add(Me.GroupBox1)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelVolanteAtual)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelTeimosinhaOld)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelPrimaColonnaOld)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelTraRigheOld)
        Me.TabPageVolanteOld.Controls.Add(Me.LabelTeimosinha)
        Me.TabPageVolanteOld.Controls.Add(Me.LabelTraColonne)
        Me.TabPageVolanteOld.Controls.Add(Me.LabelPrimaColonna)
        Me.TabPageVolanteOld.Controls.Add(Me.LabelTraRighe)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelSecondoGruppoOld)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelTraColonneOld)
        Me.TabPageVolanteOld.Controls.Add(Me.LabelPrimaRiga)
        Me.TabPageVolanteOld.Controls.Add(Me.PanelPrimaRigaOld)
        Me.TabPageVolanteOld.Controls.Add(Me.LabelSecondoGruppo)
        Me.TabPageVolanteOld.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVolanteOld.Name = "TabPageVolanteOld"
        Me.TabPageVolanteOld.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageVolanteOld.Size = New System.Drawing.Size(688, 463)
        Me.TabPageVolanteOld.TabIndex = 0
        Me.TabPageVolanteOld.Text = "A"
        Me.TabPageVolanteOld.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoOld2
        '
        Me.PanelNomeJogoOld2.Controls.Add(Me.CbImprimirNomeJogoOld)
        Me.PanelNomeJogoOld2.Controls.Add(Me.CbImprimirNumVolOld)
        Me.PanelNomeJogoOld2.Controls.Add(Me.PanelNomeJogoOld)
        Me.PanelNomeJogoOld2.Controls.Add(Me.LabelNomeJogoOld)
        Me.PanelNomeJogoOld2.Location = New System.Drawing.Point(491, 290)
        Me.PanelNomeJogoOld2.Name = "PanelNomeJogoOld2"
        Me.PanelNomeJogoOld2.Size = New System.Drawing.Size(171, 123)
        Me.PanelNomeJogoOld2.TabIndex = 36
        '
        'CbImprimirNomeJogoOld
        '
        Me.CbImprimirNomeJogoOld.AutoSize = True
        Me.CbImprimirNomeJogoOld.Checked = True
        Me.CbImprimirNomeJogoOld.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNomeJogoOld.Location = New System.Drawing.Point(3, 64)
        Me.CbImprimirNomeJogoOld.Name = "CbImprimirNomeJogoOld"
        Me.CbImprimirNomeJogoOld.Size = New System.Drawing.Size(137, 17)
        Me.CbImprimirNomeJogoOld.TabIndex = 23
        Me.CbImprimirNomeJogoOld.Text = "Imprimir o nome do jogo"
        Me.CbImprimirNomeJogoOld.UseVisualStyleBackColor = True
        '
        'CbImprimirNumVolOld
        '
        Me.CbImprimirNumVolOld.AutoSize = True
        Me.CbImprimirNumVolOld.Checked = True
        Me.CbImprimirNumVolOld.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CbImprimirNumVolOld.Location = New System.Drawing.Point(3, 94)
        Me.CbImprimirNumVolOld.Name = "CbImprimirNumVolOld"
        Me.CbImprimirNumVolOld.Size = New System.Drawing.Size(161, 17)
        Me.CbImprimirNumVolOld.TabIndex = 22
        Me.CbImprimirNumVolOld.Text = "Imprimir o número do volante"
        Me.CbImprimirNumVolOld.UseVisualStyleBackColor = True
        '
        'PanelNomeJogoOld
        '
        Me.PanelNomeJogoOld.Controls.Add(Me.NUDnomeJogoOld)
        Me.PanelNomeJogoOld.Location = New System.Drawing.Point(3, 19)
        Me.PanelNomeJogoOld.Name = "PanelNomeJogoOld"
        Me.PanelNomeJogoOld.Size = New System.Drawing.Size(126, 38)
        Me.PanelNomeJogoOld.TabIndex = 20
        '
        'NUDnomeJogoOld
        '
        Me.NUDnomeJogoOld.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUDnomeJogoOld.BackColor = System.Drawing.Color.Beige
        Me.NUDnomeJogoOld.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDnomeJogoOld.Location = New System.Drawing.Point(10, 7)
        Me.NUDnomeJogoOld.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDnomeJogoOld.Name = "NUDnomeJogoOld"
        Me.NUDnomeJogoOld.Size = New System.Drawing.Size(106, 23)
        Me.NUDnomeJogoOld.TabIndex = 3
        Me.NUDnomeJogoOld.Value = New Decimal(New Integer() {430, 0, 0, 0})
        '
        'LabelNomeJogoOld
        '
        Me.LabelNomeJogoOld.AutoSize = True
        Me.LabelNomeJogoOld.Location = New System.Drawing.Point(10, 3)
        Me.LabelNomeJogoOld.Name = "LabelNomeJogoOld"
        Me.LabelNomeJogoOld.Size = New System.Drawing.Size(146, 13)
        Me.LabelNomeJogoOld.TabIndex = 19
        Me.LabelNomeJogoOld.Text = "Distância linha nome do  jogo"
        '
        'RBAtivarVolanteOld
        '
        Me.RBAtivarVolanteOld.AutoSize = True
        Me.RBAtivarVolanteOld.Checked = True
        Me.RBAtivarVolanteOld.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RBAtivarVolanteOld.Location = New System.Drawing.Point(285, 17)
        Me.RBAtivarVolanteOld.Name = "RBAtivarVolanteOld"
        Me.RBAtivarVolanteOld.Size = New System.Drawing.Size(164, 17)
        Me.RBAtivarVolanteOld.TabIndex = 34
        Me.RBAtivarVolanteOld.TabStop = True
        Me.RBAtivarVolanteOld.Text = "Imprimir nesse tipo de volante"
        Me.RBAtivarVolanteOld.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelRBteimosinhaOld)
        Me.GroupBox1.Controls.Add(Me.CBattivaTeimosinhaOld)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 327)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(217, 114)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Teimosinha"
        '
        'PanelRBteimosinhaOld
        '
        Me.PanelRBteimosinhaOld.Controls.Add(Me.RB4concursosOld)
        Me.PanelRBteimosinhaOld.Controls.Add(Me.RB6concursosOld)
        Me.PanelRBteimosinhaOld.Controls.Add(Me.RB2ConcursosOld)
        Me.PanelRBteimosinhaOld.Location = New System.Drawing.Point(75, 19)
        Me.PanelRBteimosinhaOld.Name = "PanelRBteimosinhaOld"
        Me.PanelRBteimosinhaOld.Size = New System.Drawing.Size(130, 84)
        Me.PanelRBteimosinhaOld.TabIndex = 4
        '
        'RB4concursosOld
        '
        Me.RB4concursosOld.AutoSize = True
        Me.RB4concursosOld.Location = New System.Drawing.Point(17, 30)
        Me.RB4concursosOld.Name = "RB4concursosOld"
        Me.RB4concursosOld.Size = New System.Drawing.Size(83, 17)
        Me.RB4concursosOld.TabIndex = 2
        Me.RB4concursosOld.TabStop = True
        Me.RB4concursosOld.Text = "4 concursos"
        Me.RB4concursosOld.UseVisualStyleBackColor = True
        '
        'RB6concursosOld
        '
        Me.RB6concursosOld.AutoSize = True
        Me.RB6concursosOld.Location = New System.Drawing.Point(17, 54)
        Me.RB6concursosOld.Name = "RB6concursosOld"
        Me.RB6concursosOld.Size = New System.Drawing.Size(83, 17)
        Me.RB6concursosOld.TabIndex = 3
        Me.RB6concursosOld.TabStop = True
        Me.RB6concursosOld.Text = "6 concursos"
        Me.RB6concursosOld.UseVisualStyleBackColor = True
        '
        'RB2ConcursosOld
        '
        Me.RB2ConcursosOld.AutoSize = True
        Me.RB2ConcursosOld.Location = New System.Drawing.Point(17, 6)
        Me.RB2ConcursosOld.Name = "RB2ConcursosOld"
        Me.RB2ConcursosOld.Size = New System.Drawing.Size(83, 17)
        Me.RB2ConcursosOld.TabIndex = 1
        Me.RB2ConcursosOld.TabStop = True
        Me.RB2ConcursosOld.Text = "2 concursos"
        Me.RB2ConcursosOld.UseVisualStyleBackColor = True
        '
        'CBattivaTeimosinhaOld
        '
        Me.CBattivaTeimosinhaOld.AutoSize = True
        Me.CBattivaTeimosinhaOld.Location = New System.Drawing.Point(16, 19)
        Me.CBattivaTeimosinhaOld.Name = "CBattivaTeimosinhaOld"
        Me.CBattivaTeimosinhaOld.Size = New System.Drawing.Size(53, 17)
        Me.CBattivaTeimosinhaOld.TabIndex = 0
        Me.CBattivaTeimosinhaOld.Text = "Ativar"
        Me.CBattivaTeimosinhaOld.UseVisualStyleBackColor = True
        '
        'PanelVolanteAtual
        '
        Me.PanelVolanteAtual.BackgroundImage = My.Resources.Resources.LF4
        Me.PanelVolanteAtual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelVolanteAtual.Controls.Add(Me.LabelLinhaJogo)
        Me.PanelVolanteAtual.Controls.Add(Me.PbPrimaRigaOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbTeimosinhaOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbTraRigheOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbTraColonneOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbPrimaColonnaOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbSecondoGruppoOld)
        Me.PanelVolanteAtual.Controls.Add(Me.PbNomeJogoOld)
        Me.PanelVolanteAtual.Location = New System.Drawing.Point(6, 12)
        Me.PanelVolanteAtual.Name = "PanelVolanteAtual"
        Me.PanelVolanteAtual.Size = New System.Drawing.Size(236, 296)
        Me.PanelVolanteAtual.TabIndex = 2
        '
        'LabelLinhaJogo
        '
        Me.LabelLinhaJogo.AutoSize = True
        Me.LabelLinhaJogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLinhaJogo.Location = New System.Drawing.Point(59, 247)
        Me.LabelLinhaJogo.Name = "LabelLinhaJogo"
        Me.LabelLinhaJogo.Size = New System.Drawing.Size(118, 13)
        Me.LabelLinhaJogo.TabIndex = 21
        Me.LabelLinhaJogo.Text = "Nome do jogo - 000"
        '
        'PbPrimaRigaOld
        '
        Me.PbPrimaRigaOld.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaRigaOld.Image = My.Resources.Resources.VolPrimaRiga
        Me.PbPrimaRigaOld.Location = New System.Drawing.Point(32, 34)
        Me.PbPrimaRigaOld.Name = "PbPrimaRigaOld"
        Me.PbPrimaRigaOld.Size = New System.Drawing.Size(37, 42)
        Me.PbPrimaRigaOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbPrimaRigaOld.TabIndex = 1
        Me.PbPrimaRigaOld.TabStop = False
        Me.PbPrimaRigaOld.Visible = False
        '
        'PbTeimosinhaOld
        '
        Me.PbTeimosinhaOld.BackColor = System.Drawing.Color.Transparent
        Me.PbTeimosinhaOld.Image = My.Resources.Resources.VolLinhaTeimosinha
        Me.PbTeimosinhaOld.Location = New System.Drawing.Point(10, 5)
        Me.PbTeimosinhaOld.Name = "PbTeimosinhaOld"
        Me.PbTeimosinhaOld.Size = New System.Drawing.Size(53, 204)
        Me.PbTeimosinhaOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbTeimosinhaOld.TabIndex = 19
        Me.PbTeimosinhaOld.TabStop = False
        Me.PbTeimosinhaOld.Visible = False
        '
        'PbTraRigheOld
        '
        Me.PbTraRigheOld.BackColor = System.Drawing.Color.Transparent
        Me.PbTraRigheOld.Image = My.Resources.Resources.VolTraRighe
        Me.PbTraRigheOld.Location = New System.Drawing.Point(60, 31)
        Me.PbTraRigheOld.Name = "PbTraRigheOld"
        Me.PbTraRigheOld.Size = New System.Drawing.Size(110, 35)
        Me.PbTraRigheOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbTraRigheOld.TabIndex = 4
        Me.PbTraRigheOld.TabStop = False
        Me.PbTraRigheOld.Visible = False
        '
        'PbTraColonneOld
        '
        Me.PbTraColonneOld.BackColor = System.Drawing.Color.Transparent
        Me.PbTraColonneOld.Image = My.Resources.Resources.VolTraColonne
        Me.PbTraColonneOld.Location = New System.Drawing.Point(167, 55)
        Me.PbTraColonneOld.Name = "PbTraColonneOld"
        Me.PbTraColonneOld.Size = New System.Drawing.Size(33, 116)
        Me.PbTraColonneOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbTraColonneOld.TabIndex = 2
        Me.PbTraColonneOld.TabStop = False
        Me.PbTraColonneOld.Visible = False
        '
        'PbPrimaColonnaOld
        '
        Me.PbPrimaColonnaOld.BackColor = System.Drawing.Color.Transparent
        Me.PbPrimaColonnaOld.Image = My.Resources.Resources.VolPrimaCol
        Me.PbPrimaColonnaOld.Location = New System.Drawing.Point(173, 4)
        Me.PbPrimaColonnaOld.Name = "PbPrimaColonnaOld"
        Me.PbPrimaColonnaOld.Size = New System.Drawing.Size(37, 62)
        Me.PbPrimaColonnaOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbPrimaColonnaOld.TabIndex = 0
        Me.PbPrimaColonnaOld.TabStop = False
        Me.PbPrimaColonnaOld.Visible = False
        '
        'PbSecondoGruppoOld
        '
        Me.PbSecondoGruppoOld.Image = My.Resources.Resources.VolSecondoGruppo
        Me.PbSecondoGruppoOld.Location = New System.Drawing.Point(173, 4)
        Me.PbSecondoGruppoOld.Name = "PbSecondoGruppoOld"
        Me.PbSecondoGruppoOld.Size = New System.Drawing.Size(45, 122)
        Me.PbSecondoGruppoOld.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSecondoGruppoOld.TabIndex = 20
        Me.PbSecondoGruppoOld.TabStop = False
        Me.PbSecondoGruppoOld.Visible = False
        '
        'PbNomeJogoOld
        '
        Me.PbNomeJogoOld.Image = My.Resources.Resources.VolNomeJogoOld
        Me.PbNomeJogoOld.Location = New System.Drawing.Point(32, 5)
        Me.PbNomeJogoOld.Name = "PbNomeJogoOld"
        Me.PbNomeJogoOld.Size = New System.Drawing.Size(26, 255)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
