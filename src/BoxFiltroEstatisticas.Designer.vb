<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BoxFiltroEstatisticas
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BoxFiltroEstatisticas))
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Sorteio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ativar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estatistica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MenuContestSelecionar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuContest_SelTodos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuContest_DesselTodos = New System.Windows.Forms.ToolStripMenuItem()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonConfirmar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NudInicio = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NudFim = New System.Windows.Forms.NumericUpDown()
        Me.LLtodos = New System.Windows.Forms.LinkLabel()
        Me.LLnenhum = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LLatualizar = New System.Windows.Forms.LinkLabel()
        Me.ButtonZerar = New System.Windows.Forms.Button()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.LabelLinhas = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LabelSequencia = New System.Windows.Forms.Label()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuContestSelecionar.SuspendLayout()
        CType(Me.NudInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudFim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sorteio, Me.Ativar, Me.Quantidade, Me.Estatistica})
        Me.DGV.ContextMenuStrip = Me.MenuContestSelecionar
        Me.DGV.Location = New System.Drawing.Point(11, 221)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowHeadersWidth = 60
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.ShowCellErrors = False
        Me.DGV.ShowCellToolTips = False
        Me.DGV.ShowEditingIcon = False
        Me.DGV.ShowRowErrors = False
        Me.DGV.Size = New System.Drawing.Size(520, 332)
        Me.DGV.TabIndex = 0
        '
        'Sorteio
        '
        Me.Sorteio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Sorteio.HeaderText = "Sorteio"
        Me.Sorteio.Name = "Sorteio"
        Me.Sorteio.ReadOnly = True
        Me.Sorteio.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Sorteio.Width = 80
        '
        'Ativar
        '
        Me.Ativar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Ativar.HeaderText = "Ativar"
        Me.Ativar.Name = "Ativar"
        Me.Ativar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Ativar.Width = 50
        '
        'Quantidade
        '
        Me.Quantidade.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Quantidade.HeaderText = "Quantidade"
        Me.Quantidade.Name = "Quantidade"
        Me.Quantidade.ReadOnly = True
        Me.Quantidade.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Quantidade.Width = 80
        '
        'Estatistica
        '
        Me.Estatistica.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Estatistica.HeaderText = "Estatística"
        Me.Estatistica.Name = "Estatistica"
        Me.Estatistica.ReadOnly = True
        Me.Estatistica.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Estatistica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Estatistica.Width = 280
        '
        'MenuContestSelecionar
        '
        Me.MenuContestSelecionar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuContest_SelTodos, Me.MenuContest_DesselTodos})
        Me.MenuContestSelecionar.Name = "MenuContestSelecionar"
        Me.MenuContestSelecionar.Size = New System.Drawing.Size(180, 48)
        '
        'MenuContest_SelTodos
        '
        Me.MenuContest_SelTodos.Name = "MenuContest_SelTodos"
        Me.MenuContest_SelTodos.Size = New System.Drawing.Size(179, 22)
        Me.MenuContest_SelTodos.Text = "Selecionar todos"
        '
        'MenuContest_DesselTodos
        '
        Me.MenuContest_DesselTodos.Name = "MenuContest_DesselTodos"
        Me.MenuContest_DesselTodos.Size = New System.Drawing.Size(179, 22)
        Me.MenuContest_DesselTodos.Text = "Desselecionar todos"
        '
        'Barra
        '
        Me.Barra.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Barra.Location = New System.Drawing.Point(12, 590)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(520, 7)
        Me.Barra.TabIndex = 1
        Me.Barra.Visible = False
        '
        'Timer1
        '
        '
        'ButtonConfirmar
        '
        Me.ButtonConfirmar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonConfirmar.Location = New System.Drawing.Point(438, 126)
        Me.ButtonConfirmar.Name = "ButtonConfirmar"
        Me.ButtonConfirmar.Size = New System.Drawing.Size(93, 23)
        Me.ButtonConfirmar.TabIndex = 2
        Me.ButtonConfirmar.Text = "Confirmar"
        Me.ButtonConfirmar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(152, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sorteio inicio"
        '
        'NudInicio
        '
        Me.NudInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudInicio.Location = New System.Drawing.Point(152, 117)
        Me.NudInicio.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NudInicio.Name = "NudInicio"
        Me.NudInicio.Size = New System.Drawing.Size(67, 23)
        Me.NudInicio.TabIndex = 4
        Me.NudInicio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(152, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Sorteio fim"
        '
        'NudFim
        '
        Me.NudFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudFim.Location = New System.Drawing.Point(152, 162)
        Me.NudFim.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NudFim.Name = "NudFim"
        Me.NudFim.Size = New System.Drawing.Size(67, 23)
        Me.NudFim.TabIndex = 6
        Me.NudFim.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'LLtodos
        '
        Me.LLtodos.AutoSize = True
        Me.LLtodos.Location = New System.Drawing.Point(15, 136)
        Me.LLtodos.Name = "LLtodos"
        Me.LLtodos.Size = New System.Drawing.Size(86, 13)
        Me.LLtodos.TabIndex = 7
        Me.LLtodos.TabStop = True
        Me.LLtodos.Text = "Selecionar todos"
        '
        'LLnenhum
        '
        Me.LLnenhum.AutoSize = True
        Me.LLnenhum.Location = New System.Drawing.Point(15, 162)
        Me.LLnenhum.Name = "LLnenhum"
        Me.LLnenhum.Size = New System.Drawing.Size(103, 13)
        Me.LLnenhum.TabIndex = 8
        Me.LLnenhum.TabStop = True
        Me.LLnenhum.Text = "Desselecionar todos"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(519, 92)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'LLatualizar
        '
        Me.LLatualizar.AutoSize = True
        Me.LLatualizar.Location = New System.Drawing.Point(152, 200)
        Me.LLatualizar.Name = "LLatualizar"
        Me.LLatualizar.Size = New System.Drawing.Size(69, 13)
        Me.LLatualizar.TabIndex = 10
        Me.LLatualizar.TabStop = True
        Me.LLatualizar.Text = "Atualizar filtro"
        '
        'ButtonZerar
        '
        Me.ButtonZerar.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.ButtonZerar.Location = New System.Drawing.Point(438, 176)
        Me.ButtonZerar.Name = "ButtonZerar"
        Me.ButtonZerar.Size = New System.Drawing.Size(93, 23)
        Me.ButtonZerar.TabIndex = 11
        Me.ButtonZerar.Text = "Zerar filtro e Sair"
        Me.ButtonZerar.UseVisualStyleBackColor = True
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDescrizione.ForeColor = System.Drawing.Color.Red
        Me.LabelDescrizione.Location = New System.Drawing.Point(12, 552)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(519, 29)
        Me.LabelDescrizione.TabIndex = 12
        '
        'LabelLinhas
        '
        Me.LabelLinhas.AutoSize = True
        Me.LabelLinhas.Location = New System.Drawing.Point(15, 200)
        Me.LabelLinhas.Name = "LabelLinhas"
        Me.LabelLinhas.Size = New System.Drawing.Size(47, 13)
        Me.LabelLinhas.TabIndex = 13
        Me.LabelLinhas.Text = "Linhas 0"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(282, 200)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(105, 13)
        Me.LinkLabel1.TabIndex = 14
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Pesquisar sequência"
        '
        'LabelSequencia
        '
        Me.LabelSequencia.AutoSize = True
        Me.LabelSequencia.Location = New System.Drawing.Point(282, 181)
        Me.LabelSequencia.Name = "LabelSequencia"
        Me.LabelSequencia.Size = New System.Drawing.Size(0, 13)
        Me.LabelSequencia.TabIndex = 15
        '
        'BoxFiltroEstatisticas
        '
        Me.AcceptButton = Me.ButtonConfirmar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 603)
        Me.Controls.Add(Me.LabelSequencia)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LabelLinhas)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.ButtonZerar)
        Me.Controls.Add(Me.LLatualizar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LLnenhum)
        Me.Controls.Add(Me.NudFim)
        Me.Controls.Add(Me.LLtodos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NudInicio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonConfirmar)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.DGV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BoxFiltroEstatisticas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix"
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuContestSelecionar.ResumeLayout(False)
        CType(Me.NudInicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudFim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DGV As DataGridView
    Friend WithEvents Barra As ProgressBar
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ButtonConfirmar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents NudInicio As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents NudFim As NumericUpDown
    Friend WithEvents LLtodos As LinkLabel
    Friend WithEvents LLnenhum As LinkLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents LLatualizar As LinkLabel
    Friend WithEvents ButtonZerar As Button
    Friend WithEvents LabelDescrizione As Label
    Friend WithEvents MenuContestSelecionar As ContextMenuStrip
    Friend WithEvents MenuContest_SelTodos As ToolStripMenuItem
    Friend WithEvents MenuContest_DesselTodos As ToolStripMenuItem
    Friend WithEvents LabelLinhas As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Sorteio As DataGridViewTextBoxColumn
    Friend WithEvents Ativar As DataGridViewCheckBoxColumn
    Friend WithEvents Quantidade As DataGridViewTextBoxColumn
    Friend WithEvents Estatistica As DataGridViewTextBoxColumn
    Friend WithEvents LabelSequencia As Label
End Class
