<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormBratevia
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBratevia))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonExportarChaves = New System.Windows.Forms.Button()
        Me.ButtonExportarCombinadas = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelCompletar = New System.Windows.Forms.Panel()
        Me.ButtonQuadrantesVermelhas = New System.Windows.Forms.Button()
        Me.ButtonLinhasVermelhas = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonLimparVermelhas = New System.Windows.Forms.Button()
        Me.NudFimCompletar = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NudInicioCompletar = New System.Windows.Forms.NumericUpDown()
        Me.RbDeA = New System.Windows.Forms.RadioButton()
        Me.RbTodos = New System.Windows.Forms.RadioButton()
        Me.ButtonLimparVioletas = New System.Windows.Forms.Button()
        Me.ButtonQuadrantesVioletas = New System.Windows.Forms.Button()
        Me.ButtonLinhasVioletas = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelAlterar = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonAlterar = New System.Windows.Forms.Button()
        Me.PanelGamaAlterar = New System.Windows.Forms.Panel()
        Me.NudFimAlterar = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NudInicioAlterar = New System.Windows.Forms.NumericUpDown()
        Me.RbAlterarGama = New System.Windows.Forms.RadioButton()
        Me.RbAlterarTodos = New System.Windows.Forms.RadioButton()
        Me.SaveFileDialogExportar = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageCombinadas = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelCb = New System.Windows.Forms.Panel()
        Me.CB_Combinadas_GerarSeparados = New System.Windows.Forms.CheckBox()
        Me.Cb_NaoSalvarNaMenoria = New System.Windows.Forms.CheckBox()
        Me.CB_Combinadas_GerarInvertido = New System.Windows.Forms.CheckBox()
        Me.Cb_Combinadas_ProcessarMeusFiltros = New System.Windows.Forms.CheckBox()
        Me.PanelExportar = New System.Windows.Forms.Panel()
        Me.PanelInverte = New System.Windows.Forms.Panel()
        Me.ButtonTrocaEmVioletas = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ButtonTrocaEmVermelhas = New System.Windows.Forms.Button()
        Me.PanelGamaInverter = New System.Windows.Forms.Panel()
        Me.NudFimInverter = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NudInicioInverter = New System.Windows.Forms.NumericUpDown()
        Me.RbInverterGama = New System.Windows.Forms.RadioButton()
        Me.RbInverterTodos = New System.Windows.Forms.RadioButton()
        Me.TabPageChaves = New System.Windows.Forms.TabPage()
        Me.PanelCompletar.SuspendLayout()
        CType(Me.NudFimCompletar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudInicioCompletar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAlterar.SuspendLayout()
        Me.PanelGamaAlterar.SuspendLayout()
        CType(Me.NudFimAlterar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudInicioAlterar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageCombinadas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelCb.SuspendLayout()
        Me.PanelExportar.SuspendLayout()
        Me.PanelInverte.SuspendLayout()
        Me.PanelGamaInverter.SuspendLayout()
        CType(Me.NudFimInverter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudInicioInverter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageChaves.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Exportar todos os grupos criados"
        '
        'ButtonExportarChaves
        '
        Me.ButtonExportarChaves.Location = New System.Drawing.Point(248, 53)
        Me.ButtonExportarChaves.Name = "ButtonExportarChaves"
        Me.ButtonExportarChaves.Size = New System.Drawing.Size(71, 23)
        Me.ButtonExportarChaves.TabIndex = 3
        Me.ButtonExportarChaves.Text = "Exportar"
        Me.ButtonExportarChaves.UseVisualStyleBackColor = True
        '
        'ButtonExportarCombinadas
        '
        Me.ButtonExportarCombinadas.Location = New System.Drawing.Point(231, 18)
        Me.ButtonExportarCombinadas.Name = "ButtonExportarCombinadas"
        Me.ButtonExportarCombinadas.Size = New System.Drawing.Size(71, 23)
        Me.ButtonExportarCombinadas.TabIndex = 7
        Me.ButtonExportarCombinadas.Text = "Exportar"
        Me.ButtonExportarCombinadas.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 14)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Exportar todos os grupos criados"
        '
        'PanelCompletar
        '
        Me.PanelCompletar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelCompletar.Controls.Add(Me.ButtonQuadrantesVermelhas)
        Me.PanelCompletar.Controls.Add(Me.ButtonLinhasVermelhas)
        Me.PanelCompletar.Controls.Add(Me.Label5)
        Me.PanelCompletar.Controls.Add(Me.Label7)
        Me.PanelCompletar.Controls.Add(Me.ButtonLimparVermelhas)
        Me.PanelCompletar.Controls.Add(Me.NudFimCompletar)
        Me.PanelCompletar.Controls.Add(Me.Label8)
        Me.PanelCompletar.Controls.Add(Me.NudInicioCompletar)
        Me.PanelCompletar.Controls.Add(Me.RbDeA)
        Me.PanelCompletar.Controls.Add(Me.RbTodos)
        Me.PanelCompletar.Controls.Add(Me.ButtonLimparVioletas)
        Me.PanelCompletar.Controls.Add(Me.ButtonQuadrantesVioletas)
        Me.PanelCompletar.Controls.Add(Me.ButtonLinhasVioletas)
        Me.PanelCompletar.Controls.Add(Me.Label6)
        Me.PanelCompletar.Location = New System.Drawing.Point(17, 248)
        Me.PanelCompletar.Name = "PanelCompletar"
        Me.PanelCompletar.Size = New System.Drawing.Size(508, 286)
        Me.PanelCompletar.TabIndex = 9
        '
        'ButtonQuadrantesVermelhas
        '
        Me.ButtonQuadrantesVermelhas.Location = New System.Drawing.Point(315, 208)
        Me.ButtonQuadrantesVermelhas.Name = "ButtonQuadrantesVermelhas"
        Me.ButtonQuadrantesVermelhas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonQuadrantesVermelhas.TabIndex = 27
        Me.ButtonQuadrantesVermelhas.Text = "Completar quadrantes"
        Me.ButtonQuadrantesVermelhas.UseVisualStyleBackColor = True
        '
        'ButtonLinhasVermelhas
        '
        Me.ButtonLinhasVermelhas.Location = New System.Drawing.Point(315, 164)
        Me.ButtonLinhasVermelhas.Name = "ButtonLinhasVermelhas"
        Me.ButtonLinhasVermelhas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLinhasVermelhas.TabIndex = 26
        Me.ButtonLinhasVermelhas.Text = "Completar linhas"
        Me.ButtonLinhasVermelhas.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(312, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 17)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Dezenas vermelhas"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(115, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 17)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Dezenas violetas"
        '
        'ButtonLimparVermelhas
        '
        Me.ButtonLimparVermelhas.Location = New System.Drawing.Point(315, 252)
        Me.ButtonLimparVermelhas.Name = "ButtonLimparVermelhas"
        Me.ButtonLimparVermelhas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLimparVermelhas.TabIndex = 23
        Me.ButtonLimparVermelhas.Text = "Limpar dezenas"
        Me.ButtonLimparVermelhas.UseVisualStyleBackColor = True
        '
        'NudFimCompletar
        '
        Me.NudFimCompletar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudFimCompletar.Location = New System.Drawing.Point(287, 81)
        Me.NudFimCompletar.Name = "NudFimCompletar"
        Me.NudFimCompletar.Size = New System.Drawing.Size(93, 23)
        Me.NudFimCompletar.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(268, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "a"
        '
        'NudInicioCompletar
        '
        Me.NudInicioCompletar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudInicioCompletar.Location = New System.Drawing.Point(169, 81)
        Me.NudInicioCompletar.Name = "NudInicioCompletar"
        Me.NudInicioCompletar.Size = New System.Drawing.Size(93, 23)
        Me.NudInicioCompletar.TabIndex = 20
        '
        'RbDeA
        '
        Me.RbDeA.AutoSize = True
        Me.RbDeA.Checked = True
        Me.RbDeA.Location = New System.Drawing.Point(35, 83)
        Me.RbDeA.Name = "RbDeA"
        Me.RbDeA.Size = New System.Drawing.Size(125, 17)
        Me.RbDeA.TabIndex = 15
        Me.RbDeA.TabStop = True
        Me.RbDeA.Text = "Apenas os grupos de"
        Me.RbDeA.UseVisualStyleBackColor = True
        '
        'RbTodos
        '
        Me.RbTodos.AutoSize = True
        Me.RbTodos.Location = New System.Drawing.Point(35, 43)
        Me.RbTodos.Name = "RbTodos"
        Me.RbTodos.Size = New System.Drawing.Size(104, 17)
        Me.RbTodos.TabIndex = 16
        Me.RbTodos.Text = "Todos os grupos"
        Me.RbTodos.UseVisualStyleBackColor = True
        '
        'ButtonLimparVioletas
        '
        Me.ButtonLimparVioletas.Location = New System.Drawing.Point(118, 252)
        Me.ButtonLimparVioletas.Name = "ButtonLimparVioletas"
        Me.ButtonLimparVioletas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLimparVioletas.TabIndex = 19
        Me.ButtonLimparVioletas.Text = "Limpar dezenas"
        Me.ButtonLimparVioletas.UseVisualStyleBackColor = True
        '
        'ButtonQuadrantesVioletas
        '
        Me.ButtonQuadrantesVioletas.Location = New System.Drawing.Point(118, 208)
        Me.ButtonQuadrantesVioletas.Name = "ButtonQuadrantesVioletas"
        Me.ButtonQuadrantesVioletas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonQuadrantesVioletas.TabIndex = 18
        Me.ButtonQuadrantesVioletas.Text = "Completar quadrantes"
        Me.ButtonQuadrantesVioletas.UseVisualStyleBackColor = True
        '
        'ButtonLinhasVioletas
        '
        Me.ButtonLinhasVioletas.Location = New System.Drawing.Point(118, 164)
        Me.ButtonLinhasVioletas.Name = "ButtonLinhasVioletas"
        Me.ButtonLinhasVioletas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLinhasVioletas.TabIndex = 17
        Me.ButtonLinhasVioletas.Text = "Completar linhas"
        Me.ButtonLinhasVioletas.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 14)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Completar Grupos"
        '
        'PanelAlterar
        '
        Me.PanelAlterar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelAlterar.Controls.Add(Me.Label3)
        Me.PanelAlterar.Controls.Add(Me.ButtonAlterar)
        Me.PanelAlterar.Controls.Add(Me.PanelGamaAlterar)
        Me.PanelAlterar.Controls.Add(Me.RbAlterarGama)
        Me.PanelAlterar.Controls.Add(Me.RbAlterarTodos)
        Me.PanelAlterar.Location = New System.Drawing.Point(17, 90)
        Me.PanelAlterar.Name = "PanelAlterar"
        Me.PanelAlterar.Size = New System.Drawing.Size(508, 142)
        Me.PanelAlterar.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(332, 14)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Alterar os grupos, excluindo as dezenas não selecionadas."
        '
        'ButtonAlterar
        '
        Me.ButtonAlterar.Location = New System.Drawing.Point(408, 35)
        Me.ButtonAlterar.Name = "ButtonAlterar"
        Me.ButtonAlterar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAlterar.TabIndex = 4
        Me.ButtonAlterar.Text = "Confirmar"
        Me.ButtonAlterar.UseVisualStyleBackColor = True
        '
        'PanelGamaAlterar
        '
        Me.PanelGamaAlterar.Controls.Add(Me.NudFimAlterar)
        Me.PanelGamaAlterar.Controls.Add(Me.Label1)
        Me.PanelGamaAlterar.Controls.Add(Me.NudInicioAlterar)
        Me.PanelGamaAlterar.Location = New System.Drawing.Point(167, 96)
        Me.PanelGamaAlterar.Name = "PanelGamaAlterar"
        Me.PanelGamaAlterar.Size = New System.Drawing.Size(216, 31)
        Me.PanelGamaAlterar.TabIndex = 3
        '
        'NudFimAlterar
        '
        Me.NudFimAlterar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudFimAlterar.Location = New System.Drawing.Point(117, 3)
        Me.NudFimAlterar.Name = "NudFimAlterar"
        Me.NudFimAlterar.Size = New System.Drawing.Size(88, 23)
        Me.NudFimAlterar.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(98, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "a"
        '
        'NudInicioAlterar
        '
        Me.NudInicioAlterar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudInicioAlterar.Location = New System.Drawing.Point(3, 3)
        Me.NudInicioAlterar.Name = "NudInicioAlterar"
        Me.NudInicioAlterar.Size = New System.Drawing.Size(88, 23)
        Me.NudInicioAlterar.TabIndex = 1
        '
        'RbAlterarGama
        '
        Me.RbAlterarGama.AutoSize = True
        Me.RbAlterarGama.Checked = True
        Me.RbAlterarGama.Location = New System.Drawing.Point(35, 100)
        Me.RbAlterarGama.Name = "RbAlterarGama"
        Me.RbAlterarGama.Size = New System.Drawing.Size(125, 17)
        Me.RbAlterarGama.TabIndex = 2
        Me.RbAlterarGama.TabStop = True
        Me.RbAlterarGama.Text = "Apenas os grupos de"
        Me.RbAlterarGama.UseVisualStyleBackColor = True
        '
        'RbAlterarTodos
        '
        Me.RbAlterarTodos.AutoSize = True
        Me.RbAlterarTodos.Location = New System.Drawing.Point(36, 56)
        Me.RbAlterarTodos.Name = "RbAlterarTodos"
        Me.RbAlterarTodos.Size = New System.Drawing.Size(133, 17)
        Me.RbAlterarTodos.TabIndex = 0
        Me.RbAlterarTodos.Text = "Alterar todos os grupos"
        Me.RbAlterarTodos.UseVisualStyleBackColor = True
        '
        'SaveFileDialogExportar
        '
        Me.SaveFileDialogExportar.DefaultExt = "txt"
        Me.SaveFileDialogExportar.Filter = "File *.txt|*.txt"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageCombinadas)
        Me.TabControl1.Controls.Add(Me.TabPageChaves)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1078, 584)
        Me.TabControl1.TabIndex = 10
        '
        'TabPageCombinadas
        '
        Me.TabPageCombinadas.Controls.Add(Me.Panel1)
        Me.TabPageCombinadas.Controls.Add(Me.PanelExportar)
        Me.TabPageCombinadas.Controls.Add(Me.PanelInverte)
        Me.TabPageCombinadas.Controls.Add(Me.PanelCompletar)
        Me.TabPageCombinadas.Controls.Add(Me.PanelAlterar)
        Me.TabPageCombinadas.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCombinadas.Name = "TabPageCombinadas"
        Me.TabPageCombinadas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCombinadas.Size = New System.Drawing.Size(1070, 558)
        Me.TabPageCombinadas.TabIndex = 0
        Me.TabPageCombinadas.Text = "Filtro Combinadas"
        Me.TabPageCombinadas.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.PanelCb)
        Me.Panel1.Controls.Add(Me.Cb_Combinadas_ProcessarMeusFiltros)
        Me.Panel1.Location = New System.Drawing.Point(540, 248)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(508, 286)
        Me.Panel1.TabIndex = 12
        '
        'PanelCb
        '
        Me.PanelCb.Controls.Add(Me.CB_Combinadas_GerarSeparados)
        Me.PanelCb.Controls.Add(Me.Cb_NaoSalvarNaMenoria)
        Me.PanelCb.Controls.Add(Me.CB_Combinadas_GerarInvertido)
        Me.PanelCb.Enabled = False
        Me.PanelCb.Location = New System.Drawing.Point(35, 73)
        Me.PanelCb.Name = "PanelCb"
        Me.PanelCb.Size = New System.Drawing.Size(455, 202)
        Me.PanelCb.TabIndex = 4
        '
        'CB_Combinadas_GerarSeparados
        '
        Me.CB_Combinadas_GerarSeparados.AutoSize = True
        Me.CB_Combinadas_GerarSeparados.Location = New System.Drawing.Point(8, 12)
        Me.CB_Combinadas_GerarSeparados.Name = "CB_Combinadas_GerarSeparados"
        Me.CB_Combinadas_GerarSeparados.Size = New System.Drawing.Size(286, 17)
        Me.CB_Combinadas_GerarSeparados.TabIndex = 0
        Me.CB_Combinadas_GerarSeparados.Text = "Gerar cada grupo separadamente somando o resultado"
        Me.CB_Combinadas_GerarSeparados.UseVisualStyleBackColor = True
        '
        'Cb_NaoSalvarNaMenoria
        '
        Me.Cb_NaoSalvarNaMenoria.AutoSize = True
        Me.Cb_NaoSalvarNaMenoria.Location = New System.Drawing.Point(8, 112)
        Me.Cb_NaoSalvarNaMenoria.Name = "Cb_NaoSalvarNaMenoria"
        Me.Cb_NaoSalvarNaMenoria.Size = New System.Drawing.Size(325, 17)
        Me.Cb_NaoSalvarNaMenoria.TabIndex = 3
        Me.Cb_NaoSalvarNaMenoria.Text = "Não salvar as apostas na memória (processamento mais rápido)"
        Me.Cb_NaoSalvarNaMenoria.UseVisualStyleBackColor = True
        '
        'CB_Combinadas_GerarInvertido
        '
        Me.CB_Combinadas_GerarInvertido.Location = New System.Drawing.Point(8, 55)
        Me.CB_Combinadas_GerarInvertido.Name = "CB_Combinadas_GerarInvertido"
        Me.CB_Combinadas_GerarInvertido.Size = New System.Drawing.Size(443, 30)
        Me.CB_Combinadas_GerarInvertido.TabIndex = 1
        Me.CB_Combinadas_GerarInvertido.Text = "Inverter o funcionamento do filtro (exclui as combinações que ficarem dentro das o" & _
    "pções selecionadas)"
        Me.CB_Combinadas_GerarInvertido.UseVisualStyleBackColor = True
        '
        'Cb_Combinadas_ProcessarMeusFiltros
        '
        Me.Cb_Combinadas_ProcessarMeusFiltros.AutoSize = True
        Me.Cb_Combinadas_ProcessarMeusFiltros.Location = New System.Drawing.Point(21, 22)
        Me.Cb_Combinadas_ProcessarMeusFiltros.Name = "Cb_Combinadas_ProcessarMeusFiltros"
        Me.Cb_Combinadas_ProcessarMeusFiltros.Size = New System.Drawing.Size(352, 17)
        Me.Cb_Combinadas_ProcessarMeusFiltros.TabIndex = 2
        Me.Cb_Combinadas_ProcessarMeusFiltros.Text = "Processar apenas os meus filtros (Combinadas e filtros da aba somas)"
        Me.Cb_Combinadas_ProcessarMeusFiltros.UseVisualStyleBackColor = True
        '
        'PanelExportar
        '
        Me.PanelExportar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelExportar.Controls.Add(Me.Label4)
        Me.PanelExportar.Controls.Add(Me.ButtonExportarCombinadas)
        Me.PanelExportar.Location = New System.Drawing.Point(17, 6)
        Me.PanelExportar.Name = "PanelExportar"
        Me.PanelExportar.Size = New System.Drawing.Size(508, 65)
        Me.PanelExportar.TabIndex = 11
        '
        'PanelInverte
        '
        Me.PanelInverte.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelInverte.Controls.Add(Me.ButtonTrocaEmVioletas)
        Me.PanelInverte.Controls.Add(Me.Label11)
        Me.PanelInverte.Controls.Add(Me.Label12)
        Me.PanelInverte.Controls.Add(Me.Label9)
        Me.PanelInverte.Controls.Add(Me.ButtonTrocaEmVermelhas)
        Me.PanelInverte.Controls.Add(Me.PanelGamaInverter)
        Me.PanelInverte.Controls.Add(Me.RbInverterGama)
        Me.PanelInverte.Controls.Add(Me.RbInverterTodos)
        Me.PanelInverte.Location = New System.Drawing.Point(540, 6)
        Me.PanelInverte.Name = "PanelInverte"
        Me.PanelInverte.Size = New System.Drawing.Size(508, 226)
        Me.PanelInverte.TabIndex = 10
        '
        'ButtonTrocaEmVioletas
        '
        Me.ButtonTrocaEmVioletas.Location = New System.Drawing.Point(289, 176)
        Me.ButtonTrocaEmVioletas.Name = "ButtonTrocaEmVioletas"
        Me.ButtonTrocaEmVioletas.Size = New System.Drawing.Size(120, 23)
        Me.ButtonTrocaEmVioletas.TabIndex = 28
        Me.ButtonTrocaEmVioletas.Text = "Trocar em violetas"
        Me.ButtonTrocaEmVioletas.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(286, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 17)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Dezenas vermelhas"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(89, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(132, 17)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Dezenas violetas"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(217, 14)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Inverte dezenas vermelhas e violetas."
        '
        'ButtonTrocaEmVermelhas
        '
        Me.ButtonTrocaEmVermelhas.Location = New System.Drawing.Point(92, 176)
        Me.ButtonTrocaEmVermelhas.Name = "ButtonTrocaEmVermelhas"
        Me.ButtonTrocaEmVermelhas.Size = New System.Drawing.Size(120, 23)
        Me.ButtonTrocaEmVermelhas.TabIndex = 4
        Me.ButtonTrocaEmVermelhas.Text = "Trocar em vermelhas"
        Me.ButtonTrocaEmVermelhas.UseVisualStyleBackColor = True
        '
        'PanelGamaInverter
        '
        Me.PanelGamaInverter.Controls.Add(Me.NudFimInverter)
        Me.PanelGamaInverter.Controls.Add(Me.Label10)
        Me.PanelGamaInverter.Controls.Add(Me.NudInicioInverter)
        Me.PanelGamaInverter.Location = New System.Drawing.Point(167, 96)
        Me.PanelGamaInverter.Name = "PanelGamaInverter"
        Me.PanelGamaInverter.Size = New System.Drawing.Size(216, 31)
        Me.PanelGamaInverter.TabIndex = 3
        '
        'NudFimInverter
        '
        Me.NudFimInverter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudFimInverter.Location = New System.Drawing.Point(117, 3)
        Me.NudFimInverter.Name = "NudFimInverter"
        Me.NudFimInverter.Size = New System.Drawing.Size(88, 23)
        Me.NudFimInverter.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(98, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "a"
        '
        'NudInicioInverter
        '
        Me.NudInicioInverter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudInicioInverter.Location = New System.Drawing.Point(3, 3)
        Me.NudInicioInverter.Name = "NudInicioInverter"
        Me.NudInicioInverter.Size = New System.Drawing.Size(88, 23)
        Me.NudInicioInverter.TabIndex = 1
        '
        'RbInverterGama
        '
        Me.RbInverterGama.AutoSize = True
        Me.RbInverterGama.Checked = True
        Me.RbInverterGama.Location = New System.Drawing.Point(35, 100)
        Me.RbInverterGama.Name = "RbInverterGama"
        Me.RbInverterGama.Size = New System.Drawing.Size(125, 17)
        Me.RbInverterGama.TabIndex = 2
        Me.RbInverterGama.TabStop = True
        Me.RbInverterGama.Text = "Apenas os grupos de"
        Me.RbInverterGama.UseVisualStyleBackColor = True
        '
        'RbInverterTodos
        '
        Me.RbInverterTodos.AutoSize = True
        Me.RbInverterTodos.Location = New System.Drawing.Point(36, 56)
        Me.RbInverterTodos.Name = "RbInverterTodos"
        Me.RbInverterTodos.Size = New System.Drawing.Size(104, 17)
        Me.RbInverterTodos.TabIndex = 0
        Me.RbInverterTodos.Text = "Todos os grupos"
        Me.RbInverterTodos.UseVisualStyleBackColor = True
        '
        'TabPageChaves
        '
        Me.TabPageChaves.Controls.Add(Me.Label2)
        Me.TabPageChaves.Controls.Add(Me.ButtonExportarChaves)
        Me.TabPageChaves.Location = New System.Drawing.Point(4, 22)
        Me.TabPageChaves.Name = "TabPageChaves"
        Me.TabPageChaves.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageChaves.Size = New System.Drawing.Size(1070, 558)
        Me.TabPageChaves.TabIndex = 1
        Me.TabPageChaves.Text = "Filtro Chaves"
        Me.TabPageChaves.UseVisualStyleBackColor = True
        '
        'FormBratevia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1102, 608)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormBratevia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix"
        Me.PanelCompletar.ResumeLayout(False)
        Me.PanelCompletar.PerformLayout()
        CType(Me.NudFimCompletar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudInicioCompletar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAlterar.ResumeLayout(False)
        Me.PanelAlterar.PerformLayout()
        Me.PanelGamaAlterar.ResumeLayout(False)
        Me.PanelGamaAlterar.PerformLayout()
        CType(Me.NudFimAlterar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudInicioAlterar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageCombinadas.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelCb.ResumeLayout(False)
        Me.PanelCb.PerformLayout()
        Me.PanelExportar.ResumeLayout(False)
        Me.PanelExportar.PerformLayout()
        Me.PanelInverte.ResumeLayout(False)
        Me.PanelInverte.PerformLayout()
        Me.PanelGamaInverter.ResumeLayout(False)
        Me.PanelGamaInverter.PerformLayout()
        CType(Me.NudFimInverter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudInicioInverter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageChaves.ResumeLayout(False)
        Me.TabPageChaves.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonExportarChaves As Button
    Friend WithEvents ButtonExportarCombinadas As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents PanelAlterar As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonAlterar As Button
    Friend WithEvents PanelGamaAlterar As Panel
    Friend WithEvents NudFimAlterar As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents NudInicioAlterar As NumericUpDown
    Friend WithEvents RbAlterarGama As RadioButton
    Friend WithEvents RbAlterarTodos As RadioButton
    Friend WithEvents PanelCompletar As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents ButtonQuadrantesVermelhas As Button
    Friend WithEvents ButtonLinhasVermelhas As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ButtonLimparVermelhas As Button
    Friend WithEvents NudFimCompletar As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents NudInicioCompletar As NumericUpDown
    Friend WithEvents RbDeA As RadioButton
    Friend WithEvents RbTodos As RadioButton
    Friend WithEvents ButtonLimparVioletas As Button
    Friend WithEvents ButtonQuadrantesVioletas As Button
    Friend WithEvents ButtonLinhasVioletas As Button
    Friend WithEvents SaveFileDialogExportar As SaveFileDialog
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPageCombinadas As TabPage
    Friend WithEvents TabPageChaves As TabPage
    Friend WithEvents PanelInverte As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents ButtonTrocaEmVermelhas As Button
    Friend WithEvents PanelGamaInverter As Panel
    Friend WithEvents NudFimInverter As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents NudInicioInverter As NumericUpDown
    Friend WithEvents RbInverterGama As RadioButton
    Friend WithEvents RbInverterTodos As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents ButtonTrocaEmVioletas As Button
    Friend WithEvents PanelExportar As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CB_Combinadas_GerarSeparados As CheckBox
    Friend WithEvents CB_Combinadas_GerarInvertido As CheckBox
    Friend WithEvents Cb_Combinadas_ProcessarMeusFiltros As CheckBox
    Friend WithEvents Cb_NaoSalvarNaMenoria As CheckBox
    Friend WithEvents PanelCb As Panel
End Class
