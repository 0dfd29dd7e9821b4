Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lotofacil))
        Me.TabControlConsecutivos.Controls.Add(Me.TabPageConsecutivos_Cons2)
        Me.TabControlConsecutivos.Controls.Add(Me.TabPageConsecutivos_Duplos)
        Me.TabControlConsecutivos.Controls.Add(Me.TabPageConsecutivos_Sequencias)
        Me.TabControlConsecutivos.Location = New System.Drawing.Point(3, 7)
        Me.TabControlConsecutivos.Name = "TabControlConsecutivos"
        Me.TabControlConsecutivos.SelectedIndex = 0
        Me.TabControlConsecutivos.Size = New System.Drawing.Size(908, 485)
        Me.TabControlConsecutivos.TabIndex = 0
        '
        'TabPageConsecutivos_Cons2
        '
        Me.TabPageConsecutivos_Cons2.Controls.Add(Me.PanelConsecutivos2Geral)
        Me.TabPageConsecutivos_Cons2.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConsecutivos_Cons2.Name = "TabPageConsecutivos_Cons2"
        Me.TabPageConsecutivos_Cons2.Size = New System.Drawing.Size(900, 459)
        Me.TabPageConsecutivos_Cons2.TabIndex = 3
        Me.TabPageConsecutivos_Cons2.Text = "Consecutivos"
        Me.TabPageConsecutivos_Cons2.UseVisualStyleBackColor = True
        '
        'PanelConsecutivos2Geral
        '
        Me.PanelConsecutivos2Geral.Controls.Add(Me.GbFiltroEstConsecutivos)
        Me.PanelConsecutivos2Geral.Controls.Add(Me.LinkLabelExemploConsecutivi2)
        Me.PanelConsecutivos2Geral.Controls.Add(Me.PanelConsecutivos2)
        Me.PanelConsecutivos2Geral.Controls.Add(Me.LabelDescrizioneConsecutivos2)
        Me.PanelConsecutivos2Geral.Controls.Add(Me.Label163)
        Me.PanelConsecutivos2Geral.Location = New System.Drawing.Point(3, 3)
        Me.PanelConsecutivos2Geral.Name = "PanelConsecutivos2Geral"
        Me.PanelConsecutivos2Geral.Size = New System.Drawing.Size(894, 453)
        Me.PanelConsecutivos2Geral.TabIndex = 0
        '
        'GbFiltroEstConsecutivos
        '
        Me.GbFiltroEstConsecutivos.Controls.Add(Me.ButtonFiltroEstConsecutivos)
        Me.GbFiltroEstConsecutivos.Controls.Add(Me.CbAtivarFiltroEstConsecutivos)
        Me.GbFiltroEstConsecutivos.Location = New System.Drawing.Point(366, 38)
        Me.GbFiltroEstConsecutivos.Name = "GbFiltroEstConsecutivos"
        Me.GbFiltroEstConsecutivos.Size = New System.Drawing.Size(211, 37)
        Me.GbFiltroEstConsecutivos.TabIndex = 94
        Me.GbFiltroEstConsecutivos.TabStop = False
        Me.GbFiltroEstConsecutivos.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstConsecutivos
        '
        Me.ButtonFiltroEstConsecutivos.Enabled = False
        Me.ButtonFiltroEstConsecutivos.Location = New System.Drawing.Point(119, 10)
        Me.ButtonFiltroEstConsecutivos.Name = "ButtonFiltroEstConsecutivos"
        Me.ButtonFiltroEstConsecutivos.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstConsecutivos.TabIndex = 93
        Me.ButtonFiltroEstConsecutivos.Text = "Configurar"
        Me.ButtonFiltroEstConsecutivos.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstConsecutivos
        '
        Me.CbAtivarFiltroEstConsecutivos.AutoSize = True
        Me.CbAtivarFiltroEstConsecutivos.Enabled = False
        Me.CbAtivarFiltroEstConsecutivos.Location = New System.Drawing.Point(6, 19)
        Me.CbAtivarFiltroEstConsecutivos.Name = "CbAtivarFiltroEstConsecutivos"
        Me.CbAtivarFiltroEstConsecutivos.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstConsecutivos.TabIndex = 92
        Me.CbAtivarFiltroEstConsecutivos.Text = "Ativar"
        Me.CbAtivarFiltroEstConsecutivos.UseVisualStyleBackColor = True
        '
        'LinkLabelExemploConsecutivi2
        '
        Me.LinkLabelExemploConsecutivi2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelExemploConsecutivi2.AutoSize = True
        Me.LinkLabelExemploConsecutivi2.Enabled = False
        Me.LinkLabelExemploConsecutivi2.Location = New System.Drawing.Point(832, 45)
        Me.LinkLabelExemploConsecutivi2.Name = "LinkLabelExemploConsecutivi2"
        Me.LinkLabelExemploConsecutivi2.Size = New System.Drawing.Size(47, 13)
        Me.LinkLabelExemploConsecutivi2.TabIndex = 48
        Me.LinkLabelExemploConsecutivi2.TabStop = True
        Me.LinkLabelExemploConsecutivi2.Text = "Exemplo"
        '
        'PanelConsecutivos2
        '
        Me.PanelConsecutivos2.AutoScroll = True
        Me.PanelConsecutivos2.AutoSize = True
        Me.PanelConsecutivos2.Location = New System.Drawing.Point(46, 77)
        Me.PanelConsecutivos2.Name = "PanelConsecutivos2"
        Me.PanelConsecutivos2.Size = New System.Drawing.Size(833, 362)
        Me.PanelConsecutivos2.TabIndex = 47
        '
        'LabelDescrizioneConsecutivos2
        '
        Me.LabelDescrizioneConsecutivos2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescrizioneConsecutivos2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneConsecutivos2.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneConsecutivos2.Location = New System.Drawing.Point(363, 6)
        Me.LabelDescrizioneConsecutivos2.Name = "LabelDescrizioneConsecutivos2"
        Me.LabelDescrizioneConsecutivos2.Size = New System.Drawing.Size(516, 23)
        Me.LabelDescrizioneConsecutivos2.TabIndex = 46
        Me.LabelDescrizioneConsecutivos2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(12, 13)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(171, 14)
        Me.Label163.TabIndex = 1
        Me.Label163.Text = "Grupos de dezenas consecutivas"
        '
        'TabPageConsecutivos_Duplos
        '
        Me.TabPageConsecutivos_Duplos.Controls.Add(Me.PanelGeralConsecDuplas)
        Me.TabPageConsecutivos_Duplos.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConsecutivos_Duplos.Name = "TabPageConsecutivos_Duplos"
        Me.TabPageConsecutivos_Duplos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConsecutivos_Duplos.Size = New System.Drawing.Size(900, 459)
        Me.TabPageConsecutivos_Duplos.TabIndex = 1
        Me.TabPageConsecutivos_Duplos.Text = "Duplas"
        Me.TabPageConsecutivos_Duplos.UseVisualStyleBackColor = True
        '
        'PanelGeralConsecDuplas
        '
        Me.PanelGeralConsecDuplas.Controls.Add(Me.LLexemploDuplas)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.PanelConsecDuplas)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.Label146)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.LabelDescrizioneConsecDuplas)
        Me.PanelGeralConsecDuplas.Location = New System.Drawing.Point(3, 3)
        Me.PanelGeralConsecDuplas.Name = "PanelGeralConsecDuplas"
        Me.PanelGeralConsecDuplas.Size = New System.Drawing.Size(891, 453)
        Me.PanelGeralConsecDuplas.TabIndex = 0
        '
        'LLexemploDuplas
        '
        Me.LLexemploDuplas.AutoSize = True
        Me.LLexemploDuplas.Enabled = False
        Me.LLexemploDuplas.Location = New System.Drawing.Point(728, 48)
        Me.LLexemploDuplas.Name = "LLexemploDuplas"
        Me.LLexemploDuplas.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploDuplas.TabIndex = 49
        Me.LLexemploDuplas.TabStop = True
        Me.LLexemploDuplas.Text = "Exemplo"
        '
        'PanelConsecDuplas
        '
        Me.PanelConsecDuplas.AutoSize = True
        Me.PanelConsecDuplas.Location = New System.Drawing.Point(51, 202)
        Me.PanelConsecDuplas.Name = "PanelConsecDuplas"
        Me.PanelConsecDuplas.Size = New System.Drawing.Size(383, 70)
        Me.PanelConsecDuplas.TabIndex = 48
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(16, 13)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(334, 56)
        Me.Label146.TabIndex = 47
        Me.Label146.Text = "Duplas de dezenas consecutivas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Em uma combinação de números ex. 1, 2, 3, 4, 6," & _
    " 8, 9 têm 4 duplas. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "As duplas são: 1-2, 2-3, 3-4, 8-9."
        '
        'LabelDescrizioneConsecDuplas
        '
        Me.LabelDescrizioneConsecDuplas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescrizioneConsecDuplas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneConsecDuplas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneConsecDuplas.Location = New System.Drawing.Point(461, 6)
        Me.LabelDescrizioneConsecDuplas.Name = "LabelDescrizioneConsecDuplas"
        Me.LabelDescrizioneConsecDuplas.Size = New System.Drawing.Size(427, 23)
        Me.LabelDescrizioneConsecDuplas.TabIndex = 46
        Me.LabelDescrizioneConsecDuplas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageConsecutivos_Sequencias
        '
        Me.TabPageConsecutivos_Sequencias.Controls.Add(Me.PanelGeralConsecSequencias)
        Me.TabPageConsecutivos_Sequencias.Location = New System.Drawing.Point(4, 22)
        Me.TabPageConsecutivos_Sequencias.Name = "TabPageConsecutivos_Sequencias"
        Me.TabPageConsecutivos_Sequencias.Size = New System.Drawing.Size(900, 459)
        Me.TabPageConsecutivos_Sequencias.TabIndex = 2
        Me.TabPageConsecutivos_Sequencias.Text = "Sequências"
        Me.TabPageConsecutivos_Sequencias.UseVisualStyleBackColor = True
        '
        'PanelGeralConsecSequencias
        '
        Me.PanelGeralConsecSequencias.Controls.Add(Me.LLexemploSequencias)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.PanelConsecSequencias)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.Label145)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.LabelDescrizioneConsecSequencias)
        Me.PanelGeralConsecSequencias.Location = New System.Drawing.Point(3, 3)
        Me.PanelGeralConsecSequencias.Name = "PanelGeralConsecSequencias"
        Me.PanelGeralConsecSequencias.Size = New System.Drawing.Size(894, 453)
        Me.PanelGeralConsecSequencias.TabIndex = 0
        '
        'LLexemploSequencias
        '
        Me.LLexemploSequencias.AutoSize = True
        Me.LLexemploSequencias.Enabled = False
        Me.LLexemploSequencias.Location = New System.Drawing.Point(716, 45)
        Me.LLexemploSequencias.Name = "LLexemploSequencias"
        Me.LLexemploSequencias.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSequencias.TabIndex = 50
        Me.LLexemploSequencias.TabStop = True
        Me.LLexemploSequencias.Text = "Exemplo"
        '
        'PanelConsecSequencias
        '
        Me.PanelConsecSequencias.AutoSize = True
        Me.PanelConsecSequencias.Location = New System.Drawing.Point(122, 233)
        Me.PanelConsecSequencias.Name = "PanelConsecSequencias"
        Me.PanelConsecSequencias.Size = New System.Drawing.Size(383, 70)
        Me.PanelConsecSequencias.TabIndex = 49
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(3, 5)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(464, 56)
        Me.Label145.TabIndex = 48
        Me.Label145.Text = "Quantidade de grupos de dezenas consecutivas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Em um" & _
    "a combinação de números ex. 1, 2, 3, 4, 6, 8, 9 têm 2 grupos de dezenas consecutivas. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Os grupos s" & _
    "ão: 1, 2, 3, 4 e 8, 9"
        '
        'LabelDescrizioneConsecSequencias
        '
        Me.LabelDescrizioneConsecSequencias.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescrizioneConsecSequencias.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneConsecSequencias.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneConsecSequencias.Location = New System.Drawing.Point(579, 6)
        Me.LabelDescrizioneConsecSequencias.Name = "LabelDescrizioneConsecSequencias"
        Me.LabelDescrizioneConsecSequencias.Size = New System.Drawing.Size(312, 23)
        Me.LabelDescrizioneConsecSequencias.TabIndex = 47
        Me.LabelDescrizioneConsecSequencias.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageParesImpares
        '
        Me.TabPageParesImpares.Controls.Add(Me.TabControlParesImpares)
        Me.TabPageParesImpares.Location = New System.Drawing.Point(4, 40)
        Me.TabPageParesImpares.Name = "TabPageParesImpares"
        Me.TabPageParesImpares.Size = New System.Drawing.Size(914, 495)
        Me.TabPageParesImpares.TabIndex = 4
        Me.TabPageParesImpares.Text = "Pares/ímpares"
        Me.TabPageParesImpares.UseVisualStyleBackColor = True
        '
        'TabControlParesImpares
        '
        Me.TabControlParesImpares.Controls.Add(Me.TabControlParesImpares_TabPageParesImpares)
        Me.TabControlParesImpares.Controls.Add(Me.TabControlParesImpares_TabPageParesConsecutivos)
        Me.TabControlParesImpares.Controls.Add(Me.TabControlParesImpares_TabPageImparesConsecutivos)
        Me.TabControlParesImpares.Controls.Add(Me.TabPageParesImpares_TabPageSanduiche)
        Me.TabControlParesImpares.Location = New System.Drawing.Point(3, 7)
        Me.TabControlParesImpares.Name = "TabControlParesImpares"
        Me.TabControlParesImpares.SelectedIndex = 0
        Me.TabControlParesImpares.Size = New System.Drawing.Size(908, 485)
        Me.TabControlParesImpares.TabIndex = 0
        '
        'TabControlParesImpares_TabPageParesImpares
        '
        Me.TabControlParesImpares_TabPageParesImpares.Controls.Add(Me.PanelParesGeral)
        Me.TabControlParesImpares_TabPageParesImpares.Location = New System.Drawing.Point(4, 22)
        Me.TabControlParesImpares_TabPageParesImpares.Name = "TabControlParesImpares_TabPageParesImpares"
        Me.TabControlParesImpares_TabPageParesImpares.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlParesImpares_TabPageParesImpares.Size = New System.Drawing.Size(900, 459)
        Me.TabControlParesImpares_TabPageParesImpares.TabIndex = 0
        Me.TabControlParesImpares_TabPageParesImpares.Text = "Pares/Ímpares"
        Me.TabControlParesImpares_TabPageParesImpares.UseVisualStyleBackColor = True
        '
        'PanelParesGeral
        '
        Me.PanelParesGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelParesGeral.AutoScroll = True
        Me.PanelParesGeral.Controls.Add(Me.GbFiltroEstPares)
        Me.PanelParesGeral.Controls.Add(Me.Label39)
        Me.PanelParesGeral.Controls.Add(Me.LabelDescrizionePares)
        Me.PanelParesGeral.Controls.Add(Me.PanelPares)
        Me.PanelParesGeral.Controls.Add(Me.Label19)
        Me.PanelParesGeral.Location = New System.Drawing.Point(2, 2)
        Me.PanelParesGeral.Name = "PanelParesGeral"
        Me.PanelParesGeral.Size = New System.Drawing.Size(895, 454)
        Me.PanelParesGeral.TabIndex = 1
        '
        'GbFiltroEstPares
        '
        Me.GbFiltroEstPares.Controls.Add(Me.Label14)
        Me.GbFiltroEstPares.Controls.Add(Me.ButtonFiltroEstPares)
        Me.GbFiltroEstPares.Controls.Add(Me.CbAtivarFiltroEstPares)
        Me.GbFiltroEstPares.Location = New System.Drawing.Point(73, 268)
        Me.GbFiltroEstPares.Name = "GbFiltroEstPares"
        Me.GbFiltroEstPares.Size = New System.Drawing.Size(708, 143)
        Me.GbFiltroEstPares.TabIndex = 96
        Me.GbFiltroEstPares.TabStop = False
        Me.GbFiltroEstPares.Text = "Filtro Estatísticas"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(28, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(623, 59)
        Me.Label14.TabIndex = 94
        Me.Label14.Text = resources.GetString("Label14.Text")
        '
        'ButtonFiltroEstPares
        '
        Me.ButtonFiltroEstPares.Enabled = False
        Me.ButtonFiltroEstPares.Location = New System.Drawing.Point(179, 104)
        Me.ButtonFiltroEstPares.Name = "ButtonFiltroEstPares"
        Me.ButtonFiltroEstPares.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstPares.TabIndex = 93
        Me.ButtonFiltroEstPares.Text = "Configurar"
        Me.ButtonFiltroEstPares.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstPares
        '
        Me.CbAtivarFiltroEstPares.AutoSize = True
        Me.CbAtivarFiltroEstPares.Enabled = False
        Me.CbAtivarFiltroEstPares.Location = New System.Drawing.Point(91, 108)
        Me.CbAtivarFiltroEstPares.Name = "CbAtivarFiltroEstPares"
        Me.CbAtivarFiltroEstPares.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstPares.TabIndex = 92
        Me.CbAtivarFiltroEstPares.Text = "Ativar"
        Me.CbAtivarFiltroEstPares.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 9)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(148, 14)
        Me.Label39.TabIndex = 47
        Me.Label39.Text = "Dezenas Pares e Ímpares"
        '
        'LabelDescrizionePares
        '
        Me.LabelDescrizionePares.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePares.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePares.Location = New System.Drawing.Point(418, 4)
        Me.LabelDescrizionePares.Name = "LabelDescrizionePares"
        Me.LabelDescrizionePares.Size = New System.Drawing.Size(474, 23)
        Me.LabelDescrizionePares.TabIndex = 46
        Me.LabelDescrizionePares.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelPares
        '
        Me.PanelPares.AutoSize = True
        Me.PanelPares.Location = New System.Drawing.Point(73, 126)
        Me.PanelPares.Name = "PanelPares"
        Me.PanelPares.Size = New System.Drawing.Size(630, 65)
        Me.PanelPares.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(70, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(129, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Selecionar dezenas pares"
        '
        'TabControlParesImpares_TabPageParesConsecutivos
        '
        Me.TabControlParesImpares_TabPageParesConsecutivos.Controls.Add(Me.PanelParesConsecutivosGeral)
        Me.TabControlParesImpares_TabPageParesConsecutivos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlParesImpares_TabPageParesConsecutivos.Name = "TabControlParesImpares_TabPageParesConsecutivos"
        Me.TabControlParesImpares_TabPageParesConsecutivos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlParesImpares_TabPageParesConsecutivos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlParesImpares_TabPageParesConsecutivos.TabIndex = 1
        Me.TabControlParesImpares_TabPageParesConsecutivos.Text = "Pares Consecutivas"
        Me.TabControlParesImpares_TabPageParesConsecutivos.UseVisualStyleBackColor = True
        '
        'PanelParesConsecutivosGeral
        '
        Me.PanelParesConsecutivosGeral.Controls.Add(Me.LLexemploParesConsecutivos)
        Me.PanelParesConsecutivosGeral.Controls.Add(Me.PanelParesConsecutivos)
        Me.PanelParesConsecutivosGeral.Controls.Add(Me.LabelDescrizioneParesConsecutivas)
        Me.PanelParesConsecutivosGeral.Controls.Add(Me.Label123)
        Me.PanelParesConsecutivosGeral.Location = New System.Drawing.Point(2, 2)
        Me.PanelParesConsecutivosGeral.Name = "PanelParesConsecutivosGeral"
        Me.PanelParesConsecutivosGeral.Size = New System.Drawing.Size(892, 454)
        Me.PanelParesConsecutivosGeral.TabIndex = 0
        '
        'LLexemploParesConsecutivos
        '
        Me.LLexemploParesConsecutivos.AutoSize = True
        Me.LLexemploParesConsecutivos.Enabled = False
        Me.LLexemploParesConsecutivos.Location = New System.Drawing.Point(833, 51)
        Me.LLexemploParesConsecutivos.Name = "LLexemploParesConsecutivos"
        Me.LLexemploParesConsecutivos.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploParesConsecutivos.TabIndex = 52
        Me.LLexemploParesConsecutivos.TabStop = True
        Me.LLexemploParesConsecutivos.Text = "Exemplo"
        '
        'PanelParesConsecutivos
        '
        Me.PanelParesConsecutivos.AutoSize = True
        Me.PanelParesConsecutivos.Location = New System.Drawing.Point(28, 109)
        Me.PanelParesConsecutivos.Name = "PanelParesConsecutivos"
        Me.PanelParesConsecutivos.Size = New System.Drawing.Size(572, 251)
        Me.PanelParesConsecutivos.TabIndex = 50
        '
        'LabelDescrizioneParesConsecutivas
        '
        Me.LabelDescrizioneParesConsecutivas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneParesConsecutivas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneParesConsecutivas.Location = New System.Drawing.Point(415, 3)
        Me.LabelDescrizioneParesConsecutivas.Name = "LabelDescrizioneParesConsecutivas"
        Me.LabelDescrizioneParesConsecutivas.Size = New System.Drawing.Size(474, 23)
        Me.LabelDescrizioneParesConsecutivas.TabIndex = 49
        Me.LabelDescrizioneParesConsecutivas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(4, 8)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(226, 14)
        Me.Label123.TabIndex = 48
        Me.Label123.Text = "Grupos de dezenas Pares consecutivas"
        '
        'TabControlParesImpares_TabPageImparesConsecutivos
        '
        Me.TabControlParesImpares_TabPageImparesConsecutivos.Controls.Add(Me.PanelImparesConsecutivosGeral)
        Me.TabControlParesImpares_TabPageImparesConsecutivos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlParesImpares_TabPageImparesConsecutivos.Name = "TabControlParesImpares_TabPageImparesConsecutivos"
        Me.TabControlParesImpares_TabPageImparesConsecutivos.Size = New System.Drawing.Size(900, 459)
        Me.TabControlParesImpares_TabPageImparesConsecutivos.TabIndex = 2
        Me.TabControlParesImpares_TabPageImparesConsecutivos.Text = "Ímpares Consecutivas"
        Me.TabControlParesImpares_TabPageImparesConsecutivos.UseVisualStyleBackColor = True
        '
        'PanelImparesConsecutivosGeral
        '
        Me.PanelImparesConsecutivosGeral.Controls.Add(Me.LLexemploImparesConsecutivos)
        Me.PanelImparesConsecutivosGeral.Controls.Add(Me.PanelImparesConsecutivos)
        Me.PanelImparesConsecutivosGeral.Controls.Add(Me.LabelDescrizioneImparesConsecutivas)
        Me.PanelImparesConsecutivosGeral.Controls.Add(Me.Label125)
        Me.PanelImparesConsecutivosGeral.Location = New System.Drawing.Point(2, 2)
        Me.PanelImparesConsecutivosGeral.Name = "PanelImparesConsecutivosGeral"
        Me.PanelImparesConsecutivosGeral.Size = New System.Drawing.Size(895, 454)
        Me.PanelImparesConsecutivosGeral.TabIndex = 1
        '
        'LLexemploImparesConsecutivos
        '
        Me.LLexemploImparesConsecutivos.AutoSize = True
        Me.LLexemploImparesConsecutivos.Enabled = False
        Me.LLexemploImparesConsecutivos.Location = New System.Drawing.Point(834, 39)
        Me.LLexemploImparesConsecutivos.Name = "LLexemploImparesConsecutivos"
        Me.LLexemploImparesConsecutivos.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploImparesConsecutivos.TabIndex = 51
        Me.LLexemploImparesConsecutivos.TabStop = True
        Me.LLexemploImparesConsecutivos.Text = "Exemplo"
        '
        'PanelImparesConsecutivos
        '
        Me.PanelImparesConsecutivos.AutoSize = True
        Me.PanelImparesConsecutivos.Location = New System.Drawing.Point(28, 109)
        Me.PanelImparesConsecutivos.Name = "PanelImparesConsecutivos"
        Me.PanelImparesConsecutivos.Size = New System.Drawing.Size(572, 251)
        Me.PanelImparesConsecutivos.TabIndex = 50
        '
        'LabelDescrizioneImparesConsecutivas
        '
        Me.LabelDescrizioneImparesConsecutivas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneImparesConsecutivas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneImparesConsecutivas.Location = New System.Drawing.Point(418, 2)
        Me.LabelDescrizioneImparesConsecutivas.Name = "LabelDescrizioneImparesConsecutivas"
        Me.LabelDescrizioneImparesConsecutivas.Size = New System.Drawing.Size(474, 23)
        Me.LabelDescrizioneImparesConsecutivas.TabIndex = 49
        Me.LabelDescrizioneImparesConsecutivas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(4, 8)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(240, 14)
        Me.Label125.TabIndex = 48
        Me.Label125.Text = "Grupos de dezenas Ímpares consecutivas"
        '
        'TabPageParesImpares_TabPageSanduiche
        '
        Me.TabPageParesImpares_TabPageSanduiche.Controls.Add(Me.PanelSanduicheGeral)
        Me.TabPageParesImpares_TabPageSanduiche.Location = New System.Drawing.Point(4, 22)
        Me.TabPageParesImpares_TabPageSanduiche.Name = "TabPageParesImpares_TabPageSanduiche"
        Me.TabPageParesImpares_TabPageSanduiche.Size = New System.Drawing.Size(900, 459)
        Me.TabPageParesImpares_TabPageSanduiche.TabIndex = 3
        Me.TabPageParesImpares_TabPageSanduiche.Text = "Sanduíche Pares/Ímpares"
        Me.TabPageParesImpares_TabPageSanduiche.UseVisualStyleBackColor = True
        '
        'PanelSanduicheGeral
        '
        Me.PanelSanduicheGeral.Controls.Add(Me.PanelBarSanduiche)
        Me.PanelSanduicheGeral.Controls.Add(Me.Label192)
        Me.PanelSanduicheGeral.Controls.Add(Me.LabelDescrizioneSanduiche)
        Me.PanelSanduicheGeral.Location = New System.Drawing.Point(5, 3)
        Me.PanelSanduicheGeral.Name = "PanelSanduicheGeral"
        Me.PanelSanduicheGeral.Size = New System.Drawing.Size(890, 453)
        Me.PanelSanduicheGeral.TabIndex = 53
        '
        'PanelBarSanduiche
        '
        Me.PanelBarSanduiche.AutoScroll = True
        Me.PanelBarSanduiche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBarSanduiche.Controls.Add(Me.LLexemploSanduiche_4)
        Me.PanelBarSanduiche.Controls.Add(Me.LLexemploSanduiche_3)
        Me.PanelBarSanduiche.Controls.Add(Me.PanelSanduiche_3)
        Me.PanelBarSanduiche.Controls.Add(Me.Label188)
        Me.PanelBarSanduiche.Controls.Add(Me.PanelSanduiche_4)
        Me.PanelBarSanduiche.Controls.Add(Me.Label189)
        Me.PanelBarSanduiche.Controls.Add(Me.LLexemploSanduiche_2)
        Me.PanelBarSanduiche.Controls.Add(Me.PanelSanduiche_2)
        Me.PanelBarSanduiche.Controls.Add(Me.Label190)
        Me.PanelBarSanduiche.Controls.Add(Me.LLexemploSanduiche_1)
        Me.PanelBarSanduiche.Controls.Add(Me.PanelSanduiche_1)
        Me.PanelBarSanduiche.Controls.Add(Me.Label191)
        Me.PanelBarSanduiche.Location = New System.Drawing.Point(5, 64)
        Me.PanelBarSanduiche.Name = "PanelBarSanduiche"
        Me.PanelBarSanduiche.Size = New System.Drawing.Size(880, 386)
        Me.PanelBarSanduiche.TabIndex = 52
        '
        'LLexemploSanduiche_4
        '
        Me.LLexemploSanduiche_4.AutoSize = True
        Me.LLexemploSanduiche_4.Enabled = False
        Me.LLexemploSanduiche_4.Location = New System.Drawing.Point(788, 436)
        Me.LLexemploSanduiche_4.Name = "LLexemploSanduiche_4"
        Me.LLexemploSanduiche_4.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSanduiche_4.TabIndex = 61
        Me.LLexemploSanduiche_4.TabStop = True
        Me.LLexemploSanduiche_4.Text = "Exemplo"
        '
        'LLexemploSanduiche_3
        '
        Me.LLexemploSanduiche_3.AutoSize = True
        Me.LLexemploSanduiche_3.Enabled = False
        Me.LLexemploSanduiche_3.Location = New System.Drawing.Point(788, 297)
        Me.LLexemploSanduiche_3.Name = "LLexemploSanduiche_3"
        Me.LLexemploSanduiche_3.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSanduiche_3.TabIndex = 58
        Me.LLexemploSanduiche_3.TabStop = True
        Me.LLexemploSanduiche_3.Text = "Exemplo"
        '
        'PanelSanduiche_3
        '
        Me.PanelSanduiche_3.AutoSize = True
        Me.PanelSanduiche_3.Location = New System.Drawing.Point(60, 322)
        Me.PanelSanduiche_3.Name = "PanelSanduiche_3"
        Me.PanelSanduiche_3.Size = New System.Drawing.Size(322, 65)
        Me.PanelSanduiche_3.TabIndex = 56
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(57, 293)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(357, 17)
        Me.Label188.TabIndex = 57
        Me.Label188.Text = "Dezenas Pares entre duas Ímpares, por Coluna."
        '
        'PanelSanduiche_4
        '
        Me.PanelSanduiche_4.AutoSize = True
        Me.PanelSanduiche_4.Location = New System.Drawing.Point(60, 461)
        Me.PanelSanduiche_4.Name = "PanelSanduiche_4"
        Me.PanelSanduiche_4.Size = New System.Drawing.Size(322, 65)
        Me.PanelSanduiche_4.TabIndex = 59
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(57, 432)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(357, 17)
        Me.Label189.TabIndex = 60
        Me.Label189.Text = "Dezenas Ímpares entre duas Pares, por Coluna."
        '
        'LLexemploSanduiche_2
        '
        Me.LLexemploSanduiche_2.AutoSize = True
        Me.LLexemploSanduiche_2.Enabled = False
        Me.LLexemploSanduiche_2.Location = New System.Drawing.Point(788, 164)
        Me.LLexemploSanduiche_2.Name = "LLexemploSanduiche_2"
        Me.LLexemploSanduiche_2.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSanduiche_2.TabIndex = 55
        Me.LLexemploSanduiche_2.TabStop = True
        Me.LLexemploSanduiche_2.Text = "Exemplo"
        '
        'PanelSanduiche_2
        '
        Me.PanelSanduiche_2.AutoSize = True
        Me.PanelSanduiche_2.Location = New System.Drawing.Point(60, 189)
        Me.PanelSanduiche_2.Name = "PanelSanduiche_2"
        Me.PanelSanduiche_2.Size = New System.Drawing.Size(322, 65)
        Me.PanelSanduiche_2.TabIndex = 53
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(57, 160)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(347, 17)
        Me.Label190.TabIndex = 54
        Me.Label190.Text = "Dezenas Ímpares entre duas Pares, por Linha."
        '
        'LLexemploSanduiche_1
        '
        Me.LLexemploSanduiche_1.AutoSize = True
        Me.LLexemploSanduiche_1.Enabled = False
        Me.LLexemploSanduiche_1.Location = New System.Drawing.Point(788, 26)
        Me.LLexemploSanduiche_1.Name = "LLexemploSanduiche_1"
        Me.LLexemploSanduiche_1.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSanduiche_1.TabIndex = 52
        Me.LLexemploSanduiche_1.TabStop = True
        Me.LLexemploSanduiche_1.Text = "Exemplo"
        '
        'PanelSanduiche_1
        '
        Me.PanelSanduiche_1.AutoSize = True
        Me.PanelSanduiche_1.Location = New System.Drawing.Point(60, 51)
        Me.PanelSanduiche_1.Name = "PanelSanduiche_1"
        Me.PanelSanduiche_1.Size = New System.Drawing.Size(322, 65)
        Me.PanelSanduiche_1.TabIndex = 50
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(57, 22)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(347, 17)
        Me.Label191.TabIndex = 51
        Me.Label191.Text = "Dezenas Pares entre duas Ímpares, por Linha."
        '
        'Label192
        '
        Me.Label192.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(7, 13)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(381, 48)
        Me.Label192.TabIndex = 48
        Me.Label192.Text = "O filtro verifica quantas dezenas Pares se incontram entre duas dezenas Ímpares e/" & _
    "ou quantas dezenas Ímpares se encontram entre duas dezenas pares. Tudo por linha " & _
    "e/ou por coluna."
        '
        'LabelDescrizioneSanduiche
        '
        Me.LabelDescrizioneSanduiche.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneSanduiche.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneSanduiche.Location = New System.Drawing.Point(401, 13)
        Me.LabelDescrizioneSanduiche.Name = "LabelDescrizioneSanduiche"
        Me.LabelDescrizioneSanduiche.Size = New System.Drawing.Size(474, 23)
        Me.LabelDescrizioneSanduiche.TabIndex = 49
        Me.LabelDescrizioneSanduiche.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageSomas3
        '
        Me.TabPageSomas3.Controls.Add(Me.TabControlSomas)
        Me.TabPageSomas3.Location = New System.Drawing.Point(4, 40)
        Me.TabPageSomas3.Name = "TabPageSomas3"
        Me.TabPageSomas3.Size = New System.Drawing.Size(914, 495)
        Me.TabPageSomas3.TabIndex = 27
        Me.TabPageSomas3.Text = "Somas"
        Me.TabPageSomas3.UseVisualStyleBackColor = True
        '
        'TabControlSomas
        '
        Me.TabControlSomas.Controls.Add(Me.TabControlSomas_TabPageSomas)
        Me.TabControlSomas.Controls.Add(Me.TabControlSomas_TabPageSomasPares)
        Me.TabControlSomas.Controls.Add(Me.TabControlSomas_TabPageOpostos)
        Me.TabControlSomas.Controls.Add(Me.TabControlSomas_TabPageSomasED)
        Me.TabControlSomas.Location = New System.Drawing.Point(3, 4)
        Me.TabControlSomas.Name = "TabControlSomas"
        Me.TabControlSomas.SelectedIndex = 0
        Me.TabControlSomas.Size = New System.Drawing.Size(908, 488)
        Me.TabControlSomas.TabIndex = 0
        '
        'TabControlSomas_TabPageSomas
        '
        Me.TabControlSomas_TabPageSomas.Controls.Add(Me.PanelSomas2Geral)
        Me.TabControlSomas_TabPageSomas.Location = New System.Drawing.Point(4, 22)
        Me.TabControlSomas_TabPageSomas.Name = "TabControlSomas_TabPageSomas"
        Me.TabControlSomas_TabPageSomas.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlSomas_TabPageSomas.Size = New System.Drawing.Size(900, 462)
        Me.TabControlSomas_TabPageSomas.TabIndex = 0
        Me.TabControlSomas_TabPageSomas.Text = "Somas"
        Me.TabControlSomas_TabPageSomas.UseVisualStyleBackColor = True
        '
        'PanelSomas2Geral
        '
        Me.PanelSomas2Geral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSomas2Geral.AutoScroll = True
        Me.PanelSomas2Geral.Controls.Add(Me.LinkLabelLimparSomas2)
        Me.PanelSomas2Geral.Controls.Add(Me.PanelSelecionarSomasMelhores)
        Me.PanelSomas2Geral.Controls.Add(Me.Label77)
        Me.PanelSomas2Geral.Controls.Add(Me.LabelSomas2MinMax)
        Me.PanelSomas2Geral.Controls.Add(Me.LabelDescrizioneSomas2)
        Me.PanelSomas2Geral.Controls.Add(Me.Panel5)
        Me.PanelSomas2Geral.Controls.Add(Me.PanelSomas2)
        Me.PanelSomas2Geral.Location = New System.Drawing.Point(2, 2)
        Me.PanelSomas2Geral.Name = "PanelSomas2Geral"
        Me.PanelSomas2Geral.Size = New System.Drawing.Size(895, 457)
        Me.PanelSomas2Geral.TabIndex = 0
        '
        'LinkLabelLimparSomas2
        '
        Me.LinkLabelLimparSomas2.AutoSize = True
        Me.LinkLabelLimparSomas2.Location = New System.Drawing.Point(288, 94)
        Me.LinkLabelLimparSomas2.Name = "LinkLabelLimparSomas2"
        Me.LinkLabelLimparSomas2.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparSomas2.TabIndex = 61
        Me.LinkLabelLimparSomas2.TabStop = True
        Me.LinkLabelLimparSomas2.Text = "Limpar"
        '
        'PanelSelecionarSomasMelhores
        '
        Me.PanelSelecionarSomasMelhores.BackColor = System.Drawing.Color.Linen
        Me.PanelSelecionarSomasMelhores.Controls.Add(Me.Label76)
        Me.PanelSelecionarSomasMelhores.Controls.Add(Me.CbSelecionarSomasMelhores)
        Me.PanelSelecionarSomasMelhores.Controls.Add(Me.Label40)
        Me.PanelSelecionarSomasMelhores.Enabled = False
        Me.PanelSelecionarSomasMelhores.Location = New System.Drawing.Point(3, 81)
        Me.PanelSelecionarSomasMelhores.Name = "PanelSelecionarSomasMelhores"
        Me.PanelSelecionarSomasMelhores.Size = New System.Drawing.Size(246, 27)
        Me.PanelSelecionarSomasMelhores.TabIndex = 0
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(146, 6)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(84, 13)
        Me.Label76.TabIndex = 40
        Me.Label76.Text = "Somas melhores"
        '
        'CbSelecionarSomasMelhores
        '
        Me.CbSelecionarSomasMelhores.FormattingEnabled = True
        Me.CbSelecionarSomasMelhores.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "35", "40", "50", "60", "70", "80"})
        Me.CbSelecionarSomasMelhores.Location = New System.Drawing.Point(83, 3)
        Me.CbSelecionarSomasMelhores.Name = "CbSelecionarSomasMelhores"
        Me.CbSelecionarSomasMelhores.Size = New System.Drawing.Size(46, 21)
        Me.CbSelecionarSomasMelhores.TabIndex = 39
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(74, 13)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Selecionar as "
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(13, 5)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(118, 14)
        Me.Label77.TabIndex = 60
        Me.Label77.Text = "Somas das dezenas"
        '
        'LabelSomas2MinMax
        '
        Me.LabelSomas2MinMax.Location = New System.Drawing.Point(13, 25)
        Me.LabelSomas2MinMax.Name = "LabelSomas2MinMax"
        Me.LabelSomas2MinMax.Size = New System.Drawing.Size(540, 45)
        Me.LabelSomas2MinMax.TabIndex = 59
        Me.LabelSomas2MinMax.Text = "LabelSomas2MinMax"
        '
        'LabelDescrizioneSomas2
        '
        Me.LabelDescrizioneSomas2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneSomas2.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneSomas2.Location = New System.Drawing.Point(559, 5)
        Me.LabelDescrizioneSomas2.Name = "LabelDescrizioneSomas2"
        Me.LabelDescrizioneSomas2.Size = New System.Drawing.Size(333, 23)
        Me.LabelDescrizioneSomas2.TabIndex = 58
        Me.LabelDescrizioneSomas2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label72)
        Me.Panel5.Controls.Add(Me.Label73)
        Me.Panel5.Controls.Add(Me.Label74)
        Me.Panel5.Location = New System.Drawing.Point(562, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(322, 50)
        Me.Panel5.TabIndex = 56
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(3, 2)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(301, 13)
        Me.Label72.TabIndex = 51
        Me.Label72.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(3, 33)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(293, 13)
        Me.Label73.TabIndex = 53
        Me.Label73.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(3, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(300, 13)
        Me.Label74.TabIndex = 52
        Me.Label74.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'PanelSomas2
        '
        Me.PanelSomas2.AutoSize = True
        Me.PanelSomas2.Location = New System.Drawing.Point(3, 110)
        Me.PanelSomas2.Name = "PanelSomas2"
        Me.PanelSomas2.Size = New System.Drawing.Size(783, 344)
        Me.PanelSomas2.TabIndex = 0
        '
        'TabControlSomas_TabPageSomasPares
        '
        Me.TabControlSomas_TabPageSomasPares.Controls.Add(Me.PanelSomaParesGeral)
        Me.TabControlSomas_TabPageSomasPares.Location = New System.Drawing.Point(4, 22)
        Me.TabControlSomas_TabPageSomasPares.Name = "TabControlSomas_TabPageSomasPares"
        Me.TabControlSomas_TabPageSomasPares.Size = New System.Drawing.Size(900, 462)
        Me.TabControlSomas_TabPageSomasPares.TabIndex = 2
        Me.TabControlSomas_TabPageSomasPares.Text = "Soma dos Pares"
        Me.TabControlSomas_TabPageSomasPares.UseVisualStyleBackColor = True
        '
        'PanelSomaParesGeral
        '
        Me.PanelSomaParesGeral.Controls.Add(Me.LinkLabelLimparSomaPares)
        Me.PanelSomaParesGeral.Controls.Add(Me.PanelSomaPares)
        Me.PanelSomaParesGeral.Controls.Add(Me.Panel13)
        Me.PanelSomaParesGeral.Controls.Add(Me.LabelDescrizioneSomaPares)
        Me.PanelSomaParesGeral.Controls.Add(Me.LabelSomaParesMinMax)
        Me.PanelSomaParesGeral.Controls.Add(Me.Label157)
        Me.PanelSomaParesGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelSomaParesGeral.Name = "PanelSomaParesGeral"
        Me.PanelSomaParesGeral.Size = New System.Drawing.Size(894, 456)
        Me.PanelSomaParesGeral.TabIndex = 0
        '
        'LinkLabelLimparSomaPares
        '
        Me.LinkLabelLimparSomaPares.AutoSize = True
        Me.LinkLabelLimparSomaPares.Location = New System.Drawing.Point(16, 114)
        Me.LinkLabelLimparSomaPares.Name = "LinkLabelLimparSomaPares"
        Me.LinkLabelLimparSomaPares.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimparSomaPares.TabIndex = 66
        Me.LinkLabelLimparSomaPares.TabStop = True
        Me.LinkLabelLimparSomaPares.Text = "Limpar"
        '
        'PanelSomaPares
        '
        Me.PanelSomaPares.AutoSize = True
        Me.PanelSomaPares.Location = New System.Drawing.Point(3, 140)
        Me.PanelSomaPares.Name = "PanelSomaPares"
        Me.PanelSomaPares.Size = New System.Drawing.Size(809, 208)
        Me.PanelSomaPares.TabIndex = 65
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label158)
        Me.Panel13.Controls.Add(Me.Label159)
        Me.Panel13.Controls.Add(Me.Label160)
        Me.Panel13.Location = New System.Drawing.Point(561, 42)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(322, 50)
        Me.Panel13.TabIndex = 64
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(3, 2)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(301, 13)
        Me.Label158.TabIndex = 51
        Me.Label158.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(3, 33)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(293, 13)
        Me.Label159.TabIndex = 53
        Me.Label159.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(3, 18)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(300, 13)
        Me.Label160.TabIndex = 52
        Me.Label160.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'LabelDescrizioneSomaPares
        '
        Me.LabelDescrizioneSomaPares.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneSomaPares.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneSomaPares.Location = New System.Drawing.Point(558, 5)
        Me.LabelDescrizioneSomaPares.Name = "LabelDescrizioneSomaPares"
        Me.LabelDescrizioneSomaPares.Size = New System.Drawing.Size(333, 23)
        Me.LabelDescrizioneSomaPares.TabIndex = 63
        Me.LabelDescrizioneSomaPares.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelSomaParesMinMax
        '
        Me.LabelSomaParesMinMax.Location = New System.Drawing.Point(16, 33)
        Me.LabelSomaParesMinMax.Name = "LabelSomaParesMinMax"
        Me.LabelSomaParesMinMax.Size = New System.Drawing.Size(539, 45)
        Me.LabelSomaParesMinMax.TabIndex = 62
        Me.LabelSomaParesMinMax.Text = "LabelSomaParesMinMax"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(16, 10)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(137, 14)
        Me.Label157.TabIndex = 61
        Me.Label157.Text = "Somas das dezenas pares"
        '
        'TabControlSomas_TabPageOpostos
        '
        Me.TabControlSomas_TabPageOpostos.Controls.Add(Me.PanelOpostosGeral)
        Me.TabControlSomas_TabPageOpostos.Location = New System.Drawing.Point(4, 22)
        Me.TabControlSomas_TabPageOpostos.Name = "TabControlSomas_TabPageOpostos"
        Me.TabControlSomas_TabPageOpostos.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlSomas_TabPageOpostos.Size = New System.Drawing.Size(900, 462)
        Me.TabControlSomas_TabPageOpostos.TabIndex = 1
        Me.TabControlSomas_TabPageOpostos.Text = "Opostos"
        Me.TabControlSomas_TabPageOpostos.UseVisualStyleBackColor = True
        '
        'PanelOpostosGeral
        '
        Me.PanelOpostosGeral.Controls.Add(Me.GbFiltroEstOpostos)
        Me.PanelOpostosGeral.Controls.Add(Me.Label119)
        Me.PanelOpostosGeral.Controls.Add(Me.Label117)
        Me.PanelOpostosGeral.Controls.Add(Me.LabelDescrizioneOpostos)
        Me.PanelOpostosGeral.Controls.Add(Me.LLopostosLimpar)
        Me.PanelOpostosGeral.Controls.Add(Me.PanelOpostos)
        Me.PanelOpostosGeral.Controls.Add(Me.Label115)
        Me.PanelOpostosGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelOpostosGeral.Name = "PanelOpostosGeral"
        Me.PanelOpostosGeral.Size = New System.Drawing.Size(891, 456)
        Me.PanelOpostosGeral.TabIndex = 0
        '
        'GbFiltroEstOpostos
        '
        Me.GbFiltroEstOpostos.Controls.Add(Me.ButtonFiltroEstOpostos)
        Me.GbFiltroEstOpostos.Controls.Add(Me.CbAtivarFiltroEstOpostos)
        Me.GbFiltroEstOpostos.Location = New System.Drawing.Point(702, 41)
        Me.GbFiltroEstOpostos.Name = "GbFiltroEstOpostos"
        Me.GbFiltroEstOpostos.Size = New System.Drawing.Size(176, 58)
        Me.GbFiltroEstOpostos.TabIndex = 95
        Me.GbFiltroEstOpostos.TabStop = False
        Me.GbFiltroEstOpostos.Text = "Filtro Estatísticas"
        '
        'ButtonFiltroEstOpostos
        '
        Me.ButtonFiltroEstOpostos.Enabled = False
        Me.ButtonFiltroEstOpostos.Location = New System.Drawing.Point(89, 29)
        Me.ButtonFiltroEstOpostos.Name = "ButtonFiltroEstOpostos"
        Me.ButtonFiltroEstOpostos.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFiltroEstOpostos.TabIndex = 93
        Me.ButtonFiltroEstOpostos.Text = "Configurar"
        Me.ButtonFiltroEstOpostos.UseVisualStyleBackColor = True
        '
        'CbAtivarFiltroEstOpostos
        '
        Me.CbAtivarFiltroEstOpostos.AutoSize = True
        Me.CbAtivarFiltroEstOpostos.Enabled = False
        Me.CbAtivarFiltroEstOpostos.Location = New System.Drawing.Point(18, 35)
        Me.CbAtivarFiltroEstOpostos.Name = "CbAtivarFiltroEstOpostos"
        Me.CbAtivarFiltroEstOpostos.Size = New System.Drawing.Size(53, 17)
        Me.CbAtivarFiltroEstOpostos.TabIndex = 92
        Me.CbAtivarFiltroEstOpostos.Text = "Ativar"
        Me.CbAtivarFiltroEstOpostos.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(13, 52)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(348, 26)
        Me.Label119.TabIndex = 93
        Me.Label119.Text = "Soma das dezenas nas posições opostas do volante. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O filtro faz a soma das dezenas nas po" & _
    "sições 1 e 15, 2 e 14, 3 e 13, etc."
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(390, 48)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(286, 39)
        Me.Label117.TabIndex = 92
        Me.Label117.Text = "Click Simples: Seleciona ponto inicial da gama de dezenas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shift + Click: Seleciona ponto final d" & _
    "a gama de dezenas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control + Click: Seleciona ou Desseleciona uma dezena."
        '
        'LabelDescrizioneOpostos
        '
        Me.LabelDescrizioneOpostos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneOpostos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneOpostos.Location = New System.Drawing.Point(415, 4)
        Me.LabelDescrizioneOpostos.Name = "LabelDescrizioneOpostos"
        Me.LabelDescrizioneOpostos.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelDescrizioneOpostos.Size = New System.Drawing.Size(473, 23)
        Me.LabelDescrizioneOpostos.TabIndex = 91
        Me.LabelDescrizioneOpostos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LLopostosLimpar
        '
        Me.LLopostosLimpar.AutoSize = True
        Me.LLopostosLimpar.Location = New System.Drawing.Point(143, 115)
        Me.LLopostosLimpar.Name = "LLopostosLimpar"
        Me.LLopostosLimpar.Size = New System.Drawing.Size(38, 13)
        Me.LLopostosLimpar.TabIndex = 3
        Me.LLopostosLimpar.TabStop = True
        Me.LLopostosLimpar.Text = "Limpar"
        '
        'PanelOpostos
        '
        Me.PanelOpostos.AutoScroll = True
        Me.PanelOpostos.AutoSize = True
        Me.PanelOpostos.Location = New System.Drawing.Point(3, 131)
        Me.PanelOpostos.Name = "PanelOpostos"
        Me.PanelOpostos.Size = New System.Drawing.Size(782, 226)
        Me.PanelOpostos.TabIndex = 2
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(13, 4)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(116, 13)
        Me.Label115.TabIndex = 1
        Me.Label115.Text = "Somas dos opostos"
        '
        'TabControlSomas_TabPageSomasED
        '
        Me.TabControlSomas_TabPageSomasED.Controls.Add(Me.PanelSomasEDGeral)
        Me.TabControlSomas_TabPageSomasED.Location = New System.Drawing.Point(4, 22)
        Me.TabControlSomas_TabPageSomasED.Name = "TabControlSomas_TabPageSomasED"
        Me.TabControlSomas_TabPageSomasED.Size = New System.Drawing.Size(900, 462)
        Me.TabControlSomas_TabPageSomasED.TabIndex = 3
        Me.TabControlSomas_TabPageSomasED.Text = "Somas esquerda/direita"
        Me.TabControlSomas_TabPageSomasED.UseVisualStyleBackColor = True
        '
        'PanelSomasEDGeral
        '
        Me.PanelSomasEDGeral.Controls.Add(Me.LLLimparSomasED)
        Me.PanelSomasEDGeral.Controls.Add(Me.LLexemploSomasED)
        Me.PanelSomasEDGeral.Controls.Add(Me.PanelSomasED)
        Me.PanelSomasEDGeral.Controls.Add(Me.Label173)
        Me.PanelSomasEDGeral.Controls.Add(Me.LabelDescrizioneSomasED)
        Me.PanelSomasEDGeral.Controls.Add(Me.Panel15)
        Me.PanelSomasEDGeral.Location = New System.Drawing.Point(3, 3)
        Me.PanelSomasEDGeral.Name = "PanelSomasEDGeral"
        Me.PanelSomasEDGeral.Size = New System.Drawing.Size(894, 456)
        Me.PanelSomasEDGeral.TabIndex = 0
        '
        'LLLimparSomasED
        '
        Me.LLLimparSomasED.AutoSize = True
        Me.LLLimparSomasED.Location = New System.Drawing.Point(831, 48)
        Me.LLLimparSomasED.Name = "LLLimparSomasED"
        Me.LLLimparSomasED.Size = New System.Drawing.Size(38, 13)
        Me.LLLimparSomasED.TabIndex = 96
        Me.LLLimparSomasED.TabStop = True
        Me.LLLimparSomasED.Text = "Limpar"
        '
        'LLexemploSomasED
        '
        Me.LLexemploSomasED.AutoSize = True
        Me.LLexemploSomasED.Enabled = False
        Me.LLexemploSomasED.Location = New System.Drawing.Point(831, 74)
        Me.LLexemploSomasED.Name = "LLexemploSomasED"
        Me.LLexemploSomasED.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSomasED.TabIndex = 95
        Me.LLexemploSomasED.TabStop = True
        Me.LLexemploSomasED.Text = "Exemplo"
        '
        'PanelSomasED
        '
        Me.PanelSomasED.AutoSize = True
        Me.PanelSomasED.Location = New System.Drawing.Point(79, 143)
        Me.PanelSomasED.Name = "PanelSomasED"
        Me.PanelSomasED.Size = New System.Drawing.Size(676, 100)
        Me.PanelSomasED.TabIndex = 94
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(14, 9)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(187, 13)
        Me.Label173.TabIndex = 93
        Me.Label173.Text = "Soma dos digitos esquerdos e direitos."
        '
        'LabelDescrizioneSomasED
        '
        Me.LabelDescrizioneSomasED.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneSomasED.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneSomasED.Location = New System.Drawing.Point(418, 4)
        Me.LabelDescrizioneSomasED.Name = "LabelDescrizioneSomasED"
        Me.LabelDescrizioneSomasED.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelDescrizioneSomasED.Size = New System.Drawing.Size(473, 23)
        Me.LabelDescrizioneSomasED.TabIndex = 92
        Me.LabelDescrizioneSomasED.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Label169)
        Me.Panel15.Controls.Add(Me.Label170)
        Me.Panel15.Controls.Add(Me.Label171)
        Me.Panel15.Location = New System.Drawing.Point(433, 41)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(322, 50)
        Me.Panel15.TabIndex = 69
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(3, 2)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(301, 13)
        Me.Label169.TabIndex = 51
        Me.Label169.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(3, 33)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(293, 13)
        Me.Label170.TabIndex = 53
        Me.Label170.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(3, 18)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(300, 13)
        Me.Label171.TabIndex = 52
        Me.Label171.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'TabPageRegraLinhas
        '
        Me.TabPageRegraLinhas.Controls.Add(Me.PanelRegraLinhasGeral2)
        Me.TabPageRegraLinhas.Location = New System.Drawing.Point(4, 40)
        Me.TabPageRegraLinhas.Name = "TabPageRegraLinhas"
        Me.TabPageRegraLinhas.Size = New System.Drawing.Size(914, 495)
        Me.TabPageRegraLinhas.TabIndex = 16
        Me.TabPageRegraLinhas.Text = "Regras L/C"
        Me.TabPageRegraLinhas.UseVisualStyleBackColor = True
        '
        'TabPagePosicoes
        '
        Me.TabPagePosicoes.Controls.Add(Me.TabControlPosicoes)
        Me.TabPagePosicoes.Location = New System.Drawing.Point(4, 40)
        Me.TabPagePosicoes.Name = "TabPagePosicoes"
        Me.TabPagePosicoes.Size = New System.Drawing.Size(914, 495)
        Me.TabPagePosicoes.TabIndex = 33
        Me.TabPagePosicoes.Text = "Posição nos sorteios"
        Me.TabPagePosicoes.UseVisualStyleBackColor = True
        '
        'TabControlPosicoes
        '
        Me.TabControlPosicoes.Controls.Add(Me.TabControlPosicoes_TabPagePosicoes)
        Me.TabControlPosicoes.Controls.Add(Me.TabControlPosicoes_TabPageGrupos)
        Me.TabControlPosicoes.Controls.Add(Me.TabControlPosicoes_TabPageGrupos10)
        Me.TabControlPosicoes.Controls.Add(Me.TabControlPosicoes_TabPageEspelho)
        Me.TabControlPosicoes.Controls.Add(Me.TabControlPosicoes_TabPageDuques)
        Me.TabControlPosicoes.Controls.Add(Me.TabControlPosicoes_TabPageTrios)
        Me.TabControlPosicoes.Location = New System.Drawing.Point(3, 7)
        Me.TabControlPosicoes.Name = "TabControlPosicoes"
        Me.TabControlPosicoes.SelectedIndex = 0
        Me.TabControlPosicoes.Size = New System.Drawing.Size(908, 485)
        Me.TabControlPosicoes.TabIndex = 0
        '
        'TabControlPosicoes_TabPagePosicoes
        '
        Me.TabControlPosicoes_TabPagePosicoes.Controls.Add(Me.PanelPosizioniGeral)
        Me.TabControlPosicoes_TabPagePosicoes.Location = New System.Drawing.Point(4, 22)
        Me.TabControlPosicoes_TabPagePosicoes.Name = "TabControlPosicoes_TabPagePosicoes"
        Me.TabControlPosicoes_TabPagePosicoes.Padding = New System.Windows.Forms.Padding(3)
        Me.TabControlPosicoes_TabPagePosicoes.Size = New System.Drawing.Size(900, 459)
        Me.TabControlPosicoes_TabPagePosicoes.TabIndex = 0
        Me.TabControlPosicoes_TabPagePosicoes.Text = "Posições"
        Me.TabControlPosicoes_TabPagePosicoes.UseVisualStyleBackColor = True
        '
        'PanelPosizioniGeral
        '
        Me.PanelPosizioniGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPosizioniGeral.AutoScroll = True
        Me.PanelPosizioniGeral.Controls.Add(Me.ButtonPosicoesAuto)
        Me.PanelPosizioniGeral.Controls.Add(Me.ButtonRegras)
        Me.PanelPosizioniGeral.Controls.Add(Me.Label45)
        Me.PanelPosizioniGeral.Controls.Add(Me.LabelRegra)
        Me.PanelPosizioniGeral.Controls.Add(Me.PanelPosizioniDX)
    End Sub

End Class
