Partial Public Class Statistiche
    Inherits System.Windows.Forms.Form

    ' The page of the draws' tab (TabControlSorteios sits in it).
    Friend WithEvents TabPageSorteios As System.Windows.Forms.TabPage

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.n5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CSN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cancella = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GroupBoxVerificarDaFile = New System.Windows.Forms.GroupBox()
        Me.LabelVerificarDaArquivo = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CheckBoxVerificarDaFile = New System.Windows.Forms.CheckBox()
        Me.ButtonVerificarDaArquivo = New System.Windows.Forms.Button()
        Me.TabPageSorteios = New System.Windows.Forms.TabPage()
        Me.TabControlSorteios = New System.Windows.Forms.TabControl()
        Me.TabPageSorteios_Numeros = New System.Windows.Forms.TabPage()
        Me.TabPageSorteios_Grafico = New System.Windows.Forms.TabPage()
        Me.Pbox = New System.Windows.Forms.PictureBox()
        Me.BarraV = New System.Windows.Forms.VScrollBar()
        Me.ButtonExportar = New System.Windows.Forms.Button()
        Me.SaveFileDialogExportar = New System.Windows.Forms.SaveFileDialog()
        Me.PbBarra = New System.Windows.Forms.ProgressBar()
        Me.PbBarraV = New System.Windows.Forms.ProgressBar()
        Me.TabPageFracoes = New System.Windows.Forms.TabPage()
        Me.PanelGeralFracoesCombinacoes = New System.Windows.Forms.Panel()
        Me.LabelQuantFracoesCombinacoes = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.PanelFracoesCombinacoes = New System.Windows.Forms.Panel()
        Me.NUDfracoes = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LabelFracoesQuantidadeDeCombinacoes = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ButtonFracoesProcessar = New System.Windows.Forms.Button()
        Me.PbFracoes = New System.Windows.Forms.ProgressBar()
        Me.DGVfracoes = New System.Windows.Forms.DataGridView()
        Me.ButtonFracoesVer = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ComboBoxFracoesVer = New System.Windows.Forms.ComboBox()
        Me.DGV_Fracoes_Ultimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Fracoes_Combinacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DGV_Fracoes_Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonFracoesExportar = New System.Windows.Forms.Button()
        Me.LinkLabelLerTextFracoes = New System.Windows.Forms.LinkLabel()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageRisultati = New System.Windows.Forms.TabPage()
        Me.DGVrisultatoSt = New System.Windows.Forms.DataGridView()
        Me.TabPageConfrontar = New System.Windows.Forms.TabPage()
        Me.ButtonConfrontar = New System.Windows.Forms.Button()
        Me.DGVJogos = New System.Windows.Forms.DataGridView()
        Me.GroupBoxPontos = New System.Windows.Forms.GroupBox()
        Me.CBpontos11 = New System.Windows.Forms.CheckBox()
        Me.CBpontos12 = New System.Windows.Forms.CheckBox()
        Me.CBpontos13 = New System.Windows.Forms.CheckBox()
        Me.CBpontos14 = New System.Windows.Forms.CheckBox()
        Me.CBpontos15 = New System.Windows.Forms.CheckBox()
        Me.TabPageConsecutivi = New System.Windows.Forms.TabPage()
        Me.LabelConcursosElaborados = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DGVconsecutivos = New System.Windows.Forms.DataGridView()
        Me.TabPageParImpar = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGVparesImpares = New System.Windows.Forms.DataGridView()
        Me.PI2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PI13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageAtrasados = New System.Windows.Forms.TabPage()
        Me.DGVatrasados = New System.Windows.Forms.DataGridView()
        Me.DezenaAtraz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltimaAtras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaximaAtras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MediaAtras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPageSequencias = New System.Windows.Forms.TabPage()
        Me.DGVsequencias = New System.Windows.Forms.DataGridView()
        Me.DezenaSeq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ultima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maxima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPageTotais = New System.Windows.Forms.TabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DGVtotali = New System.Windows.Forms.DataGridView()
        Me.Dezena = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Totali = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Perc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageSomas = New System.Windows.Forms.TabPage()
        Me.PBsomme = New System.Windows.Forms.PictureBox()
        Me.Timer1Sub4 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPageConfrontarJogos = New System.Windows.Forms.TabPage()
        Me.DGVConfrontarTodos = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonPasta = New System.Windows.Forms.Button()
        Me.TextBoxPasta = New System.Windows.Forms.TextBox()
        Me.ButtonConfrontarTodos = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Fechamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Apostas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pontos15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pontos14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pontos13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pontos12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pontos11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioButtonTodos = New System.Windows.Forms.RadioButton()
        Me.NUDsorteio = New System.Windows.Forms.NumericUpDown()
        Me.RadioButtonSelezionato = New System.Windows.Forms.RadioButton()
        Me.PanelSorteios = New System.Windows.Forms.Panel()
        Me.LinkLabelExemplo = New System.Windows.Forms.LinkLabel()
        Me.TabPageRepeticoes = New System.Windows.Forms.TabPage()
        Me.DGVrepeticoes = New System.Windows.Forms.DataGridView()
        Me.TabPagePersonalizados = New System.Windows.Forms.TabPage()
        Me.ButtonNovoFiltro = New System.Windows.Forms.Button()
        Me.PanelFiltrosPessoais = New System.Windows.Forms.Panel()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.TabPageLinhasColunas = New System.Windows.Forms.TabPage()
        Me.PanelLinhasColunasGeral = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelDescrizioneLinhasColunas = New System.Windows.Forms.Label()
        Me.PanelLinhasColunasSx = New System.Windows.Forms.Panel()
        Me.PanelLinhasColunasDx = New System.Windows.Forms.Panel()
        Me.PanelLinhasColunasAlto = New System.Windows.Forms.Panel()
        Me.Q0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Q13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkLabelExemploLinhasColunas = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelQuantidadeTotais = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RbTotaisNumero = New System.Windows.Forms.RadioButton()
        Me.RbTotaisTodos = New System.Windows.Forms.RadioButton()
        Me.NUDultimosTotais = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ButtonAtualizarTotais = New System.Windows.Forms.Button()
        Me.c5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPagePosicoes = New System.Windows.Forms.TabPage()
        Me.LabelDescrizionePosizioni = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PanelPosicoes = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Sorteio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataJ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.P11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageGruposDeDezenas = New System.Windows.Forms.TabPage()
        Me.PanelGeralGruposDeDezenas = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PanelGruposDezenas = New System.Windows.Forms.Panel()
        Me.LabelQuantDez = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonVerificar = New System.Windows.Forms.Button()
        Me.DGVso = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CB15Punti = New System.Windows.Forms.CheckBox()
        Me.CB14Punti = New System.Windows.Forms.CheckBox()
        Me.Concurso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Punti14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Punti15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PbProcurar = New System.Windows.Forms.ProgressBar()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RbG19 = New System.Windows.Forms.RadioButton()
        Me.RbG18 = New System.Windows.Forms.RadioButton()
        Me.RbG17 = New System.Windows.Forms.RadioButton()
        Me.RbG23 = New System.Windows.Forms.RadioButton()
        Me.RbG22 = New System.Windows.Forms.RadioButton()
        Me.RbG21 = New System.Windows.Forms.RadioButton()
        Me.RbG20 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ButtonGelabora = New System.Windows.Forms.Button()
        Me.RbMenosSorteados = New System.Windows.Forms.RadioButton()
        Me.RbMaisSorteados = New System.Windows.Forms.RadioButton()
        Me.TabPageIntervalo = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.DGVintervalo = New System.Windows.Forms.DataGridView()
        Me.ButtonIntervaloNovo = New System.Windows.Forms.Button()
        Me.DGVconcursos = New System.Windows.Forms.DataGridView()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPageAfinidade = New System.Windows.Forms.TabPage()
        Me.PanelGeralAfinidade = New System.Windows.Forms.Panel()
        Me.DGVafinidade = New System.Windows.Forms.DataGridView()
        Me.Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NUDconcursoInizioAf = New System.Windows.Forms.NumericUpDown()
        Me.NUDconcursoFineAf = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ButtonAtualizarAf = New System.Windows.Forms.Button()
        Me.LabelDescrizioneAfinidade = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Dezenas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InizioIntervalo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FineIntervalo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvColonnaCancelar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Alterar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Tabella = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ArConc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Concursos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PbFrecciaDown3 = New System.Windows.Forms.PictureBox()
        Me.PbFrecciaUp3 = New System.Windows.Forms.PictureBox()
        Me.PbFrecciaDown2 = New System.Windows.Forms.PictureBox()
        Me.PbFrecciaUp2 = New System.Windows.Forms.PictureBox()
        Me.PbFrecciaUp = New System.Windows.Forms.PictureBox()
        Me.PbFrecciaDown = New System.Windows.Forms.PictureBox()
        Me.LinkLabelAdizionar = New System.Windows.Forms.LinkLabel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DGVrepeticoesG = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LinkLabelExemploRepeticoesG = New System.Windows.Forms.LinkLabel()
        Me.LabelDescrizioneRepeticoesGrupos = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LinkLabelAbas = New System.Windows.Forms.LinkLabel()
        Me.NUDconcursoFinePerson = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.NUDconcursoInizioPerson = New System.Windows.Forms.NumericUpDown()
        Me.ButtonAtualizarEstPerson = New System.Windows.Forms.Button()
        Me.BarraPersonalizadas = New System.Windows.Forms.VScrollBar()
        Me.LabelContaPersonalizadas = New System.Windows.Forms.Label()
        Me.PanelBenete = New System.Windows.Forms.Panel()
        Me.CbBebete = New System.Windows.Forms.CheckBox()
        Me.ButtonBenete = New System.Windows.Forms.Button()
        Me.Numero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.n4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBoxVerificarDaFile.SuspendLayout()
        Me.TabPageSorteios.SuspendLayout()
        Me.TabControlSorteios.SuspendLayout()
        Me.TabPageSorteios_Grafico.SuspendLayout()
        Me.TabPageFracoes.SuspendLayout()
        Me.PanelGeralFracoesCombinacoes.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageRisultati.SuspendLayout()
        Me.TabPageConfrontar.SuspendLayout()
        Me.GroupBoxPontos.SuspendLayout()
        Me.TabPageConsecutivi.SuspendLayout()
        Me.TabPageParImpar.SuspendLayout()
        Me.TabPageAtrasados.SuspendLayout()
        Me.TabPageSequencias.SuspendLayout()
        Me.TabPageTotais.SuspendLayout()
        Me.TabPageSomas.SuspendLayout()
        Me.TabPageConfrontarJogos.SuspendLayout()
        Me.PanelSorteios.SuspendLayout()
        Me.TabPageRepeticoes.SuspendLayout()
        Me.TabPagePersonalizados.SuspendLayout()
        Me.TabPageLinhasColunas.SuspendLayout()
        Me.PanelLinhasColunasGeral.SuspendLayout()
        Me.PanelLinhasColunasSx.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelQuantidadeTotais.SuspendLayout()
        Me.TabPagePosicoes.SuspendLayout()
        Me.TabPageGruposDeDezenas.SuspendLayout()
        Me.PanelGeralGruposDeDezenas.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPageIntervalo.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPageAfinidade.SuspendLayout()
        Me.PanelGeralAfinidade.SuspendLayout()
        Me.PanelBenete.SuspendLayout()
        CType(Me.Pbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDfracoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVfracoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVrisultatoSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVJogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVconsecutivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVparesImpares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVatrasados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVsequencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVtotali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBsomme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVConfrontarTodos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsorteio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVrepeticoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDultimosTotais, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVintervalo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVconcursos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVafinidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcursoInizioAf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcursoFineAf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFrecciaDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFrecciaUp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFrecciaDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFrecciaUp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFrecciaUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbFrecciaDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVrepeticoesG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcursoFinePerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDconcursoInizioPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1Sub4
        '
        Me.Timer1Sub4.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Fechamentos (*.flt)|*.flt|Todos os arquivos (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Escolher um arquivo da pasta"
        '
        'SaveFileDialogExportar
        '
        Me.SaveFileDialogExportar.Filter = "Imagem PNG (*.png)|*.png"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageRisultati)
        Me.TabControl1.Controls.Add(Me.TabPageConfrontar)
        Me.TabControl1.Controls.Add(Me.TabPageConfrontarJogos)
        Me.TabControl1.Controls.Add(Me.TabPageConsecutivi)
        Me.TabControl1.Controls.Add(Me.TabPageParImpar)
        Me.TabControl1.Controls.Add(Me.TabPageAtrasados)
        Me.TabControl1.Controls.Add(Me.TabPageSequencias)
        Me.TabControl1.Controls.Add(Me.TabPageTotais)
        Me.TabControl1.Controls.Add(Me.TabPageSomas)
        Me.TabControl1.Controls.Add(Me.TabPageRepeticoes)
        Me.TabControl1.Controls.Add(Me.TabPagePersonalizados)
        Me.TabControl1.Controls.Add(Me.TabPageLinhasColunas)
        Me.TabControl1.Controls.Add(Me.TabPagePosicoes)
        Me.TabControl1.Controls.Add(Me.TabPageGruposDeDezenas)
        Me.TabControl1.Controls.Add(Me.TabPageIntervalo)
        Me.TabControl1.Controls.Add(Me.TabPageAfinidade)
        Me.TabControl1.Controls.Add(Me.TabPageSorteios)
        Me.TabControl1.Controls.Add(Me.TabPageFracoes)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(888, 560)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageRisultati
        '
        Me.TabPageRisultati.Controls.Add(Me.DGVrisultatoSt)
        Me.TabPageRisultati.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRisultati.Name = "TabPageRisultati"
        Me.TabPageRisultati.Size = New System.Drawing.Size(880, 534)
        Me.TabPageRisultati.TabIndex = 0
        Me.TabPageRisultati.Text = "Resultados"
        Me.TabPageRisultati.UseVisualStyleBackColor = True
        '
        'DGVrisultatoSt
        '
        Me.DGVrisultatoSt.AllowUserToAddRows = False
        Me.DGVrisultatoSt.AllowUserToDeleteRows = False
        Me.DGVrisultatoSt.BackgroundColor = System.Drawing.Color.White
        Me.DGVrisultatoSt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVrisultatoSt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sorteio, Me.DataJ, Me.P15, Me.P14, Me.P13, Me.P12, Me.P11})
        Me.DGVrisultatoSt.Location = New System.Drawing.Point(6, 6)
        Me.DGVrisultatoSt.Name = "DGVrisultatoSt"
        Me.DGVrisultatoSt.Size = New System.Drawing.Size(866, 520)
        Me.DGVrisultatoSt.ReadOnly = True
        Me.DGVrisultatoSt.RowHeadersWidth = 30
        Me.DGVrisultatoSt.TabIndex = 0
        '
        'Sorteio
        '
        Me.Sorteio.HeaderText = "Concurso"
        Me.Sorteio.Name = "Sorteio"
        Me.Sorteio.ReadOnly = True
        Me.Sorteio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sorteio.Width = 80
        '
        'DataJ
        '
        Me.DataJ.HeaderText = "Data"
        Me.DataJ.Name = "DataJ"
        Me.DataJ.ReadOnly = True
        Me.DataJ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataJ.Width = 90
        '
        'P15
        '
        Me.P15.HeaderText = "15 pontos"
        Me.P15.Name = "P15"
        Me.P15.ReadOnly = True
        Me.P15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.P15.Width = 90
        '
        'P14
        '
        Me.P14.HeaderText = "14 pontos"
        Me.P14.Name = "P14"
        Me.P14.ReadOnly = True
        Me.P14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.P14.Width = 90
        '
        'P13
        '
        Me.P13.HeaderText = "13 pontos"
        Me.P13.Name = "P13"
        Me.P13.ReadOnly = True
        Me.P13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.P13.Width = 90
        '
        'P12
        '
        Me.P12.HeaderText = "12 pontos"
        Me.P12.Name = "P12"
        Me.P12.ReadOnly = True
        Me.P12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.P12.Width = 90
        '
        'P11
        '
        Me.P11.HeaderText = "11 pontos"
        Me.P11.Name = "P11"
        Me.P11.ReadOnly = True
        Me.P11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.P11.Width = 90
        '
        'TabPageConfrontar
        '
        Me.TabPageConfrontar.Controls.Add(Me.PanelSorteios)
        Me.TabPageConfrontar.Controls.Add(Me.GroupBoxPontos)
        Me.TabPageConfrontar.Controls.Add(Me.ButtonConfrontar)
        Me.TabPageConfrontar.Controls.Add(Me.LinkLabelAdizionar)
        Me.TabPageConfrontar.Controls.Add(Me.DGVJogos)
        Me.TabPageConfrontar.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConfrontar.Name = "TabPageConfrontar"
        Me.TabPageConfrontar.Size = New System.Drawing.Size(880, 534)
        Me.TabPageConfrontar.TabIndex = 1
        Me.TabPageConfrontar.Text = "Conferir"
        Me.TabPageConfrontar.UseVisualStyleBackColor = True
        '
        'PanelSorteios
        '
        Me.PanelSorteios.Controls.Add(Me.RadioButtonTodos)
        Me.PanelSorteios.Controls.Add(Me.RadioButtonSelezionato)
        Me.PanelSorteios.Controls.Add(Me.NUDsorteio)
        Me.PanelSorteios.Location = New System.Drawing.Point(6, 6)
        Me.PanelSorteios.Name = "PanelSorteios"
        Me.PanelSorteios.Size = New System.Drawing.Size(400, 60)
        Me.PanelSorteios.TabIndex = 0
        '
        'RadioButtonTodos
        '
        Me.RadioButtonTodos.Checked = True
        Me.RadioButtonTodos.Location = New System.Drawing.Point(6, 6)
        Me.RadioButtonTodos.Name = "RadioButtonTodos"
        Me.RadioButtonTodos.Size = New System.Drawing.Size(200, 17)
        Me.RadioButtonTodos.TabIndex = 0
        Me.RadioButtonTodos.Text = "Todos os concursos"
        Me.RadioButtonTodos.UseVisualStyleBackColor = True
        '
        'RadioButtonSelezionato
        '
        Me.RadioButtonSelezionato.Location = New System.Drawing.Point(6, 32)
        Me.RadioButtonSelezionato.Name = "RadioButtonSelezionato"
        Me.RadioButtonSelezionato.Size = New System.Drawing.Size(90, 17)
        Me.RadioButtonSelezionato.TabIndex = 1
        Me.RadioButtonSelezionato.Text = "Concurso:"
        Me.RadioButtonSelezionato.UseVisualStyleBackColor = True
        '
        'NUDsorteio
        '
        Me.NUDsorteio.Enabled = False
        Me.NUDsorteio.Location = New System.Drawing.Point(100, 30)
        Me.NUDsorteio.Name = "NUDsorteio"
        Me.NUDsorteio.Size = New System.Drawing.Size(80, 20)
        Me.NUDsorteio.TabIndex = 2
        '
        'GroupBoxPontos
        '
        Me.GroupBoxPontos.Controls.Add(Me.CBpontos15)
        Me.GroupBoxPontos.Controls.Add(Me.CBpontos14)
        Me.GroupBoxPontos.Controls.Add(Me.CBpontos13)
        Me.GroupBoxPontos.Controls.Add(Me.CBpontos12)
        Me.GroupBoxPontos.Controls.Add(Me.CBpontos11)
        Me.GroupBoxPontos.Location = New System.Drawing.Point(420, 6)
        Me.GroupBoxPontos.Name = "GroupBoxPontos"
        Me.GroupBoxPontos.Size = New System.Drawing.Size(330, 60)
        Me.GroupBoxPontos.TabIndex = 1
        Me.GroupBoxPontos.TabStop = False
        Me.GroupBoxPontos.Text = "Pontos"
        '
        'CBpontos15
        '
        Me.CBpontos15.Checked = True
        Me.CBpontos15.Location = New System.Drawing.Point(10, 25)
        Me.CBpontos15.Name = "CBpontos15"
        Me.CBpontos15.Size = New System.Drawing.Size(60, 17)
        Me.CBpontos15.TabIndex = 0
        Me.CBpontos15.Text = "15"
        Me.CBpontos15.UseVisualStyleBackColor = True
        '
        'CBpontos14
        '
        Me.CBpontos14.Checked = True
        Me.CBpontos14.Location = New System.Drawing.Point(72, 25)
        Me.CBpontos14.Name = "CBpontos14"
        Me.CBpontos14.Size = New System.Drawing.Size(60, 17)
        Me.CBpontos14.TabIndex = 1
        Me.CBpontos14.Text = "14"
        Me.CBpontos14.UseVisualStyleBackColor = True
        '
        'CBpontos13
        '
        Me.CBpontos13.Checked = True
        Me.CBpontos13.Location = New System.Drawing.Point(134, 25)
        Me.CBpontos13.Name = "CBpontos13"
        Me.CBpontos13.Size = New System.Drawing.Size(60, 17)
        Me.CBpontos13.TabIndex = 2
        Me.CBpontos13.Text = "13"
        Me.CBpontos13.UseVisualStyleBackColor = True
        '
        'CBpontos12
        '
        Me.CBpontos12.Checked = True
        Me.CBpontos12.Location = New System.Drawing.Point(196, 25)
        Me.CBpontos12.Name = "CBpontos12"
        Me.CBpontos12.Size = New System.Drawing.Size(60, 17)
        Me.CBpontos12.TabIndex = 3
        Me.CBpontos12.Text = "12"
        Me.CBpontos12.UseVisualStyleBackColor = True
        '
        'CBpontos11
        '
        Me.CBpontos11.Checked = True
        Me.CBpontos11.Location = New System.Drawing.Point(258, 25)
        Me.CBpontos11.Name = "CBpontos11"
        Me.CBpontos11.Size = New System.Drawing.Size(60, 17)
        Me.CBpontos11.TabIndex = 4
        Me.CBpontos11.Text = "11"
        Me.CBpontos11.UseVisualStyleBackColor = True
        '
        'ButtonConfrontar
        '
        Me.ButtonConfrontar.Location = New System.Drawing.Point(770, 22)
        Me.ButtonConfrontar.Name = "ButtonConfrontar"
        Me.ButtonConfrontar.Size = New System.Drawing.Size(100, 25)
        Me.ButtonConfrontar.TabIndex = 2
        Me.ButtonConfrontar.Text = "Conferir"
        Me.ButtonConfrontar.UseVisualStyleBackColor = True
        '
        'LinkLabelAdizionar
        '
        Me.LinkLabelAdizionar.Location = New System.Drawing.Point(6, 72)
        Me.LinkLabelAdizionar.Name = "LinkLabelAdizionar"
        Me.LinkLabelAdizionar.Size = New System.Drawing.Size(120, 13)
        Me.LinkLabelAdizionar.TabIndex = 3
        Me.LinkLabelAdizionar.Text = "Adicionar aposta"
        '
        'DGVJogos
        '
        Me.DGVJogos.AllowUserToAddRows = False
        Me.DGVJogos.AllowUserToDeleteRows = False
        Me.DGVJogos.BackgroundColor = System.Drawing.Color.White
        Me.DGVJogos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVJogos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.n1, Me.n2, Me.n3, Me.n4, Me.n5, Me.n6, Me.n7, Me.n8, Me.n9, Me.n10, Me.n11, Me.n12, Me.n13, Me.n14, Me.n15, Me.CSN, Me.Cancella})
        Me.DGVJogos.Location = New System.Drawing.Point(6, 90)
        Me.DGVJogos.Name = "DGVJogos"
        Me.DGVJogos.Size = New System.Drawing.Size(866, 436)
        Me.DGVJogos.ReadOnly = True
        Me.DGVJogos.RowHeadersWidth = 30
        Me.DGVJogos.TabIndex = 4
        '
        'n1
        '
        Me.n1.HeaderText = "1"
        Me.n1.Name = "n1"
        Me.n1.ReadOnly = True
        Me.n1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n1.Width = 32
        '
        'n2
        '
        Me.n2.HeaderText = "2"
        Me.n2.Name = "n2"
        Me.n2.ReadOnly = True
        Me.n2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n2.Width = 32
        '
        'n3
        '
        Me.n3.HeaderText = "3"
        Me.n3.Name = "n3"
        Me.n3.ReadOnly = True
        Me.n3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n3.Width = 32
        '
        'n4
        '
        Me.n4.HeaderText = "4"
        Me.n4.Name = "n4"
        Me.n4.ReadOnly = True
        Me.n4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n4.Width = 32
        '
        'n5
        '
        Me.n5.HeaderText = "5"
        Me.n5.Name = "n5"
        Me.n5.ReadOnly = True
        Me.n5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n5.Width = 32
        '
        'n6
        '
        Me.n6.HeaderText = "6"
        Me.n6.Name = "n6"
        Me.n6.ReadOnly = True
        Me.n6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n6.Width = 32
        '
        'n7
        '
        Me.n7.HeaderText = "7"
        Me.n7.Name = "n7"
        Me.n7.ReadOnly = True
        Me.n7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n7.Width = 32
        '
        'n8
        '
        Me.n8.HeaderText = "8"
        Me.n8.Name = "n8"
        Me.n8.ReadOnly = True
        Me.n8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n8.Width = 32
        '
        'n9
        '
        Me.n9.HeaderText = "9"
        Me.n9.Name = "n9"
        Me.n9.ReadOnly = True
        Me.n9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n9.Width = 32
        '
        'n10
        '
        Me.n10.HeaderText = "10"
        Me.n10.Name = "n10"
        Me.n10.ReadOnly = True
        Me.n10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n10.Width = 32
        '
        'n11
        '
        Me.n11.HeaderText = "11"
        Me.n11.Name = "n11"
        Me.n11.ReadOnly = True
        Me.n11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n11.Width = 32
        '
        'n12
        '
        Me.n12.HeaderText = "12"
        Me.n12.Name = "n12"
        Me.n12.ReadOnly = True
        Me.n12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n12.Width = 32
        '
        'n13
        '
        Me.n13.HeaderText = "13"
        Me.n13.Name = "n13"
        Me.n13.ReadOnly = True
        Me.n13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n13.Width = 32
        '
        'n14
        '
        Me.n14.HeaderText = "14"
        Me.n14.Name = "n14"
        Me.n14.ReadOnly = True
        Me.n14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n14.Width = 32
        '
        'n15
        '
        Me.n15.HeaderText = "15"
        Me.n15.Name = "n15"
        Me.n15.ReadOnly = True
        Me.n15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.n15.Width = 32
        '
        'CSN
        '
        Me.CSN.HeaderText = "CSN"
        Me.CSN.Name = "CSN"
        Me.CSN.ReadOnly = True
        Me.CSN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CSN.Width = 80
        '
        'Cancella
        '
        Me.Cancella.HeaderText = ""
        Me.Cancella.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Cancella.Name = "Cancella"
        Me.Cancella.ReadOnly = True
        Me.Cancella.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cancella.Width = 24
        '
        'TabPageConfrontarJogos
        '
        Me.TabPageConfrontarJogos.Controls.Add(Me.Label6)
        Me.TabPageConfrontarJogos.Controls.Add(Me.TextBoxPasta)
        Me.TabPageConfrontarJogos.Controls.Add(Me.ButtonPasta)
        Me.TabPageConfrontarJogos.Controls.Add(Me.ButtonConfrontarTodos)
        Me.TabPageConfrontarJogos.Controls.Add(Me.DGVConfrontarTodos)
        Me.TabPageConfrontarJogos.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConfrontarJogos.Name = "TabPageConfrontarJogos"
        Me.TabPageConfrontarJogos.Size = New System.Drawing.Size(880, 534)
        Me.TabPageConfrontarJogos.TabIndex = 2
        Me.TabPageConfrontarJogos.Text = "Conferir fechamentos"
        Me.TabPageConfrontarJogos.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Pasta dos fechamentos (*.flt):"
        '
        'TextBoxPasta
        '
        Me.TextBoxPasta.Location = New System.Drawing.Point(180, 7)
        Me.TextBoxPasta.Name = "TextBoxPasta"
        Me.TextBoxPasta.Size = New System.Drawing.Size(500, 20)
        Me.TextBoxPasta.TabIndex = 1
        '
        'ButtonPasta
        '
        Me.ButtonPasta.Location = New System.Drawing.Point(686, 5)
        Me.ButtonPasta.Name = "ButtonPasta"
        Me.ButtonPasta.Size = New System.Drawing.Size(34, 23)
        Me.ButtonPasta.TabIndex = 2
        Me.ButtonPasta.Text = "..."
        Me.ButtonPasta.UseVisualStyleBackColor = True
        '
        'ButtonConfrontarTodos
        '
        Me.ButtonConfrontarTodos.Location = New System.Drawing.Point(730, 5)
        Me.ButtonConfrontarTodos.Name = "ButtonConfrontarTodos"
        Me.ButtonConfrontarTodos.Size = New System.Drawing.Size(140, 23)
        Me.ButtonConfrontarTodos.TabIndex = 3
        Me.ButtonConfrontarTodos.Text = "Conferir todos"
        Me.ButtonConfrontarTodos.UseVisualStyleBackColor = True
        '
        'DGVConfrontarTodos
        '
        Me.DGVConfrontarTodos.AllowUserToAddRows = False
        Me.DGVConfrontarTodos.AllowUserToDeleteRows = False
        Me.DGVConfrontarTodos.BackgroundColor = System.Drawing.Color.White
        Me.DGVConfrontarTodos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVConfrontarTodos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Fechamento, Me.Apostas, Me.Pontos15, Me.Pontos14, Me.Pontos13, Me.Pontos12, Me.Pontos11})
        Me.DGVConfrontarTodos.Location = New System.Drawing.Point(6, 36)
        Me.DGVConfrontarTodos.Name = "DGVConfrontarTodos"
        Me.DGVConfrontarTodos.Size = New System.Drawing.Size(866, 490)
        Me.DGVConfrontarTodos.ReadOnly = True
        Me.DGVConfrontarTodos.RowHeadersWidth = 30
        Me.DGVConfrontarTodos.TabIndex = 4
        '
        'Fechamento
        '
        Me.Fechamento.HeaderText = "Fechamento"
        Me.Fechamento.Name = "Fechamento"
        Me.Fechamento.ReadOnly = True
        Me.Fechamento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Fechamento.Width = 330
        '
        'Apostas
        '
        Me.Apostas.HeaderText = "Apostas"
        Me.Apostas.Name = "Apostas"
        Me.Apostas.ReadOnly = True
        Me.Apostas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Apostas.Width = 70
        '
        'Pontos15
        '
        Me.Pontos15.HeaderText = "15 pontos"
        Me.Pontos15.Name = "Pontos15"
        Me.Pontos15.ReadOnly = True
        Me.Pontos15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pontos15.Width = 80
        '
        'Pontos14
        '
        Me.Pontos14.HeaderText = "14 pontos"
        Me.Pontos14.Name = "Pontos14"
        Me.Pontos14.ReadOnly = True
        Me.Pontos14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pontos14.Width = 80
        '
        'Pontos13
        '
        Me.Pontos13.HeaderText = "13 pontos"
        Me.Pontos13.Name = "Pontos13"
        Me.Pontos13.ReadOnly = True
        Me.Pontos13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pontos13.Width = 80
        '
        'Pontos12
        '
        Me.Pontos12.HeaderText = "12 pontos"
        Me.Pontos12.Name = "Pontos12"
        Me.Pontos12.ReadOnly = True
        Me.Pontos12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pontos12.Width = 80
        '
        'Pontos11
        '
        Me.Pontos11.HeaderText = "11 pontos"
        Me.Pontos11.Name = "Pontos11"
        Me.Pontos11.ReadOnly = True
        Me.Pontos11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Pontos11.Width = 80
        '
        'TabPageConsecutivi
        '
        Me.TabPageConsecutivi.Controls.Add(Me.Label2)
        Me.TabPageConsecutivi.Controls.Add(Me.Label3)
        Me.TabPageConsecutivi.Controls.Add(Me.LabelConcursosElaborados)
        Me.TabPageConsecutivi.Controls.Add(Me.Label23)
        Me.TabPageConsecutivi.Controls.Add(Me.DGVconsecutivos)
        Me.TabPageConsecutivi.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConsecutivi.Name = "TabPageConsecutivi"
        Me.TabPageConsecutivi.Size = New System.Drawing.Size(880, 534)
        Me.TabPageConsecutivi.TabIndex = 3
        Me.TabPageConsecutivi.Text = "Consecutivos"
        Me.TabPageConsecutivi.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(800, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Quantidade de dezenas consecutivas por concurso (dezenas sorteadas que têm a dezena vizinha também sorteada)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Concursos elaborados:"
        '
        'LabelConcursosElaborados
        '
        Me.LabelConcursosElaborados.Location = New System.Drawing.Point(140, 32)
        Me.LabelConcursosElaborados.Name = "LabelConcursosElaborados"
        Me.LabelConcursosElaborados.Size = New System.Drawing.Size(100, 13)
        Me.LabelConcursosElaborados.TabIndex = 2
        Me.LabelConcursosElaborados.Text = "0"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(6, 196)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(800, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Linha ""Concursos"": quantos concursos tiveram essa quantidade de consecutivas; ""%"": a porcentagem; ""Último"": o último concurso."
        '
        'DGVconsecutivos
        '
        Me.DGVconsecutivos.AllowUserToAddRows = False
        Me.DGVconsecutivos.AllowUserToDeleteRows = False
        Me.DGVconsecutivos.BackgroundColor = System.Drawing.Color.White
        Me.DGVconsecutivos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVconsecutivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c5, Me.c6, Me.c7, Me.c8, Me.c9, Me.c10, Me.c11, Me.c12, Me.c13, Me.c14, Me.c15})
        Me.DGVconsecutivos.Location = New System.Drawing.Point(6, 56)
        Me.DGVconsecutivos.Name = "DGVconsecutivos"
        Me.DGVconsecutivos.Size = New System.Drawing.Size(866, 130)
        Me.DGVconsecutivos.ReadOnly = True
        Me.DGVconsecutivos.RowHeadersWidth = 30
        Me.DGVconsecutivos.TabIndex = 4
        '
        'c5
        '
        Me.c5.HeaderText = "5"
        Me.c5.Name = "c5"
        Me.c5.ReadOnly = True
        Me.c5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c5.Width = 60
        '
        'c6
        '
        Me.c6.HeaderText = "6"
        Me.c6.Name = "c6"
        Me.c6.ReadOnly = True
        Me.c6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c6.Width = 60
        '
        'c7
        '
        Me.c7.HeaderText = "7"
        Me.c7.Name = "c7"
        Me.c7.ReadOnly = True
        Me.c7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c7.Width = 60
        '
        'c8
        '
        Me.c8.HeaderText = "8"
        Me.c8.Name = "c8"
        Me.c8.ReadOnly = True
        Me.c8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c8.Width = 60
        '
        'c9
        '
        Me.c9.HeaderText = "9"
        Me.c9.Name = "c9"
        Me.c9.ReadOnly = True
        Me.c9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c9.Width = 60
        '
        'c10
        '
        Me.c10.HeaderText = "10"
        Me.c10.Name = "c10"
        Me.c10.ReadOnly = True
        Me.c10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10.Width = 60
        '
        'c11
        '
        Me.c11.HeaderText = "11"
        Me.c11.Name = "c11"
        Me.c11.ReadOnly = True
        Me.c11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11.Width = 60
        '
        'c12
        '
        Me.c12.HeaderText = "12"
        Me.c12.Name = "c12"
        Me.c12.ReadOnly = True
        Me.c12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12.Width = 60
        '
        'c13
        '
        Me.c13.HeaderText = "13"
        Me.c13.Name = "c13"
        Me.c13.ReadOnly = True
        Me.c13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13.Width = 60
        '
        'c14
        '
        Me.c14.HeaderText = "14"
        Me.c14.Name = "c14"
        Me.c14.ReadOnly = True
        Me.c14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14.Width = 60
        '
        'c15
        '
        Me.c15.HeaderText = "15"
        Me.c15.Name = "c15"
        Me.c15.ReadOnly = True
        Me.c15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c15.Width = 60
        '
        'TabPageParImpar
        '
        Me.TabPageParImpar.Controls.Add(Me.Label1)
        Me.TabPageParImpar.Controls.Add(Me.DGVparesImpares)
        Me.TabPageParImpar.Location = New System.Drawing.Point(4, 22)
        Me.TabPageParImpar.Name = "TabPageParImpar"
        Me.TabPageParImpar.Size = New System.Drawing.Size(880, 534)
        Me.TabPageParImpar.TabIndex = 4
        Me.TabPageParImpar.Text = "Pares e ímpares"
        Me.TabPageParImpar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Quantidade de concursos por número de dezenas pares (P) e ímpares (I)"
        '
        'DGVparesImpares
        '
        Me.DGVparesImpares.AllowUserToAddRows = False
        Me.DGVparesImpares.AllowUserToDeleteRows = False
        Me.DGVparesImpares.BackgroundColor = System.Drawing.Color.White
        Me.DGVparesImpares.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVparesImpares.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PI2, Me.PI3, Me.PI4, Me.PI5, Me.PI6, Me.PI7, Me.PI8, Me.PI9, Me.PI10, Me.PI11, Me.PI12, Me.PI13})
        Me.DGVparesImpares.Location = New System.Drawing.Point(6, 36)
        Me.DGVparesImpares.Name = "DGVparesImpares"
        Me.DGVparesImpares.Size = New System.Drawing.Size(866, 130)
        Me.DGVparesImpares.ReadOnly = True
        Me.DGVparesImpares.RowHeadersWidth = 30
        Me.DGVparesImpares.TabIndex = 1
        '
        'PI2
        '
        Me.PI2.HeaderText = "2P 13I"
        Me.PI2.Name = "PI2"
        Me.PI2.ReadOnly = True
        Me.PI2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI2.Width = 62
        '
        'PI3
        '
        Me.PI3.HeaderText = "3P 12I"
        Me.PI3.Name = "PI3"
        Me.PI3.ReadOnly = True
        Me.PI3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI3.Width = 62
        '
        'PI4
        '
        Me.PI4.HeaderText = "4P 11I"
        Me.PI4.Name = "PI4"
        Me.PI4.ReadOnly = True
        Me.PI4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI4.Width = 62
        '
        'PI5
        '
        Me.PI5.HeaderText = "5P 10I"
        Me.PI5.Name = "PI5"
        Me.PI5.ReadOnly = True
        Me.PI5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI5.Width = 62
        '
        'PI6
        '
        Me.PI6.HeaderText = "6P 9I"
        Me.PI6.Name = "PI6"
        Me.PI6.ReadOnly = True
        Me.PI6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI6.Width = 62
        '
        'PI7
        '
        Me.PI7.HeaderText = "7P 8I"
        Me.PI7.Name = "PI7"
        Me.PI7.ReadOnly = True
        Me.PI7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI7.Width = 62
        '
        'PI8
        '
        Me.PI8.HeaderText = "8P 7I"
        Me.PI8.Name = "PI8"
        Me.PI8.ReadOnly = True
        Me.PI8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI8.Width = 62
        '
        'PI9
        '
        Me.PI9.HeaderText = "9P 6I"
        Me.PI9.Name = "PI9"
        Me.PI9.ReadOnly = True
        Me.PI9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI9.Width = 62
        '
        'PI10
        '
        Me.PI10.HeaderText = "10P 5I"
        Me.PI10.Name = "PI10"
        Me.PI10.ReadOnly = True
        Me.PI10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI10.Width = 62
        '
        'PI11
        '
        Me.PI11.HeaderText = "11P 4I"
        Me.PI11.Name = "PI11"
        Me.PI11.ReadOnly = True
        Me.PI11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI11.Width = 62
        '
        'PI12
        '
        Me.PI12.HeaderText = "12P 3I"
        Me.PI12.Name = "PI12"
        Me.PI12.ReadOnly = True
        Me.PI12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI12.Width = 62
        '
        'PI13
        '
        Me.PI13.HeaderText = "13P 2I"
        Me.PI13.Name = "PI13"
        Me.PI13.ReadOnly = True
        Me.PI13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.PI13.Width = 62
        '
        'TabPageAtrasados
        '
        Me.TabPageAtrasados.Controls.Add(Me.Label4)
        Me.TabPageAtrasados.Controls.Add(Me.DGVatrasados)
        Me.TabPageAtrasados.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAtrasados.Name = "TabPageAtrasados"
        Me.TabPageAtrasados.Size = New System.Drawing.Size(880, 534)
        Me.TabPageAtrasados.TabIndex = 5
        Me.TabPageAtrasados.Text = "Atrasos"
        Me.TabPageAtrasados.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(800, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Atrasos das dezenas: concursos seguidos em que a dezena não foi sorteada"
        '
        'DGVatrasados
        '
        Me.DGVatrasados.AllowUserToAddRows = False
        Me.DGVatrasados.AllowUserToDeleteRows = False
        Me.DGVatrasados.BackgroundColor = System.Drawing.Color.White
        Me.DGVatrasados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVatrasados.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DezenaAtraz, Me.UltimaAtras, Me.MaximaAtras, Me.DataGridViewTextBoxColumn2, Me.MediaAtras})
        Me.DGVatrasados.Location = New System.Drawing.Point(6, 36)
        Me.DGVatrasados.Name = "DGVatrasados"
        Me.DGVatrasados.Size = New System.Drawing.Size(600, 490)
        Me.DGVatrasados.ReadOnly = True
        Me.DGVatrasados.RowHeadersWidth = 30
        Me.DGVatrasados.TabIndex = 1
        '
        'DezenaAtraz
        '
        Me.DezenaAtraz.HeaderText = "Dezena"
        Me.DezenaAtraz.Name = "DezenaAtraz"
        Me.DezenaAtraz.ReadOnly = True
        Me.DezenaAtraz.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DezenaAtraz.Width = 60
        '
        'UltimaAtras
        '
        Me.UltimaAtras.HeaderText = "Atraso atual"
        Me.UltimaAtras.Name = "UltimaAtras"
        Me.UltimaAtras.ReadOnly = True
        Me.UltimaAtras.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.UltimaAtras.Width = 100
        '
        'MaximaAtras
        '
        Me.MaximaAtras.HeaderText = "Atraso máximo"
        Me.MaximaAtras.Name = "MaximaAtras"
        Me.MaximaAtras.ReadOnly = True
        Me.MaximaAtras.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MaximaAtras.Width = 100
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Concurso do máximo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'MediaAtras
        '
        Me.MediaAtras.HeaderText = "Atraso médio"
        Me.MediaAtras.Name = "MediaAtras"
        Me.MediaAtras.ReadOnly = True
        Me.MediaAtras.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.MediaAtras.Width = 100
        '
        'TabPageSequencias
        '
        Me.TabPageSequencias.Controls.Add(Me.Label7)
        Me.TabPageSequencias.Controls.Add(Me.DGVsequencias)
        Me.TabPageSequencias.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSequencias.Name = "TabPageSequencias"
        Me.TabPageSequencias.Size = New System.Drawing.Size(880, 534)
        Me.TabPageSequencias.TabIndex = 6
        Me.TabPageSequencias.Text = "Sequências"
        Me.TabPageSequencias.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(800, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Sequências das dezenas: concursos seguidos em que a dezena foi sorteada"
        '
        'DGVsequencias
        '
        Me.DGVsequencias.AllowUserToAddRows = False
        Me.DGVsequencias.AllowUserToDeleteRows = False
        Me.DGVsequencias.BackgroundColor = System.Drawing.Color.White
        Me.DGVsequencias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVsequencias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DezenaSeq, Me.Ultima, Me.Maxima, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn7})
        Me.DGVsequencias.Location = New System.Drawing.Point(6, 36)
        Me.DGVsequencias.Name = "DGVsequencias"
        Me.DGVsequencias.Size = New System.Drawing.Size(600, 490)
        Me.DGVsequencias.ReadOnly = True
        Me.DGVsequencias.RowHeadersWidth = 30
        Me.DGVsequencias.TabIndex = 1
        '
        'DezenaSeq
        '
        Me.DezenaSeq.HeaderText = "Dezena"
        Me.DezenaSeq.Name = "DezenaSeq"
        Me.DezenaSeq.ReadOnly = True
        Me.DezenaSeq.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DezenaSeq.Width = 60
        '
        'Ultima
        '
        Me.Ultima.HeaderText = "Sequência atual"
        Me.Ultima.Name = "Ultima"
        Me.Ultima.ReadOnly = True
        Me.Ultima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Ultima.Width = 100
        '
        'Maxima
        '
        Me.Maxima.HeaderText = "Sequência máxima"
        Me.Maxima.Name = "Maxima"
        Me.Maxima.ReadOnly = True
        Me.Maxima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Maxima.Width = 100
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Concurso da máxima"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Sequência média"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 100
        '
        'TabPageTotais
        '
        Me.TabPageTotais.Controls.Add(Me.Label5)
        Me.TabPageTotais.Controls.Add(Me.DGVtotali)
        Me.TabPageTotais.Controls.Add(Me.Panel1)
        Me.TabPageTotais.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTotais.Name = "TabPageTotais"
        Me.TabPageTotais.Size = New System.Drawing.Size(880, 534)
        Me.TabPageTotais.TabIndex = 7
        Me.TabPageTotais.Text = "Totais"
        Me.TabPageTotais.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(500, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Total de vezes que cada dezena foi sorteada"
        '
        'DGVtotali
        '
        Me.DGVtotali.AllowUserToAddRows = False
        Me.DGVtotali.AllowUserToDeleteRows = False
        Me.DGVtotali.BackgroundColor = System.Drawing.Color.White
        Me.DGVtotali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVtotali.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dezena, Me.Totali, Me.Perc})
        Me.DGVtotali.Location = New System.Drawing.Point(6, 36)
        Me.DGVtotali.Name = "DGVtotali"
        Me.DGVtotali.Size = New System.Drawing.Size(400, 490)
        Me.DGVtotali.ReadOnly = True
        Me.DGVtotali.RowHeadersWidth = 30
        Me.DGVtotali.TabIndex = 1
        '
        'Dezena
        '
        Me.Dezena.HeaderText = "Dezena"
        Me.Dezena.Name = "Dezena"
        Me.Dezena.ReadOnly = True
        Me.Dezena.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dezena.Width = 80
        '
        'Totali
        '
        Me.Totali.HeaderText = "Total"
        Me.Totali.Name = "Totali"
        Me.Totali.ReadOnly = True
        Me.Totali.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Totali.Width = 100
        '
        'Perc
        '
        Me.Perc.HeaderText = "%"
        Me.Perc.Name = "Perc"
        Me.Perc.ReadOnly = True
        Me.Perc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Perc.Width = 100
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelQuantidadeTotais)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(420, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(360, 130)
        Me.Panel1.TabIndex = 2
        '
        'PanelQuantidadeTotais
        '
        Me.PanelQuantidadeTotais.Controls.Add(Me.Label18)
        Me.PanelQuantidadeTotais.Controls.Add(Me.RbTotaisTodos)
        Me.PanelQuantidadeTotais.Controls.Add(Me.RbTotaisNumero)
        Me.PanelQuantidadeTotais.Controls.Add(Me.NUDultimosTotais)
        Me.PanelQuantidadeTotais.Controls.Add(Me.Label19)
        Me.PanelQuantidadeTotais.Controls.Add(Me.ButtonAtualizarTotais)
        Me.PanelQuantidadeTotais.Location = New System.Drawing.Point(6, 6)
        Me.PanelQuantidadeTotais.Name = "PanelQuantidadeTotais"
        Me.PanelQuantidadeTotais.Size = New System.Drawing.Size(340, 110)
        Me.PanelQuantidadeTotais.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(6, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(200, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Concursos considerados:"
        '
        'RbTotaisTodos
        '
        Me.RbTotaisTodos.Checked = True
        Me.RbTotaisTodos.Location = New System.Drawing.Point(6, 26)
        Me.RbTotaisTodos.Name = "RbTotaisTodos"
        Me.RbTotaisTodos.Size = New System.Drawing.Size(80, 17)
        Me.RbTotaisTodos.TabIndex = 1
        Me.RbTotaisTodos.Text = "Todos"
        Me.RbTotaisTodos.UseVisualStyleBackColor = True
        '
        'RbTotaisNumero
        '
        Me.RbTotaisNumero.Location = New System.Drawing.Point(6, 52)
        Me.RbTotaisNumero.Name = "RbTotaisNumero"
        Me.RbTotaisNumero.Size = New System.Drawing.Size(70, 17)
        Me.RbTotaisNumero.TabIndex = 2
        Me.RbTotaisNumero.Text = "Últimos"
        Me.RbTotaisNumero.UseVisualStyleBackColor = True
        '
        'NUDultimosTotais
        '
        Me.NUDultimosTotais.Enabled = False
        Me.NUDultimosTotais.Location = New System.Drawing.Point(80, 50)
        Me.NUDultimosTotais.Name = "NUDultimosTotais"
        Me.NUDultimosTotais.Size = New System.Drawing.Size(70, 20)
        Me.NUDultimosTotais.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(156, 53)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "concursos"
        '
        'ButtonAtualizarTotais
        '
        Me.ButtonAtualizarTotais.Location = New System.Drawing.Point(6, 80)
        Me.ButtonAtualizarTotais.Name = "ButtonAtualizarTotais"
        Me.ButtonAtualizarTotais.Size = New System.Drawing.Size(100, 23)
        Me.ButtonAtualizarTotais.TabIndex = 5
        Me.ButtonAtualizarTotais.Text = "Atualizar"
        Me.ButtonAtualizarTotais.UseVisualStyleBackColor = True
        '
        'TabPageSomas
        '
        Me.TabPageSomas.Controls.Add(Me.PBsomme)
        Me.TabPageSomas.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSomas.Name = "TabPageSomas"
        Me.TabPageSomas.Size = New System.Drawing.Size(880, 534)
        Me.TabPageSomas.TabIndex = 8
        Me.TabPageSomas.Text = "Somas"
        Me.TabPageSomas.UseVisualStyleBackColor = True
        '
        'PBsomme
        '
        Me.PBsomme.BackColor = System.Drawing.Color.White
        Me.PBsomme.Location = New System.Drawing.Point(6, 6)
        Me.PBsomme.Name = "PBsomme"
        Me.PBsomme.Size = New System.Drawing.Size(866, 520)
        Me.PBsomme.TabIndex = 0
        Me.PBsomme.TabStop = False
        '
        'TabPageRepeticoes
        '
        Me.TabPageRepeticoes.Controls.Add(Me.Label20)
        Me.TabPageRepeticoes.Controls.Add(Me.LinkLabelExemplo)
        Me.TabPageRepeticoes.Controls.Add(Me.DGVrepeticoes)
        Me.TabPageRepeticoes.Controls.Add(Me.Label21)
        Me.TabPageRepeticoes.Controls.Add(Me.LinkLabelExemploRepeticoesG)
        Me.TabPageRepeticoes.Controls.Add(Me.DGVrepeticoesG)
        Me.TabPageRepeticoes.Controls.Add(Me.LabelDescrizioneRepeticoesGrupos)
        Me.TabPageRepeticoes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageRepeticoes.Name = "TabPageRepeticoes"
        Me.TabPageRepeticoes.Size = New System.Drawing.Size(880, 534)
        Me.TabPageRepeticoes.TabIndex = 9
        Me.TabPageRepeticoes.Text = "Repetições"
        Me.TabPageRepeticoes.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(6, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(740, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Dezenas do concurso vindas dos concursos anteriores (Q0: do concurso anterior; Qn: saíram pela última vez n + 1 concursos antes)"
        '
        'LinkLabelExemplo
        '
        Me.LinkLabelExemplo.Location = New System.Drawing.Point(800, 8)
        Me.LinkLabelExemplo.Name = "LinkLabelExemplo"
        Me.LinkLabelExemplo.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabelExemplo.TabIndex = 1
        Me.LinkLabelExemplo.Text = "Exemplo"
        '
        'DGVrepeticoes
        '
        Me.DGVrepeticoes.AllowUserToAddRows = False
        Me.DGVrepeticoes.AllowUserToDeleteRows = False
        Me.DGVrepeticoes.BackgroundColor = System.Drawing.Color.White
        Me.DGVrepeticoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVrepeticoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Numero, Me.Data, Me.Q0, Me.Q1, Me.Q2, Me.Q3, Me.Q4, Me.Q5, Me.Q6, Me.Q7, Me.Q8, Me.Q9, Me.Q10, Me.Q11, Me.Q12, Me.Q13})
        Me.DGVrepeticoes.Location = New System.Drawing.Point(6, 28)
        Me.DGVrepeticoes.Name = "DGVrepeticoes"
        Me.DGVrepeticoes.Size = New System.Drawing.Size(866, 250)
        Me.DGVrepeticoes.ReadOnly = True
        Me.DGVrepeticoes.RowHeadersWidth = 30
        Me.DGVrepeticoes.TabIndex = 2
        '
        'Numero
        '
        Me.Numero.HeaderText = "Concurso"
        Me.Numero.Name = "Numero"
        Me.Numero.ReadOnly = True
        Me.Numero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Numero.Width = 70
        '
        'Data
        '
        Me.Data.HeaderText = "Data"
        Me.Data.Name = "Data"
        Me.Data.ReadOnly = True
        Me.Data.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Data.Width = 80
        '
        'Q0
        '
        Me.Q0.HeaderText = "Q0"
        Me.Q0.Name = "Q0"
        Me.Q0.ReadOnly = True
        Me.Q0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q0.Width = 48
        '
        'Q1
        '
        Me.Q1.HeaderText = "Q1"
        Me.Q1.Name = "Q1"
        Me.Q1.ReadOnly = True
        Me.Q1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q1.Width = 48
        '
        'Q2
        '
        Me.Q2.HeaderText = "Q2"
        Me.Q2.Name = "Q2"
        Me.Q2.ReadOnly = True
        Me.Q2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q2.Width = 48
        '
        'Q3
        '
        Me.Q3.HeaderText = "Q3"
        Me.Q3.Name = "Q3"
        Me.Q3.ReadOnly = True
        Me.Q3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q3.Width = 48
        '
        'Q4
        '
        Me.Q4.HeaderText = "Q4"
        Me.Q4.Name = "Q4"
        Me.Q4.ReadOnly = True
        Me.Q4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q4.Width = 48
        '
        'Q5
        '
        Me.Q5.HeaderText = "Q5"
        Me.Q5.Name = "Q5"
        Me.Q5.ReadOnly = True
        Me.Q5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q5.Width = 48
        '
        'Q6
        '
        Me.Q6.HeaderText = "Q6"
        Me.Q6.Name = "Q6"
        Me.Q6.ReadOnly = True
        Me.Q6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q6.Width = 48
        '
        'Q7
        '
        Me.Q7.HeaderText = "Q7"
        Me.Q7.Name = "Q7"
        Me.Q7.ReadOnly = True
        Me.Q7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q7.Width = 48
        '
        'Q8
        '
        Me.Q8.HeaderText = "Q8"
        Me.Q8.Name = "Q8"
        Me.Q8.ReadOnly = True
        Me.Q8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q8.Width = 48
        '
        'Q9
        '
        Me.Q9.HeaderText = "Q9"
        Me.Q9.Name = "Q9"
        Me.Q9.ReadOnly = True
        Me.Q9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q9.Width = 48
        '
        'Q10
        '
        Me.Q10.HeaderText = "Q10"
        Me.Q10.Name = "Q10"
        Me.Q10.ReadOnly = True
        Me.Q10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q10.Width = 48
        '
        'Q11
        '
        Me.Q11.HeaderText = "Q11"
        Me.Q11.Name = "Q11"
        Me.Q11.ReadOnly = True
        Me.Q11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q11.Width = 48
        '
        'Q12
        '
        Me.Q12.HeaderText = "Q12"
        Me.Q12.Name = "Q12"
        Me.Q12.ReadOnly = True
        Me.Q12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q12.Width = 48
        '
        'Q13
        '
        Me.Q13.HeaderText = "Q13"
        Me.Q13.Name = "Q13"
        Me.Q13.ReadOnly = True
        Me.Q13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Q13.Width = 48
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(6, 290)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(740, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Repetições em grupos de 5 dezenas (quantas dezenas de cada grupo estavam no mesmo grupo do concurso anterior)"
        '
        'LinkLabelExemploRepeticoesG
        '
        Me.LinkLabelExemploRepeticoesG.Location = New System.Drawing.Point(800, 290)
        Me.LinkLabelExemploRepeticoesG.Name = "LinkLabelExemploRepeticoesG"
        Me.LinkLabelExemploRepeticoesG.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabelExemploRepeticoesG.TabIndex = 4
        Me.LinkLabelExemploRepeticoesG.Text = "Exemplo"
        '
        'DGVrepeticoesG
        '
        Me.DGVrepeticoesG.AllowUserToAddRows = False
        Me.DGVrepeticoesG.AllowUserToDeleteRows = False
        Me.DGVrepeticoesG.BackgroundColor = System.Drawing.Color.White
        Me.DGVrepeticoesG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVrepeticoesG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9})
        Me.DGVrepeticoesG.Location = New System.Drawing.Point(6, 310)
        Me.DGVrepeticoesG.Name = "DGVrepeticoesG"
        Me.DGVrepeticoesG.Size = New System.Drawing.Size(600, 190)
        Me.DGVrepeticoesG.ReadOnly = True
        Me.DGVrepeticoesG.RowHeadersWidth = 30
        Me.DGVrepeticoesG.TabIndex = 5
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Concurso"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sorteadas 1-5"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Sorteadas 6-10"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Sorteadas 11-15"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Não sort. 1-5"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Não sort. 6-10"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'LabelDescrizioneRepeticoesGrupos
        '
        Me.LabelDescrizioneRepeticoesGrupos.Location = New System.Drawing.Point(6, 506)
        Me.LabelDescrizioneRepeticoesGrupos.Name = "LabelDescrizioneRepeticoesGrupos"
        Me.LabelDescrizioneRepeticoesGrupos.Size = New System.Drawing.Size(866, 20)
        Me.LabelDescrizioneRepeticoesGrupos.TabIndex = 6
        '
        'TabPagePersonalizados
        '
        Me.TabPagePersonalizados.Controls.Add(Me.ButtonNovoFiltro)
        Me.TabPagePersonalizados.Controls.Add(Me.Label29)
        Me.TabPagePersonalizados.Controls.Add(Me.NUDconcursoInizioPerson)
        Me.TabPagePersonalizados.Controls.Add(Me.Label36)
        Me.TabPagePersonalizados.Controls.Add(Me.NUDconcursoFinePerson)
        Me.TabPagePersonalizados.Controls.Add(Me.ButtonAtualizarEstPerson)
        Me.TabPagePersonalizados.Controls.Add(Me.LinkLabelAbas)
        Me.TabPagePersonalizados.Controls.Add(Me.LabelContaPersonalizadas)
        Me.TabPagePersonalizados.Controls.Add(Me.PanelFiltrosPessoais)
        Me.TabPagePersonalizados.Controls.Add(Me.BarraPersonalizadas)
        Me.TabPagePersonalizados.Controls.Add(Me.PbFrecciaUp)
        Me.TabPagePersonalizados.Controls.Add(Me.PbFrecciaDown)
        Me.TabPagePersonalizados.Controls.Add(Me.PbFrecciaUp2)
        Me.TabPagePersonalizados.Controls.Add(Me.PbFrecciaDown2)
        Me.TabPagePersonalizados.Controls.Add(Me.PbFrecciaUp3)
        Me.TabPagePersonalizados.Controls.Add(Me.PbFrecciaDown3)
        Me.TabPagePersonalizados.Controls.Add(Me.LabelDescrizione)
        Me.TabPagePersonalizados.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePersonalizados.Name = "TabPagePersonalizados"
        Me.TabPagePersonalizados.Size = New System.Drawing.Size(880, 534)
        Me.TabPagePersonalizados.TabIndex = 10
        Me.TabPagePersonalizados.Text = "Personalizados"
        Me.TabPagePersonalizados.UseVisualStyleBackColor = True
        '
        'ButtonNovoFiltro
        '
        Me.ButtonNovoFiltro.Location = New System.Drawing.Point(6, 6)
        Me.ButtonNovoFiltro.Name = "ButtonNovoFiltro"
        Me.ButtonNovoFiltro.Size = New System.Drawing.Size(100, 23)
        Me.ButtonNovoFiltro.TabIndex = 0
        Me.ButtonNovoFiltro.Text = "Novo filtro"
        Me.ButtonNovoFiltro.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(116, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(70, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Do concurso"
        '
        'NUDconcursoInizioPerson
        '
        Me.NUDconcursoInizioPerson.Location = New System.Drawing.Point(190, 8)
        Me.NUDconcursoInizioPerson.Name = "NUDconcursoInizioPerson"
        Me.NUDconcursoInizioPerson.Size = New System.Drawing.Size(70, 20)
        Me.NUDconcursoInizioPerson.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(266, 11)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 13)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "ao concurso"
        '
        'NUDconcursoFinePerson
        '
        Me.NUDconcursoFinePerson.Location = New System.Drawing.Point(340, 8)
        Me.NUDconcursoFinePerson.Name = "NUDconcursoFinePerson"
        Me.NUDconcursoFinePerson.Size = New System.Drawing.Size(70, 20)
        Me.NUDconcursoFinePerson.TabIndex = 4
        '
        'ButtonAtualizarEstPerson
        '
        Me.ButtonAtualizarEstPerson.Location = New System.Drawing.Point(420, 6)
        Me.ButtonAtualizarEstPerson.Name = "ButtonAtualizarEstPerson"
        Me.ButtonAtualizarEstPerson.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAtualizarEstPerson.TabIndex = 5
        Me.ButtonAtualizarEstPerson.Text = "Atualizar"
        Me.ButtonAtualizarEstPerson.UseVisualStyleBackColor = True
        '
        'LinkLabelAbas
        '
        Me.LinkLabelAbas.Location = New System.Drawing.Point(530, 11)
        Me.LinkLabelAbas.Name = "LinkLabelAbas"
        Me.LinkLabelAbas.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabelAbas.TabIndex = 6
        Me.LinkLabelAbas.Text = "Abas"
        '
        'LabelContaPersonalizadas
        '
        Me.LabelContaPersonalizadas.Location = New System.Drawing.Point(610, 11)
        Me.LabelContaPersonalizadas.Name = "LabelContaPersonalizadas"
        Me.LabelContaPersonalizadas.Size = New System.Drawing.Size(240, 13)
        Me.LabelContaPersonalizadas.TabIndex = 7
        '
        'PanelFiltrosPessoais
        '
        Me.PanelFiltrosPessoais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFiltrosPessoais.Location = New System.Drawing.Point(6, 36)
        Me.PanelFiltrosPessoais.Name = "PanelFiltrosPessoais"
        Me.PanelFiltrosPessoais.Size = New System.Drawing.Size(840, 464)
        Me.PanelFiltrosPessoais.TabIndex = 8
        '
        'BarraPersonalizadas
        '
        Me.BarraPersonalizadas.Location = New System.Drawing.Point(850, 36)
        Me.BarraPersonalizadas.Name = "BarraPersonalizadas"
        Me.BarraPersonalizadas.Size = New System.Drawing.Size(17, 464)
        Me.BarraPersonalizadas.TabIndex = 9
        '
        'PbFrecciaUp
        '
        Me.PbFrecciaUp.Visible = False
        Me.PbFrecciaUp.Location = New System.Drawing.Point(760, 506)
        Me.PbFrecciaUp.Name = "PbFrecciaUp"
        Me.PbFrecciaUp.Size = New System.Drawing.Size(16, 16)
        Me.PbFrecciaUp.TabIndex = 10
        Me.PbFrecciaUp.TabStop = False
        '
        'PbFrecciaDown
        '
        Me.PbFrecciaDown.Visible = False
        Me.PbFrecciaDown.Location = New System.Drawing.Point(780, 506)
        Me.PbFrecciaDown.Name = "PbFrecciaDown"
        Me.PbFrecciaDown.Size = New System.Drawing.Size(16, 16)
        Me.PbFrecciaDown.TabIndex = 11
        Me.PbFrecciaDown.TabStop = False
        '
        'PbFrecciaUp2
        '
        Me.PbFrecciaUp2.Visible = False
        Me.PbFrecciaUp2.Location = New System.Drawing.Point(760, 506)
        Me.PbFrecciaUp2.Name = "PbFrecciaUp2"
        Me.PbFrecciaUp2.Size = New System.Drawing.Size(16, 16)
        Me.PbFrecciaUp2.TabIndex = 12
        Me.PbFrecciaUp2.TabStop = False
        '
        'PbFrecciaDown2
        '
        Me.PbFrecciaDown2.Visible = False
        Me.PbFrecciaDown2.Location = New System.Drawing.Point(780, 506)
        Me.PbFrecciaDown2.Name = "PbFrecciaDown2"
        Me.PbFrecciaDown2.Size = New System.Drawing.Size(16, 16)
        Me.PbFrecciaDown2.TabIndex = 13
        Me.PbFrecciaDown2.TabStop = False
        '
        'PbFrecciaUp3
        '
        Me.PbFrecciaUp3.Visible = False
        Me.PbFrecciaUp3.Location = New System.Drawing.Point(760, 506)
        Me.PbFrecciaUp3.Name = "PbFrecciaUp3"
        Me.PbFrecciaUp3.Size = New System.Drawing.Size(16, 16)
        Me.PbFrecciaUp3.TabIndex = 14
        Me.PbFrecciaUp3.TabStop = False
        '
        'PbFrecciaDown3
        '
        Me.PbFrecciaDown3.Visible = False
        Me.PbFrecciaDown3.Location = New System.Drawing.Point(780, 506)
        Me.PbFrecciaDown3.Name = "PbFrecciaDown3"
        Me.PbFrecciaDown3.Size = New System.Drawing.Size(16, 16)
        Me.PbFrecciaDown3.TabIndex = 15
        Me.PbFrecciaDown3.TabStop = False
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.Location = New System.Drawing.Point(6, 506)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(740, 20)
        Me.LabelDescrizione.TabIndex = 16
        '
        'TabPageLinhasColunas
        '
        Me.TabPageLinhasColunas.Controls.Add(Me.Label22)
        Me.TabPageLinhasColunas.Controls.Add(Me.LinkLabelExemploLinhasColunas)
        Me.TabPageLinhasColunas.Controls.Add(Me.PanelLinhasColunasGeral)
        Me.TabPageLinhasColunas.Controls.Add(Me.LabelDescrizioneLinhasColunas)
        Me.TabPageLinhasColunas.Location = New System.Drawing.Point(4, 22)
        Me.TabPageLinhasColunas.Name = "TabPageLinhasColunas"
        Me.TabPageLinhasColunas.Size = New System.Drawing.Size(880, 534)
        Me.TabPageLinhasColunas.TabIndex = 11
        Me.TabPageLinhasColunas.Text = "Linhas e colunas"
        Me.TabPageLinhasColunas.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(740, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Quantidade de dezenas sorteadas em cada linha e em cada coluna do volante (concursos por quantidade)"
        '
        'LinkLabelExemploLinhasColunas
        '
        Me.LinkLabelExemploLinhasColunas.Location = New System.Drawing.Point(800, 8)
        Me.LinkLabelExemploLinhasColunas.Name = "LinkLabelExemploLinhasColunas"
        Me.LinkLabelExemploLinhasColunas.Size = New System.Drawing.Size(60, 13)
        Me.LinkLabelExemploLinhasColunas.TabIndex = 1
        Me.LinkLabelExemploLinhasColunas.Text = "Exemplo"
        '
        'PanelLinhasColunasGeral
        '
        Me.PanelLinhasColunasGeral.Controls.Add(Me.PanelLinhasColunasAlto)
        Me.PanelLinhasColunasGeral.Controls.Add(Me.PanelLinhasColunasSx)
        Me.PanelLinhasColunasGeral.Controls.Add(Me.PanelLinhasColunasDx)
        Me.PanelLinhasColunasGeral.Location = New System.Drawing.Point(6, 30)
        Me.PanelLinhasColunasGeral.Name = "PanelLinhasColunasGeral"
        Me.PanelLinhasColunasGeral.Size = New System.Drawing.Size(866, 300)
        Me.PanelLinhasColunasGeral.TabIndex = 2
        '
        'PanelLinhasColunasAlto
        '
        Me.PanelLinhasColunasAlto.Location = New System.Drawing.Point(65, 0)
        Me.PanelLinhasColunasAlto.Name = "PanelLinhasColunasAlto"
        Me.PanelLinhasColunasAlto.Size = New System.Drawing.Size(420, 24)
        Me.PanelLinhasColunasAlto.TabIndex = 0
        '
        'PanelLinhasColunasSx
        '
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label8)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label9)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label10)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label11)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label12)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label13)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label14)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label15)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label16)
        Me.PanelLinhasColunasSx.Controls.Add(Me.Label17)
        Me.PanelLinhasColunasSx.Location = New System.Drawing.Point(0, 24)
        Me.PanelLinhasColunasSx.Name = "PanelLinhasColunasSx"
        Me.PanelLinhasColunasSx.Size = New System.Drawing.Size(65, 220)
        Me.PanelLinhasColunasSx.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Gainsboro
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(2, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Linha 1"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gainsboro
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(2, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 20)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Linha 2"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Gainsboro
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(2, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 20)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Linha 3"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(2, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 20)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Linha 4"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Gainsboro
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(2, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Linha 5"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Gainsboro
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Location = New System.Drawing.Point(2, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Coluna 1"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Gainsboro
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label14.Location = New System.Drawing.Point(2, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 20)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Coluna 2"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Location = New System.Drawing.Point(2, 156)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 20)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Coluna 3"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Location = New System.Drawing.Point(2, 178)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 20)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Coluna 4"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Gainsboro
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.Location = New System.Drawing.Point(2, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 20)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Coluna 5"
        '
        'PanelLinhasColunasDx
        '
        Me.PanelLinhasColunasDx.Location = New System.Drawing.Point(65, 24)
        Me.PanelLinhasColunasDx.Name = "PanelLinhasColunasDx"
        Me.PanelLinhasColunasDx.Size = New System.Drawing.Size(420, 220)
        Me.PanelLinhasColunasDx.TabIndex = 2
        '
        'LabelDescrizioneLinhasColunas
        '
        Me.LabelDescrizioneLinhasColunas.Location = New System.Drawing.Point(6, 340)
        Me.LabelDescrizioneLinhasColunas.Name = "LabelDescrizioneLinhasColunas"
        Me.LabelDescrizioneLinhasColunas.Size = New System.Drawing.Size(866, 20)
        Me.LabelDescrizioneLinhasColunas.TabIndex = 3
        '
        'TabPagePosicoes
        '
        Me.TabPagePosicoes.Controls.Add(Me.Label24)
        Me.TabPagePosicoes.Controls.Add(Me.Label25)
        Me.TabPagePosicoes.Controls.Add(Me.PanelPosicoes)
        Me.TabPagePosicoes.Controls.Add(Me.LabelDescrizionePosizioni)
        Me.TabPagePosicoes.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePosicoes.Name = "TabPagePosicoes"
        Me.TabPagePosicoes.Size = New System.Drawing.Size(880, 534)
        Me.TabPagePosicoes.TabIndex = 12
        Me.TabPagePosicoes.Text = "Posições"
        Me.TabPagePosicoes.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(800, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Quantidade de vezes que cada dezena saiu em cada posição (dezenas do concurso em ordem crescente)"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(6, 26)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(800, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Linhas: posição 1 a 15; colunas: dezenas 1 a 25"
        '
        'PanelPosicoes
        '
        Me.PanelPosicoes.AutoScroll = True
        Me.PanelPosicoes.Location = New System.Drawing.Point(6, 44)
        Me.PanelPosicoes.Name = "PanelPosicoes"
        Me.PanelPosicoes.Size = New System.Drawing.Size(866, 450)
        Me.PanelPosicoes.TabIndex = 2
        '
        'LabelDescrizionePosizioni
        '
        Me.LabelDescrizionePosizioni.Location = New System.Drawing.Point(6, 500)
        Me.LabelDescrizionePosizioni.Name = "LabelDescrizionePosizioni"
        Me.LabelDescrizionePosizioni.Size = New System.Drawing.Size(866, 20)
        Me.LabelDescrizionePosizioni.TabIndex = 3
        '
        'TabPageGruposDeDezenas
        '
        Me.TabPageGruposDeDezenas.Controls.Add(Me.PanelGeralGruposDeDezenas)
        Me.TabPageGruposDeDezenas.Location = New System.Drawing.Point(4, 22)
        Me.TabPageGruposDeDezenas.Name = "TabPageGruposDeDezenas"
        Me.TabPageGruposDeDezenas.Size = New System.Drawing.Size(880, 534)
        Me.TabPageGruposDeDezenas.TabIndex = 13
        Me.TabPageGruposDeDezenas.Text = "Grupos de dezenas"
        Me.TabPageGruposDeDezenas.UseVisualStyleBackColor = True
        '
        'PanelGeralGruposDeDezenas
        '
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.Label26)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.PanelGruposDezenas)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.Label27)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.LabelQuantDez)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.Panel2)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.ButtonVerificar)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.DGVso)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.GroupBox1)
        Me.PanelGeralGruposDeDezenas.Controls.Add(Me.GroupBoxVerificarDaFile)
        Me.PanelGeralGruposDeDezenas.Location = New System.Drawing.Point(6, 6)
        Me.PanelGeralGruposDeDezenas.Name = "PanelGeralGruposDeDezenas"
        Me.PanelGeralGruposDeDezenas.Size = New System.Drawing.Size(866, 520)
        Me.PanelGeralGruposDeDezenas.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(6, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Dezenas do grupo (clicar para escolher):"
        '
        'PanelGruposDezenas
        '
        Me.PanelGruposDezenas.Location = New System.Drawing.Point(6, 24)
        Me.PanelGruposDezenas.Name = "PanelGruposDezenas"
        Me.PanelGruposDezenas.Size = New System.Drawing.Size(190, 190)
        Me.PanelGruposDezenas.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(6, 222)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Dezenas escolhidas:"
        '
        'LabelQuantDez
        '
        Me.LabelQuantDez.Location = New System.Drawing.Point(130, 222)
        Me.LabelQuantDez.Name = "LabelQuantDez"
        Me.LabelQuantDez.Size = New System.Drawing.Size(40, 13)
        Me.LabelQuantDez.TabIndex = 3
        Me.LabelQuantDez.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CB15Punti)
        Me.Panel2.Controls.Add(Me.CB14Punti)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(210, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 56)
        Me.Panel2.TabIndex = 4
        '
        'CB15Punti
        '
        Me.CB15Punti.Checked = True
        Me.CB15Punti.Location = New System.Drawing.Point(6, 6)
        Me.CB15Punti.Name = "CB15Punti"
        Me.CB15Punti.Size = New System.Drawing.Size(100, 17)
        Me.CB15Punti.TabIndex = 0
        Me.CB15Punti.Text = "15 pontos"
        Me.CB15Punti.UseVisualStyleBackColor = True
        '
        'CB14Punti
        '
        Me.CB14Punti.Checked = True
        Me.CB14Punti.Location = New System.Drawing.Point(6, 30)
        Me.CB14Punti.Name = "CB14Punti"
        Me.CB14Punti.Size = New System.Drawing.Size(100, 17)
        Me.CB14Punti.TabIndex = 1
        Me.CB14Punti.Text = "14 pontos"
        Me.CB14Punti.UseVisualStyleBackColor = True
        '
        'ButtonVerificar
        '
        Me.ButtonVerificar.Location = New System.Drawing.Point(210, 88)
        Me.ButtonVerificar.Name = "ButtonVerificar"
        Me.ButtonVerificar.Size = New System.Drawing.Size(100, 23)
        Me.ButtonVerificar.TabIndex = 5
        Me.ButtonVerificar.Text = "Verificar"
        Me.ButtonVerificar.UseVisualStyleBackColor = True
        '
        'DGVso
        '
        Me.DGVso.AllowUserToAddRows = False
        Me.DGVso.AllowUserToDeleteRows = False
        Me.DGVso.BackgroundColor = System.Drawing.Color.White
        Me.DGVso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVso.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Concurso, Me.DataS, Me.Punti15, Me.Punti14})
        Me.DGVso.Location = New System.Drawing.Point(470, 6)
        Me.DGVso.Name = "DGVso"
        Me.DGVso.Size = New System.Drawing.Size(390, 508)
        Me.DGVso.ReadOnly = True
        Me.DGVso.RowHeadersWidth = 30
        Me.DGVso.TabIndex = 6
        '
        'Concurso
        '
        Me.Concurso.HeaderText = "Concurso"
        Me.Concurso.Name = "Concurso"
        Me.Concurso.ReadOnly = True
        Me.Concurso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Concurso.Width = 70
        '
        'DataS
        '
        Me.DataS.HeaderText = "Data"
        Me.DataS.Name = "DataS"
        Me.DataS.ReadOnly = True
        Me.DataS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataS.Width = 80
        '
        'Punti15
        '
        Me.Punti15.HeaderText = "15 pontos"
        Me.Punti15.Name = "Punti15"
        Me.Punti15.ReadOnly = True
        Me.Punti15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Punti15.Width = 90
        '
        'Punti14
        '
        Me.Punti14.HeaderText = "14 pontos"
        Me.Punti14.Name = "Punti14"
        Me.Punti14.ReadOnly = True
        Me.Punti14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Punti14.Width = 90
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.ButtonGelabora)
        Me.GroupBox1.Controls.Add(Me.PbProcurar)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 246)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 150)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grupo de dezenas mais / menos sorteado"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RbG17)
        Me.Panel3.Controls.Add(Me.RbG18)
        Me.Panel3.Controls.Add(Me.RbG19)
        Me.Panel3.Controls.Add(Me.RbG20)
        Me.Panel3.Controls.Add(Me.RbG21)
        Me.Panel3.Controls.Add(Me.RbG22)
        Me.Panel3.Controls.Add(Me.RbG23)
        Me.Panel3.Location = New System.Drawing.Point(6, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(436, 26)
        Me.Panel3.TabIndex = 0
        '
        'RbG17
        '
        Me.RbG17.Location = New System.Drawing.Point(4, 4)
        Me.RbG17.Name = "RbG17"
        Me.RbG17.Size = New System.Drawing.Size(56, 17)
        Me.RbG17.TabIndex = 0
        Me.RbG17.Text = "17"
        Me.RbG17.UseVisualStyleBackColor = True
        '
        'RbG18
        '
        Me.RbG18.Checked = True
        Me.RbG18.Location = New System.Drawing.Point(64, 4)
        Me.RbG18.Name = "RbG18"
        Me.RbG18.Size = New System.Drawing.Size(56, 17)
        Me.RbG18.TabIndex = 1
        Me.RbG18.Text = "18"
        Me.RbG18.UseVisualStyleBackColor = True
        '
        'RbG19
        '
        Me.RbG19.Location = New System.Drawing.Point(124, 4)
        Me.RbG19.Name = "RbG19"
        Me.RbG19.Size = New System.Drawing.Size(56, 17)
        Me.RbG19.TabIndex = 2
        Me.RbG19.Text = "19"
        Me.RbG19.UseVisualStyleBackColor = True
        '
        'RbG20
        '
        Me.RbG20.Location = New System.Drawing.Point(184, 4)
        Me.RbG20.Name = "RbG20"
        Me.RbG20.Size = New System.Drawing.Size(56, 17)
        Me.RbG20.TabIndex = 3
        Me.RbG20.Text = "20"
        Me.RbG20.UseVisualStyleBackColor = True
        '
        'RbG21
        '
        Me.RbG21.Location = New System.Drawing.Point(244, 4)
        Me.RbG21.Name = "RbG21"
        Me.RbG21.Size = New System.Drawing.Size(56, 17)
        Me.RbG21.TabIndex = 4
        Me.RbG21.Text = "21"
        Me.RbG21.UseVisualStyleBackColor = True
        '
        'RbG22
        '
        Me.RbG22.Location = New System.Drawing.Point(304, 4)
        Me.RbG22.Name = "RbG22"
        Me.RbG22.Size = New System.Drawing.Size(56, 17)
        Me.RbG22.TabIndex = 5
        Me.RbG22.Text = "22"
        Me.RbG22.UseVisualStyleBackColor = True
        '
        'RbG23
        '
        Me.RbG23.Location = New System.Drawing.Point(364, 4)
        Me.RbG23.Name = "RbG23"
        Me.RbG23.Size = New System.Drawing.Size(56, 17)
        Me.RbG23.TabIndex = 6
        Me.RbG23.Text = "23"
        Me.RbG23.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RbMaisSorteados)
        Me.Panel4.Controls.Add(Me.RbMenosSorteados)
        Me.Panel4.Location = New System.Drawing.Point(6, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(436, 26)
        Me.Panel4.TabIndex = 1
        '
        'RbMaisSorteados
        '
        Me.RbMaisSorteados.Checked = True
        Me.RbMaisSorteados.Location = New System.Drawing.Point(4, 4)
        Me.RbMaisSorteados.Name = "RbMaisSorteados"
        Me.RbMaisSorteados.Size = New System.Drawing.Size(120, 17)
        Me.RbMaisSorteados.TabIndex = 0
        Me.RbMaisSorteados.Text = "Mais sorteado"
        Me.RbMaisSorteados.UseVisualStyleBackColor = True
        '
        'RbMenosSorteados
        '
        Me.RbMenosSorteados.Location = New System.Drawing.Point(140, 4)
        Me.RbMenosSorteados.Name = "RbMenosSorteados"
        Me.RbMenosSorteados.Size = New System.Drawing.Size(120, 17)
        Me.RbMenosSorteados.TabIndex = 1
        Me.RbMenosSorteados.Text = "Menos sorteado"
        Me.RbMenosSorteados.UseVisualStyleBackColor = True
        '
        'ButtonGelabora
        '
        Me.ButtonGelabora.Location = New System.Drawing.Point(6, 82)
        Me.ButtonGelabora.Name = "ButtonGelabora"
        Me.ButtonGelabora.Size = New System.Drawing.Size(100, 23)
        Me.ButtonGelabora.TabIndex = 2
        Me.ButtonGelabora.Text = "Elaborar"
        Me.ButtonGelabora.UseVisualStyleBackColor = True
        '
        'PbProcurar
        '
        Me.PbProcurar.Visible = False
        Me.PbProcurar.Location = New System.Drawing.Point(6, 114)
        Me.PbProcurar.Name = "PbProcurar"
        Me.PbProcurar.Size = New System.Drawing.Size(436, 20)
        Me.PbProcurar.TabIndex = 3
        '
        'GroupBoxVerificarDaFile
        '
        Me.GroupBoxVerificarDaFile.Controls.Add(Me.CheckBoxVerificarDaFile)
        Me.GroupBoxVerificarDaFile.Controls.Add(Me.ButtonVerificarDaArquivo)
        Me.GroupBoxVerificarDaFile.Controls.Add(Me.Label37)
        Me.GroupBoxVerificarDaFile.Controls.Add(Me.LabelVerificarDaArquivo)
        Me.GroupBoxVerificarDaFile.Location = New System.Drawing.Point(6, 404)
        Me.GroupBoxVerificarDaFile.Name = "GroupBoxVerificarDaFile"
        Me.GroupBoxVerificarDaFile.Size = New System.Drawing.Size(450, 80)
        Me.GroupBoxVerificarDaFile.TabIndex = 8
        Me.GroupBoxVerificarDaFile.TabStop = False
        Me.GroupBoxVerificarDaFile.Text = "Grupo de dezenas de um arquivo"
        '
        'CheckBoxVerificarDaFile
        '
        Me.CheckBoxVerificarDaFile.Location = New System.Drawing.Point(6, 20)
        Me.CheckBoxVerificarDaFile.Name = "CheckBoxVerificarDaFile"
        Me.CheckBoxVerificarDaFile.Size = New System.Drawing.Size(140, 17)
        Me.CheckBoxVerificarDaFile.TabIndex = 0
        Me.CheckBoxVerificarDaFile.Text = "Usar um arquivo"
        Me.CheckBoxVerificarDaFile.UseVisualStyleBackColor = True
        '
        'ButtonVerificarDaArquivo
        '
        Me.ButtonVerificarDaArquivo.Enabled = False
        Me.ButtonVerificarDaArquivo.Location = New System.Drawing.Point(150, 16)
        Me.ButtonVerificarDaArquivo.Name = "ButtonVerificarDaArquivo"
        Me.ButtonVerificarDaArquivo.Size = New System.Drawing.Size(100, 23)
        Me.ButtonVerificarDaArquivo.TabIndex = 1
        Me.ButtonVerificarDaArquivo.Text = "Arquivo..."
        Me.ButtonVerificarDaArquivo.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(6, 50)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 13)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Arquivo:"
        '
        'LabelVerificarDaArquivo
        '
        Me.LabelVerificarDaArquivo.Location = New System.Drawing.Point(60, 50)
        Me.LabelVerificarDaArquivo.Name = "LabelVerificarDaArquivo"
        Me.LabelVerificarDaArquivo.Size = New System.Drawing.Size(380, 13)
        Me.LabelVerificarDaArquivo.TabIndex = 3
        '
        'TabPageIntervalo
        '
        Me.TabPageIntervalo.Controls.Add(Me.Label28)
        Me.TabPageIntervalo.Controls.Add(Me.ButtonIntervaloNovo)
        Me.TabPageIntervalo.Controls.Add(Me.Label35)
        Me.TabPageIntervalo.Controls.Add(Me.Panel5)
        Me.TabPageIntervalo.Location = New System.Drawing.Point(4, 22)
        Me.TabPageIntervalo.Name = "TabPageIntervalo"
        Me.TabPageIntervalo.Size = New System.Drawing.Size(880, 534)
        Me.TabPageIntervalo.TabIndex = 14
        Me.TabPageIntervalo.Text = "Intervalo"
        Me.TabPageIntervalo.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 10)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(500, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Grupos de dezenas num intervalo de concursos"
        '
        'ButtonIntervaloNovo
        '
        Me.ButtonIntervaloNovo.Location = New System.Drawing.Point(540, 5)
        Me.ButtonIntervaloNovo.Name = "ButtonIntervaloNovo"
        Me.ButtonIntervaloNovo.Size = New System.Drawing.Size(100, 23)
        Me.ButtonIntervaloNovo.TabIndex = 1
        Me.ButtonIntervaloNovo.Text = "Novo grupo"
        Me.ButtonIntervaloNovo.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(656, 10)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(200, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Concursos do grupo"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.DGVintervalo)
        Me.Panel5.Controls.Add(Me.DGVconcursos)
        Me.Panel5.Location = New System.Drawing.Point(6, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(866, 494)
        Me.Panel5.TabIndex = 3
        '
        'DGVintervalo
        '
        Me.DGVintervalo.AllowUserToAddRows = False
        Me.DGVintervalo.AllowUserToDeleteRows = False
        Me.DGVintervalo.BackgroundColor = System.Drawing.Color.White
        Me.DGVintervalo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVintervalo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dezenas, Me.Quantidade, Me.InizioIntervalo, Me.FineIntervalo, Me.Alterar, Me.DgvColonnaCancelar, Me.Tabella, Me.ArConc})
        Me.DGVintervalo.Location = New System.Drawing.Point(0, 0)
        Me.DGVintervalo.Name = "DGVintervalo"
        Me.DGVintervalo.Size = New System.Drawing.Size(640, 494)
        Me.DGVintervalo.ReadOnly = True
        Me.DGVintervalo.RowHeadersWidth = 30
        Me.DGVintervalo.TabIndex = 0
        '
        'Dezenas
        '
        Me.Dezenas.HeaderText = "Dezenas"
        Me.Dezenas.Name = "Dezenas"
        Me.Dezenas.ReadOnly = True
        Me.Dezenas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Dezenas.Width = 300
        '
        'Quantidade
        '
        Me.Quantidade.HeaderText = "Quantidade"
        Me.Quantidade.Name = "Quantidade"
        Me.Quantidade.ReadOnly = True
        Me.Quantidade.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Quantidade.Width = 80
        '
        'InizioIntervalo
        '
        Me.InizioIntervalo.HeaderText = "Início"
        Me.InizioIntervalo.Name = "InizioIntervalo"
        Me.InizioIntervalo.ReadOnly = True
        Me.InizioIntervalo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.InizioIntervalo.Width = 70
        '
        'FineIntervalo
        '
        Me.FineIntervalo.HeaderText = "Fim"
        Me.FineIntervalo.Name = "FineIntervalo"
        Me.FineIntervalo.ReadOnly = True
        Me.FineIntervalo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FineIntervalo.Width = 70
        '
        'Alterar
        '
        Me.Alterar.HeaderText = ""
        Me.Alterar.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Alterar.Name = "Alterar"
        Me.Alterar.ReadOnly = True
        Me.Alterar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Alterar.Width = 24
        '
        'DgvColonnaCancelar
        '
        Me.DgvColonnaCancelar.HeaderText = ""
        Me.DgvColonnaCancelar.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DgvColonnaCancelar.Name = "DgvColonnaCancelar"
        Me.DgvColonnaCancelar.ReadOnly = True
        Me.DgvColonnaCancelar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DgvColonnaCancelar.Width = 24
        '
        'Tabella
        '
        Me.Tabella.HeaderText = ""
        Me.Tabella.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Tabella.Name = "Tabella"
        Me.Tabella.ReadOnly = True
        Me.Tabella.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Tabella.Width = 24
        '
        'ArConc
        '
        Me.ArConc.HeaderText = "Concursos"
        Me.ArConc.Name = "ArConc"
        Me.ArConc.ReadOnly = True
        Me.ArConc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ArConc.Visible = False
        Me.ArConc.Width = 60
        '
        'DGVconcursos
        '
        Me.DGVconcursos.AllowUserToAddRows = False
        Me.DGVconcursos.AllowUserToDeleteRows = False
        Me.DGVconcursos.BackgroundColor = System.Drawing.Color.White
        Me.DGVconcursos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVconcursos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Concursos})
        Me.DGVconcursos.Location = New System.Drawing.Point(650, 0)
        Me.DGVconcursos.Name = "DGVconcursos"
        Me.DGVconcursos.Size = New System.Drawing.Size(200, 494)
        Me.DGVconcursos.ReadOnly = True
        Me.DGVconcursos.RowHeadersWidth = 30
        Me.DGVconcursos.TabIndex = 1
        '
        'Concursos
        '
        Me.Concursos.HeaderText = "Concursos"
        Me.Concursos.Name = "Concursos"
        Me.Concursos.ReadOnly = True
        Me.Concursos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Concursos.Width = 150
        '
        'TabPageAfinidade
        '
        Me.TabPageAfinidade.Controls.Add(Me.PanelGeralAfinidade)
        Me.TabPageAfinidade.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAfinidade.Name = "TabPageAfinidade"
        Me.TabPageAfinidade.Size = New System.Drawing.Size(880, 534)
        Me.TabPageAfinidade.TabIndex = 15
        Me.TabPageAfinidade.Text = "Afinidade"
        Me.TabPageAfinidade.UseVisualStyleBackColor = True
        '
        'PanelGeralAfinidade
        '
        Me.PanelGeralAfinidade.Controls.Add(Me.Label30)
        Me.PanelGeralAfinidade.Controls.Add(Me.NUDconcursoInizioAf)
        Me.PanelGeralAfinidade.Controls.Add(Me.Label31)
        Me.PanelGeralAfinidade.Controls.Add(Me.NUDconcursoFineAf)
        Me.PanelGeralAfinidade.Controls.Add(Me.ButtonAtualizarAf)
        Me.PanelGeralAfinidade.Controls.Add(Me.Label32)
        Me.PanelGeralAfinidade.Controls.Add(Me.Label33)
        Me.PanelGeralAfinidade.Controls.Add(Me.Label34)
        Me.PanelGeralAfinidade.Controls.Add(Me.Label44)
        Me.PanelGeralAfinidade.Controls.Add(Me.DGVafinidade)
        Me.PanelGeralAfinidade.Controls.Add(Me.LabelDescrizioneAfinidade)
        Me.PanelGeralAfinidade.Location = New System.Drawing.Point(6, 6)
        Me.PanelGeralAfinidade.Name = "PanelGeralAfinidade"
        Me.PanelGeralAfinidade.Size = New System.Drawing.Size(866, 520)
        Me.PanelGeralAfinidade.TabIndex = 0
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(6, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Do concurso"
        '
        'NUDconcursoInizioAf
        '
        Me.NUDconcursoInizioAf.Location = New System.Drawing.Point(80, 6)
        Me.NUDconcursoInizioAf.Name = "NUDconcursoInizioAf"
        Me.NUDconcursoInizioAf.Size = New System.Drawing.Size(70, 20)
        Me.NUDconcursoInizioAf.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(160, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 13)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "ao concurso"
        '
        'NUDconcursoFineAf
        '
        Me.NUDconcursoFineAf.Location = New System.Drawing.Point(234, 6)
        Me.NUDconcursoFineAf.Name = "NUDconcursoFineAf"
        Me.NUDconcursoFineAf.Size = New System.Drawing.Size(70, 20)
        Me.NUDconcursoFineAf.TabIndex = 3
        '
        'ButtonAtualizarAf
        '
        Me.ButtonAtualizarAf.Location = New System.Drawing.Point(316, 4)
        Me.ButtonAtualizarAf.Name = "ButtonAtualizarAf"
        Me.ButtonAtualizarAf.Size = New System.Drawing.Size(90, 23)
        Me.ButtonAtualizarAf.TabIndex = 4
        Me.ButtonAtualizarAf.Text = "Atualizar"
        Me.ButtonAtualizarAf.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(420, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(120, 13)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "Linha: dezena"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(540, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Coluna: dezena"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(660, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(200, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "Célula: sorteadas juntas"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(420, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(440, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Diagonal: vezes que a dezena foi sorteada"
        '
        'DGVafinidade
        '
        Me.DGVafinidade.AllowUserToAddRows = False
        Me.DGVafinidade.AllowUserToDeleteRows = False
        Me.DGVafinidade.BackgroundColor = System.Drawing.Color.White
        Me.DGVafinidade.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVafinidade.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Num, Me.D1, Me.D2, Me.D3, Me.D4, Me.D5, Me.D6, Me.D7, Me.D8, Me.D9, Me.D10, Me.D11, Me.D12, Me.D13, Me.D14, Me.D15, Me.D16, Me.D17, Me.D18, Me.D19, Me.D20, Me.D21, Me.D22, Me.D23, Me.D24, Me.D25})
        Me.DGVafinidade.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVafinidade.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(0)
        Me.DGVafinidade.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DGVafinidade.Location = New System.Drawing.Point(6, 40)
        Me.DGVafinidade.Name = "DGVafinidade"
        Me.DGVafinidade.Size = New System.Drawing.Size(854, 446)
        Me.DGVafinidade.ReadOnly = True
        Me.DGVafinidade.RowHeadersWidth = 30
        Me.DGVafinidade.TabIndex = 9
        '
        'Num
        '
        Me.Num.HeaderText = ""
        Me.Num.Name = "Num"
        Me.Num.ReadOnly = True
        Me.Num.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Num.Width = 29
        '
        'D1
        '
        Me.D1.HeaderText = "1"
        Me.D1.Name = "D1"
        Me.D1.ReadOnly = True
        Me.D1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D1.Width = 29
        '
        'D2
        '
        Me.D2.HeaderText = "2"
        Me.D2.Name = "D2"
        Me.D2.ReadOnly = True
        Me.D2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D2.Width = 29
        '
        'D3
        '
        Me.D3.HeaderText = "3"
        Me.D3.Name = "D3"
        Me.D3.ReadOnly = True
        Me.D3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D3.Width = 29
        '
        'D4
        '
        Me.D4.HeaderText = "4"
        Me.D4.Name = "D4"
        Me.D4.ReadOnly = True
        Me.D4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D4.Width = 29
        '
        'D5
        '
        Me.D5.HeaderText = "5"
        Me.D5.Name = "D5"
        Me.D5.ReadOnly = True
        Me.D5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D5.Width = 29
        '
        'D6
        '
        Me.D6.HeaderText = "6"
        Me.D6.Name = "D6"
        Me.D6.ReadOnly = True
        Me.D6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D6.Width = 29
        '
        'D7
        '
        Me.D7.HeaderText = "7"
        Me.D7.Name = "D7"
        Me.D7.ReadOnly = True
        Me.D7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D7.Width = 29
        '
        'D8
        '
        Me.D8.HeaderText = "8"
        Me.D8.Name = "D8"
        Me.D8.ReadOnly = True
        Me.D8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D8.Width = 29
        '
        'D9
        '
        Me.D9.HeaderText = "9"
        Me.D9.Name = "D9"
        Me.D9.ReadOnly = True
        Me.D9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D9.Width = 29
        '
        'D10
        '
        Me.D10.HeaderText = "10"
        Me.D10.Name = "D10"
        Me.D10.ReadOnly = True
        Me.D10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D10.Width = 29
        '
        'D11
        '
        Me.D11.HeaderText = "11"
        Me.D11.Name = "D11"
        Me.D11.ReadOnly = True
        Me.D11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D11.Width = 29
        '
        'D12
        '
        Me.D12.HeaderText = "12"
        Me.D12.Name = "D12"
        Me.D12.ReadOnly = True
        Me.D12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D12.Width = 29
        '
        'D13
        '
        Me.D13.HeaderText = "13"
        Me.D13.Name = "D13"
        Me.D13.ReadOnly = True
        Me.D13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D13.Width = 29
        '
        'D14
        '
        Me.D14.HeaderText = "14"
        Me.D14.Name = "D14"
        Me.D14.ReadOnly = True
        Me.D14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D14.Width = 29
        '
        'D15
        '
        Me.D15.HeaderText = "15"
        Me.D15.Name = "D15"
        Me.D15.ReadOnly = True
        Me.D15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D15.Width = 29
        '
        'D16
        '
        Me.D16.HeaderText = "16"
        Me.D16.Name = "D16"
        Me.D16.ReadOnly = True
        Me.D16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D16.Width = 29
        '
        'D17
        '
        Me.D17.HeaderText = "17"
        Me.D17.Name = "D17"
        Me.D17.ReadOnly = True
        Me.D17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D17.Width = 29
        '
        'D18
        '
        Me.D18.HeaderText = "18"
        Me.D18.Name = "D18"
        Me.D18.ReadOnly = True
        Me.D18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D18.Width = 29
        '
        'D19
        '
        Me.D19.HeaderText = "19"
        Me.D19.Name = "D19"
        Me.D19.ReadOnly = True
        Me.D19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D19.Width = 29
        '
        'D20
        '
        Me.D20.HeaderText = "20"
        Me.D20.Name = "D20"
        Me.D20.ReadOnly = True
        Me.D20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D20.Width = 29
        '
        'D21
        '
        Me.D21.HeaderText = "21"
        Me.D21.Name = "D21"
        Me.D21.ReadOnly = True
        Me.D21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D21.Width = 29
        '
        'D22
        '
        Me.D22.HeaderText = "22"
        Me.D22.Name = "D22"
        Me.D22.ReadOnly = True
        Me.D22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D22.Width = 29
        '
        'D23
        '
        Me.D23.HeaderText = "23"
        Me.D23.Name = "D23"
        Me.D23.ReadOnly = True
        Me.D23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D23.Width = 29
        '
        'D24
        '
        Me.D24.HeaderText = "24"
        Me.D24.Name = "D24"
        Me.D24.ReadOnly = True
        Me.D24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D24.Width = 29
        '
        'D25
        '
        Me.D25.HeaderText = "25"
        Me.D25.Name = "D25"
        Me.D25.ReadOnly = True
        Me.D25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.D25.Width = 29
        '
        'LabelDescrizioneAfinidade
        '
        Me.LabelDescrizioneAfinidade.Location = New System.Drawing.Point(6, 492)
        Me.LabelDescrizioneAfinidade.Name = "LabelDescrizioneAfinidade"
        Me.LabelDescrizioneAfinidade.Size = New System.Drawing.Size(854, 20)
        Me.LabelDescrizioneAfinidade.TabIndex = 10
        '
        'TabPageSorteios
        '
        Me.TabPageSorteios.Controls.Add(Me.TabControlSorteios)
        Me.TabPageSorteios.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSorteios.Name = "TabPageSorteios"
        Me.TabPageSorteios.Size = New System.Drawing.Size(880, 534)
        Me.TabPageSorteios.TabIndex = 16
        Me.TabPageSorteios.Text = "Sorteios"
        Me.TabPageSorteios.UseVisualStyleBackColor = True
        '
        'TabControlSorteios
        '
        Me.TabControlSorteios.Controls.Add(Me.TabPageSorteios_Numeros)
        Me.TabControlSorteios.Controls.Add(Me.TabPageSorteios_Grafico)
        Me.TabControlSorteios.Location = New System.Drawing.Point(6, 6)
        Me.TabControlSorteios.Name = "TabControlSorteios"
        Me.TabControlSorteios.Size = New System.Drawing.Size(866, 520)
        Me.TabControlSorteios.TabIndex = 0
        '
        'TabPageSorteios_Numeros
        '
        Me.TabPageSorteios_Numeros.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSorteios_Numeros.Name = "TabPageSorteios_Numeros"
        Me.TabPageSorteios_Numeros.Size = New System.Drawing.Size(858, 494)
        Me.TabPageSorteios_Numeros.TabIndex = 0
        Me.TabPageSorteios_Numeros.Text = "Números"
        Me.TabPageSorteios_Numeros.UseVisualStyleBackColor = True
        '
        'TabPageSorteios_Grafico
        '
        Me.TabPageSorteios_Grafico.Controls.Add(Me.Pbox)
        Me.TabPageSorteios_Grafico.Controls.Add(Me.BarraV)
        Me.TabPageSorteios_Grafico.Controls.Add(Me.ButtonExportar)
        Me.TabPageSorteios_Grafico.Controls.Add(Me.PbBarra)
        Me.TabPageSorteios_Grafico.Controls.Add(Me.PbBarraV)
        Me.TabPageSorteios_Grafico.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSorteios_Grafico.Name = "TabPageSorteios_Grafico"
        Me.TabPageSorteios_Grafico.Size = New System.Drawing.Size(858, 494)
        Me.TabPageSorteios_Grafico.TabIndex = 1
        Me.TabPageSorteios_Grafico.Text = "Gráfico"
        Me.TabPageSorteios_Grafico.UseVisualStyleBackColor = True
        '
        'Pbox
        '
        Me.Pbox.BackColor = System.Drawing.Color.White
        Me.Pbox.Location = New System.Drawing.Point(4, 4)
        Me.Pbox.Name = "Pbox"
        Me.Pbox.Size = New System.Drawing.Size(826, 452)
        Me.Pbox.TabIndex = 0
        Me.Pbox.TabStop = False
        '
        'BarraV
        '
        Me.BarraV.Location = New System.Drawing.Point(834, 4)
        Me.BarraV.Name = "BarraV"
        Me.BarraV.Size = New System.Drawing.Size(17, 452)
        Me.BarraV.TabIndex = 1
        '
        'ButtonExportar
        '
        Me.ButtonExportar.Location = New System.Drawing.Point(4, 462)
        Me.ButtonExportar.Name = "ButtonExportar"
        Me.ButtonExportar.Size = New System.Drawing.Size(90, 23)
        Me.ButtonExportar.TabIndex = 2
        Me.ButtonExportar.Text = "Exportar"
        Me.ButtonExportar.UseVisualStyleBackColor = True
        '
        'PbBarra
        '
        Me.PbBarra.Visible = False
        Me.PbBarra.Location = New System.Drawing.Point(110, 465)
        Me.PbBarra.Name = "PbBarra"
        Me.PbBarra.Size = New System.Drawing.Size(300, 18)
        Me.PbBarra.TabIndex = 3
        '
        'PbBarraV
        '
        Me.PbBarraV.Visible = False
        Me.PbBarraV.Location = New System.Drawing.Point(420, 465)
        Me.PbBarraV.Name = "PbBarraV"
        Me.PbBarraV.Size = New System.Drawing.Size(300, 18)
        Me.PbBarraV.TabIndex = 4
        '
        'TabPageFracoes
        '
        Me.TabPageFracoes.Controls.Add(Me.PanelGeralFracoesCombinacoes)
        Me.TabPageFracoes.Location = New System.Drawing.Point(4, 22)
        Me.TabPageFracoes.Name = "TabPageFracoes"
        Me.TabPageFracoes.Size = New System.Drawing.Size(880, 534)
        Me.TabPageFracoes.TabIndex = 17
        Me.TabPageFracoes.Text = "Frações"
        Me.TabPageFracoes.UseVisualStyleBackColor = True
        '
        'PanelGeralFracoesCombinacoes
        '
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.Label38)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.PanelFracoesCombinacoes)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.Label39)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.LabelQuantFracoesCombinacoes)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.Label40)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.NUDfracoes)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.Label41)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.LabelFracoesQuantidadeDeCombinacoes)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.ButtonFracoesProcessar)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.PbFracoes)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.Label42)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.ComboBoxFracoesVer)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.ButtonFracoesVer)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.ButtonFracoesExportar)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.LinkLabelLerTextFracoes)
        Me.PanelGeralFracoesCombinacoes.Controls.Add(Me.DGVfracoes)
        Me.PanelGeralFracoesCombinacoes.Location = New System.Drawing.Point(6, 6)
        Me.PanelGeralFracoesCombinacoes.Name = "PanelGeralFracoesCombinacoes"
        Me.PanelGeralFracoesCombinacoes.Size = New System.Drawing.Size(866, 520)
        Me.PanelGeralFracoesCombinacoes.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(6, 9)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(200, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Dezenas escolhidas (clicar):"
        '
        'PanelFracoesCombinacoes
        '
        Me.PanelFracoesCombinacoes.Location = New System.Drawing.Point(6, 28)
        Me.PanelFracoesCombinacoes.Name = "PanelFracoesCombinacoes"
        Me.PanelFracoesCombinacoes.Size = New System.Drawing.Size(190, 190)
        Me.PanelFracoesCombinacoes.TabIndex = 1
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(6, 226)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 13)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Dezenas escolhidas:"
        '
        'LabelQuantFracoesCombinacoes
        '
        Me.LabelQuantFracoesCombinacoes.Location = New System.Drawing.Point(120, 226)
        Me.LabelQuantFracoesCombinacoes.Name = "LabelQuantFracoesCombinacoes"
        Me.LabelQuantFracoesCombinacoes.Size = New System.Drawing.Size(40, 13)
        Me.LabelQuantFracoesCombinacoes.TabIndex = 3
        Me.LabelQuantFracoesCombinacoes.Text = "0"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(6, 252)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 13)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Dezenas por fração:"
        '
        'NUDfracoes
        '
        Me.NUDfracoes.Location = New System.Drawing.Point(120, 249)
        Me.NUDfracoes.Name = "NUDfracoes"
        Me.NUDfracoes.Size = New System.Drawing.Size(50, 20)
        Me.NUDfracoes.TabIndex = 5
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 278)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(110, 13)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "Combinações:"
        '
        'LabelFracoesQuantidadeDeCombinacoes
        '
        Me.LabelFracoesQuantidadeDeCombinacoes.Location = New System.Drawing.Point(120, 278)
        Me.LabelFracoesQuantidadeDeCombinacoes.Name = "LabelFracoesQuantidadeDeCombinacoes"
        Me.LabelFracoesQuantidadeDeCombinacoes.Size = New System.Drawing.Size(80, 13)
        Me.LabelFracoesQuantidadeDeCombinacoes.TabIndex = 7
        Me.LabelFracoesQuantidadeDeCombinacoes.Text = "0"
        '
        'ButtonFracoesProcessar
        '
        Me.ButtonFracoesProcessar.Location = New System.Drawing.Point(6, 302)
        Me.ButtonFracoesProcessar.Name = "ButtonFracoesProcessar"
        Me.ButtonFracoesProcessar.Size = New System.Drawing.Size(100, 23)
        Me.ButtonFracoesProcessar.TabIndex = 8
        Me.ButtonFracoesProcessar.Text = "Processar"
        Me.ButtonFracoesProcessar.UseVisualStyleBackColor = True
        '
        'PbFracoes
        '
        Me.PbFracoes.Visible = False
        Me.PbFracoes.Location = New System.Drawing.Point(6, 332)
        Me.PbFracoes.Name = "PbFracoes"
        Me.PbFracoes.Size = New System.Drawing.Size(190, 18)
        Me.PbFracoes.TabIndex = 9
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(6, 362)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 13)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "Ver:"
        '
        'ComboBoxFracoesVer
        '
        Me.ComboBoxFracoesVer.Location = New System.Drawing.Point(70, 359)
        Me.ComboBoxFracoesVer.Name = "ComboBoxFracoesVer"
        Me.ComboBoxFracoesVer.Size = New System.Drawing.Size(126, 21)
        Me.ComboBoxFracoesVer.TabIndex = 11
        '
        'ButtonFracoesVer
        '
        Me.ButtonFracoesVer.Location = New System.Drawing.Point(6, 386)
        Me.ButtonFracoesVer.Name = "ButtonFracoesVer"
        Me.ButtonFracoesVer.Size = New System.Drawing.Size(90, 23)
        Me.ButtonFracoesVer.TabIndex = 12
        Me.ButtonFracoesVer.Text = "Ver"
        Me.ButtonFracoesVer.UseVisualStyleBackColor = True
        '
        'ButtonFracoesExportar
        '
        Me.ButtonFracoesExportar.Location = New System.Drawing.Point(106, 386)
        Me.ButtonFracoesExportar.Name = "ButtonFracoesExportar"
        Me.ButtonFracoesExportar.Size = New System.Drawing.Size(90, 23)
        Me.ButtonFracoesExportar.TabIndex = 13
        Me.ButtonFracoesExportar.Text = "Exportar"
        Me.ButtonFracoesExportar.UseVisualStyleBackColor = True
        '
        'LinkLabelLerTextFracoes
        '
        Me.LinkLabelLerTextFracoes.Location = New System.Drawing.Point(6, 420)
        Me.LinkLabelLerTextFracoes.Name = "LinkLabelLerTextFracoes"
        Me.LinkLabelLerTextFracoes.Size = New System.Drawing.Size(190, 13)
        Me.LinkLabelLerTextFracoes.TabIndex = 14
        Me.LinkLabelLerTextFracoes.Text = "Como funciona?"
        '
        'DGVfracoes
        '
        Me.DGVfracoes.AllowUserToAddRows = False
        Me.DGVfracoes.AllowUserToDeleteRows = False
        Me.DGVfracoes.BackgroundColor = System.Drawing.Color.White
        Me.DGVfracoes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVfracoes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_Fracoes_Combinacao, Me.DGV_Fracoes_Quantidade, Me.DGV_Fracoes_Ultimo})
        Me.DGVfracoes.Location = New System.Drawing.Point(210, 6)
        Me.DGVfracoes.Name = "DGVfracoes"
        Me.DGVfracoes.Size = New System.Drawing.Size(650, 508)
        Me.DGVfracoes.ReadOnly = True
        Me.DGVfracoes.RowHeadersWidth = 30
        Me.DGVfracoes.TabIndex = 15
        '
        'DGV_Fracoes_Combinacao
        '
        Me.DGV_Fracoes_Combinacao.HeaderText = "Combinação"
        Me.DGV_Fracoes_Combinacao.Name = "DGV_Fracoes_Combinacao"
        Me.DGV_Fracoes_Combinacao.ReadOnly = True
        Me.DGV_Fracoes_Combinacao.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV_Fracoes_Combinacao.Width = 300
        '
        'DGV_Fracoes_Quantidade
        '
        Me.DGV_Fracoes_Quantidade.HeaderText = "Quantidade"
        Me.DGV_Fracoes_Quantidade.Name = "DGV_Fracoes_Quantidade"
        Me.DGV_Fracoes_Quantidade.ReadOnly = True
        Me.DGV_Fracoes_Quantidade.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV_Fracoes_Quantidade.Width = 100
        '
        'DGV_Fracoes_Ultimo
        '
        Me.DGV_Fracoes_Ultimo.HeaderText = "Último concurso"
        Me.DGV_Fracoes_Ultimo.Name = "DGV_Fracoes_Ultimo"
        Me.DGV_Fracoes_Ultimo.ReadOnly = True
        Me.DGV_Fracoes_Ultimo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DGV_Fracoes_Ultimo.Width = 120
        '
        'PanelBenete
        '
        Me.PanelBenete.Controls.Add(Me.CbBebete)
        Me.PanelBenete.Controls.Add(Me.ButtonBenete)
        Me.PanelBenete.Location = New System.Drawing.Point(6, 570)
        Me.PanelBenete.Name = "PanelBenete"
        Me.PanelBenete.Size = New System.Drawing.Size(420, 32)
        Me.PanelBenete.TabIndex = 1
        '
        'CbBebete
        '
        Me.CbBebete.Location = New System.Drawing.Point(4, 7)
        Me.CbBebete.Name = "CbBebete"
        Me.CbBebete.Size = New System.Drawing.Size(210, 17)
        Me.CbBebete.TabIndex = 0
        Me.CbBebete.Text = "Somente os concursos escolhidos"
        Me.CbBebete.UseVisualStyleBackColor = True
        '
        'ButtonBenete
        '
        Me.ButtonBenete.Location = New System.Drawing.Point(220, 3)
        Me.ButtonBenete.Name = "ButtonBenete"
        Me.ButtonBenete.Size = New System.Drawing.Size(130, 23)
        Me.ButtonBenete.TabIndex = 1
        Me.ButtonBenete.Text = "Escolher concursos"
        Me.ButtonBenete.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(800, 574)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(90, 25)
        Me.ButtonFechar.TabIndex = 2
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Statistiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 608)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PanelBenete)
        Me.Controls.Add(Me.ButtonFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Statistiche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estatísticas"
        CType(Me.Pbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDfracoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVfracoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVrisultatoSt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVJogos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVconsecutivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVparesImpares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVatrasados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVsequencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVtotali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBsomme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVConfrontarTodos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsorteio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVrepeticoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDultimosTotais, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVintervalo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVconcursos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVafinidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcursoInizioAf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcursoFineAf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFrecciaDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFrecciaUp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFrecciaDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFrecciaUp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFrecciaUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbFrecciaDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVrepeticoesG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcursoFinePerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDconcursoInizioPerson, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxVerificarDaFile.ResumeLayout(False)
        Me.GroupBoxVerificarDaFile.PerformLayout()
        Me.TabPageSorteios.ResumeLayout(False)
        Me.TabPageSorteios.PerformLayout()
        Me.TabControlSorteios.ResumeLayout(False)
        Me.TabPageSorteios_Grafico.ResumeLayout(False)
        Me.TabPageSorteios_Grafico.PerformLayout()
        Me.TabPageFracoes.ResumeLayout(False)
        Me.TabPageFracoes.PerformLayout()
        Me.PanelGeralFracoesCombinacoes.ResumeLayout(False)
        Me.PanelGeralFracoesCombinacoes.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageRisultati.ResumeLayout(False)
        Me.TabPageRisultati.PerformLayout()
        Me.TabPageConfrontar.ResumeLayout(False)
        Me.TabPageConfrontar.PerformLayout()
        Me.GroupBoxPontos.ResumeLayout(False)
        Me.GroupBoxPontos.PerformLayout()
        Me.TabPageConsecutivi.ResumeLayout(False)
        Me.TabPageConsecutivi.PerformLayout()
        Me.TabPageParImpar.ResumeLayout(False)
        Me.TabPageParImpar.PerformLayout()
        Me.TabPageAtrasados.ResumeLayout(False)
        Me.TabPageAtrasados.PerformLayout()
        Me.TabPageSequencias.ResumeLayout(False)
        Me.TabPageSequencias.PerformLayout()
        Me.TabPageTotais.ResumeLayout(False)
        Me.TabPageTotais.PerformLayout()
        Me.TabPageSomas.ResumeLayout(False)
        Me.TabPageSomas.PerformLayout()
        Me.TabPageConfrontarJogos.ResumeLayout(False)
        Me.TabPageConfrontarJogos.PerformLayout()
        Me.PanelSorteios.ResumeLayout(False)
        Me.PanelSorteios.PerformLayout()
        Me.TabPageRepeticoes.ResumeLayout(False)
        Me.TabPageRepeticoes.PerformLayout()
        Me.TabPagePersonalizados.ResumeLayout(False)
        Me.TabPagePersonalizados.PerformLayout()
        Me.TabPageLinhasColunas.ResumeLayout(False)
        Me.TabPageLinhasColunas.PerformLayout()
        Me.PanelLinhasColunasGeral.ResumeLayout(False)
        Me.PanelLinhasColunasGeral.PerformLayout()
        Me.PanelLinhasColunasSx.ResumeLayout(False)
        Me.PanelLinhasColunasSx.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelQuantidadeTotais.ResumeLayout(False)
        Me.PanelQuantidadeTotais.PerformLayout()
        Me.TabPagePosicoes.ResumeLayout(False)
        Me.TabPagePosicoes.PerformLayout()
        Me.TabPageGruposDeDezenas.ResumeLayout(False)
        Me.TabPageGruposDeDezenas.PerformLayout()
        Me.PanelGeralGruposDeDezenas.ResumeLayout(False)
        Me.PanelGeralGruposDeDezenas.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabPageIntervalo.ResumeLayout(False)
        Me.TabPageIntervalo.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPageAfinidade.ResumeLayout(False)
        Me.TabPageAfinidade.PerformLayout()
        Me.PanelGeralAfinidade.ResumeLayout(False)
        Me.PanelGeralAfinidade.PerformLayout()
        Me.PanelBenete.ResumeLayout(False)
        Me.PanelBenete.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
