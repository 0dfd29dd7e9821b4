<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Resultado
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata  in Progettazione Windows Form.  
    'Non modificarla  nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Resultado))
        Me.TimerSub4 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuP = New System.Windows.Forms.MenuStrip()
        Me.ButtonConferirRisultato = New System.Windows.Forms.Button()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.GroupBoxResultado = New System.Windows.Forms.GroupBox()
        Me.ButtonExportarTodos = New System.Windows.Forms.Button()
        Me.ButtonExportar = New System.Windows.Forms.Button()
        Me.LabelRes = New System.Windows.Forms.Label()
        Me.PanelR = New System.Windows.Forms.Panel()
        Me.PanelResultado = New System.Windows.Forms.Panel()
        Me.PanelSorteios = New System.Windows.Forms.Panel()
        Me.LabelData2 = New System.Windows.Forms.Label()
        Me.LabelData = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.LabelSorteios = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelResSelecionadas = New System.Windows.Forms.Label()
        Me.DGVresultado = New System.Windows.Forms.DataGridView()
        Me.ResColonna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResP11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ButtonErros = New System.Windows.Forms.Button()
        Me.SaveFileDialogExportar = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBoxResultado.SuspendLayout()
        Me.PanelR.SuspendLayout()
        Me.PanelSorteios.SuspendLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVresultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimerSub4
        '
        Me.TimerSub4.Interval = 500
        '
        'MenuP
        '
        Me.MenuP.Location = New System.Drawing.Point(0, 0)
        Me.MenuP.Name = "MenuP"
        Me.MenuP.Size = New System.Drawing.Size(757, 24)
        Me.MenuP.TabIndex = 1
        Me.MenuP.Text = "MenuStrip1"
        '
        'ButtonConferirRisultato
        '
        Me.ButtonConferirRisultato.Location = New System.Drawing.Point(441, 36)
        Me.ButtonConferirRisultato.Name = "ButtonConferirRisultato"
        Me.ButtonConferirRisultato.Size = New System.Drawing.Size(75, 23)
        Me.ButtonConferirRisultato.TabIndex = 6
        Me.ButtonConferirRisultato.Text = "Conferir"
        Me.ButtonConferirRisultato.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(603, 36)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 7
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'GroupBoxResultado
        '
        Me.GroupBoxResultado.Controls.Add(Me.ButtonExportarTodos)
        Me.GroupBoxResultado.Controls.Add(Me.ButtonExportar)
        Me.GroupBoxResultado.Controls.Add(Me.LabelRes)
        Me.GroupBoxResultado.Controls.Add(Me.PanelR)
        Me.GroupBoxResultado.Controls.Add(Me.DGVresultado)
        Me.GroupBoxResultado.Location = New System.Drawing.Point(12, 56)
        Me.GroupBoxResultado.Name = "GroupBoxResultado"
        Me.GroupBoxResultado.Size = New System.Drawing.Size(733, 389)
        Me.GroupBoxResultado.TabIndex = 5
        Me.GroupBoxResultado.TabStop = False
        Me.GroupBoxResultado.Text = "Verificar o fechamento presente na memória com os números escolhidos abaixo"
        '
        'ButtonExportarTodos
        '
        Me.ButtonExportarTodos.Location = New System.Drawing.Point(332, 17)
        Me.ButtonExportarTodos.Name = "ButtonExportarTodos"
        Me.ButtonExportarTodos.Size = New System.Drawing.Size(90, 23)
        Me.ButtonExportarTodos.TabIndex = 13
        Me.ButtonExportarTodos.Text = "Exportar todos"
        Me.ButtonExportarTodos.UseVisualStyleBackColor = True
        Me.ButtonExportarTodos.Visible = False
        '
        'ButtonExportar
        '
        Me.ButtonExportar.Enabled = False
        Me.ButtonExportar.Location = New System.Drawing.Point(251, 16)
        Me.ButtonExportar.Name = "ButtonExportar"
        Me.ButtonExportar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExportar.TabIndex = 12
        Me.ButtonExportar.Text = "Exportar"
        Me.ButtonExportar.UseVisualStyleBackColor = True
        Me.ButtonExportar.Visible = False
        '
        'LabelRes
        '
        Me.LabelRes.BackColor = System.Drawing.Color.Transparent
        Me.LabelRes.Location = New System.Drawing.Point(475, 16)
        Me.LabelRes.Name = "LabelRes"
        Me.LabelRes.Size = New System.Drawing.Size(236, 20)
        Me.LabelRes.TabIndex = 11
        Me.LabelRes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelRes.Visible = False
        '
        'PanelR
        '
        Me.PanelR.Controls.Add(Me.PanelResultado)
        Me.PanelR.Controls.Add(Me.PanelSorteios)
        Me.PanelR.Controls.Add(Me.Label1)
        Me.PanelR.Controls.Add(Me.LabelResSelecionadas)
        Me.PanelR.Location = New System.Drawing.Point(6, 29)
        Me.PanelR.Name = "PanelR"
        Me.PanelR.Size = New System.Drawing.Size(230, 354)
        Me.PanelR.TabIndex = 10
        '
        'PanelResultado
        '
        Me.PanelResultado.AutoSize = True
        Me.PanelResultado.Location = New System.Drawing.Point(3, 39)
        Me.PanelResultado.Name = "PanelResultado"
        Me.PanelResultado.Size = New System.Drawing.Size(216, 214)
        Me.PanelResultado.TabIndex = 1
        '
        'PanelSorteios
        '
        Me.PanelSorteios.Controls.Add(Me.LabelData2)
        Me.PanelSorteios.Controls.Add(Me.LabelData)
        Me.PanelSorteios.Controls.Add(Me.NUDsorteios)
        Me.PanelSorteios.Controls.Add(Me.LabelSorteios)
        Me.PanelSorteios.Enabled = False
        Me.PanelSorteios.Location = New System.Drawing.Point(3, 280)
        Me.PanelSorteios.Name = "PanelSorteios"
        Me.PanelSorteios.Size = New System.Drawing.Size(216, 64)
        Me.PanelSorteios.TabIndex = 9
        '
        'LabelData2
        '
        Me.LabelData2.BackColor = System.Drawing.Color.White
        Me.LabelData2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelData2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData2.Location = New System.Drawing.Point(12, 28)
        Me.LabelData2.Name = "LabelData2"
        Me.LabelData2.Size = New System.Drawing.Size(109, 23)
        Me.LabelData2.TabIndex = 10
        Me.LabelData2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelData
        '
        Me.LabelData.AutoSize = True
        Me.LabelData.Location = New System.Drawing.Point(9, 13)
        Me.LabelData.Name = "LabelData"
        Me.LabelData.Size = New System.Drawing.Size(30, 13)
        Me.LabelData.TabIndex = 9
        Me.LabelData.Text = "Data"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(127, 29)
        Me.NUDsorteios.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(76, 23)
        Me.NUDsorteios.TabIndex = 7
        Me.NUDsorteios.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelSorteios
        '
        Me.LabelSorteios.AutoSize = True
        Me.LabelSorteios.Location = New System.Drawing.Point(124, 13)
        Me.LabelSorteios.Name = "LabelSorteios"
        Me.LabelSorteios.Size = New System.Drawing.Size(52, 13)
        Me.LabelSorteios.TabIndex = 8
        Me.LabelSorteios.Text = "Concurso"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Selecionadas"
        '
        'LabelResSelecionadas
        '
        Me.LabelResSelecionadas.BackColor = System.Drawing.Color.White
        Me.LabelResSelecionadas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelResSelecionadas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResSelecionadas.Location = New System.Drawing.Point(98, 2)
        Me.LabelResSelecionadas.Name = "LabelResSelecionadas"
        Me.LabelResSelecionadas.Size = New System.Drawing.Size(56, 23)
        Me.LabelResSelecionadas.TabIndex = 6
        Me.LabelResSelecionadas.Text = "LabelResSelecionadas"
        Me.LabelResSelecionadas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DGVresultado
        '
        Me.DGVresultado.AllowUserToAddRows = False
        Me.DGVresultado.AllowUserToDeleteRows = False
        Me.DGVresultado.AllowUserToResizeColumns = False
        Me.DGVresultado.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Khaki
        Me.DGVresultado.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVresultado.BackgroundColor = System.Drawing.Color.LightCyan
        Me.DGVresultado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGVresultado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVresultado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ResColonna, Me.ResP15, Me.ResP14, Me.ResP13, Me.ResP12, Me.ResP11})
        Me.DGVresultado.Location = New System.Drawing.Point(251, 46)
        Me.DGVresultado.MultiSelect = False
        Me.DGVresultado.Name = "DGVresultado"
        Me.DGVresultado.ReadOnly = True
        Me.DGVresultado.RowHeadersVisible = False
        Me.DGVresultado.RowHeadersWidth = 60
        Me.DGVresultado.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Bisque
        Me.DGVresultado.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVresultado.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGVresultado.ShowCellErrors = False
        Me.DGVresultado.ShowCellToolTips = False
        Me.DGVresultado.ShowEditingIcon = False
        Me.DGVresultado.ShowRowErrors = False
        Me.DGVresultado.Size = New System.Drawing.Size(460, 337)
        Me.DGVresultado.TabIndex = 2
        '
        'ResColonna
        '
        Me.ResColonna.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResColonna.HeaderText = "Combinação"
        Me.ResColonna.Name = "ResColonna"
        Me.ResColonna.ReadOnly = True
        Me.ResColonna.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResColonna.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResColonna.Width = 80
        '
        'ResP15
        '
        Me.ResP15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP15.HeaderText = "15 pontos"
        Me.ResP15.Name = "ResP15"
        Me.ResP15.ReadOnly = True
        Me.ResP15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP15.Width = 70
        '
        'ResP14
        '
        Me.ResP14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP14.HeaderText = "14 pontos"
        Me.ResP14.Name = "ResP14"
        Me.ResP14.ReadOnly = True
        Me.ResP14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP14.Width = 70
        '
        'ResP13
        '
        Me.ResP13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP13.HeaderText = "13 pontos"
        Me.ResP13.Name = "ResP13"
        Me.ResP13.ReadOnly = True
        Me.ResP13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP13.Width = 70
        '
        'ResP12
        '
        Me.ResP12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP12.HeaderText = "12 pontos"
        Me.ResP12.Name = "ResP12"
        Me.ResP12.ReadOnly = True
        Me.ResP12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP12.Width = 70
        '
        'ResP11
        '
        Me.ResP11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ResP11.HeaderText = "11 pontos"
        Me.ResP11.Name = "ResP11"
        Me.ResP11.ReadOnly = True
        Me.ResP11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResP11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ResP11.Width = 70
        '
        'ButtonErros
        '
        Me.ButtonErros.Location = New System.Drawing.Point(522, 36)
        Me.ButtonErros.Name = "ButtonErros"
        Me.ButtonErros.Size = New System.Drawing.Size(75, 23)
        Me.ButtonErros.TabIndex = 8
        Me.ButtonErros.Text = "Filtros"
        Me.ButtonErros.UseVisualStyleBackColor = True
        '
        'SaveFileDialogExportar
        '
        Me.SaveFileDialogExportar.DefaultExt = "txt"
        Me.SaveFileDialogExportar.Filter = "File de texto|*.txt"
        '
        'Resultado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.ClientSize = New System.Drawing.Size(757, 459)
        Me.Controls.Add(Me.ButtonErros)
        Me.Controls.Add(Me.ButtonConferirRisultato)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.GroupBoxResultado)
        Me.Controls.Add(Me.MenuP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuP
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Resultado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resultado"
        Me.GroupBoxResultado.ResumeLayout(False)
        Me.PanelR.ResumeLayout(False)
        Me.PanelR.PerformLayout()
        Me.PanelSorteios.ResumeLayout(False)
        Me.PanelSorteios.PerformLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVresultado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerSub4 As Timer
    Friend WithEvents MenuP As MenuStrip
    Friend WithEvents ButtonConferirRisultato As Button
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents GroupBoxResultado As GroupBox
    Friend WithEvents PanelSorteios As Panel
    Friend WithEvents LabelData2 As Label
    Friend WithEvents LabelData As Label
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents LabelSorteios As Label
    Friend WithEvents LabelResSelecionadas As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelResultado As Panel
    Friend WithEvents DGVresultado As DataGridView
    Friend WithEvents ButtonErros As Button
    Friend WithEvents PanelR As Panel
    Friend WithEvents LabelRes As Label
    Friend WithEvents ButtonExportar As Button
    Friend WithEvents SaveFileDialogExportar As SaveFileDialog
    Friend WithEvents ResColonna As DataGridViewTextBoxColumn
    Friend WithEvents ResP15 As DataGridViewTextBoxColumn
    Friend WithEvents ResP14 As DataGridViewTextBoxColumn
    Friend WithEvents ResP13 As DataGridViewTextBoxColumn
    Friend WithEvents ResP12 As DataGridViewTextBoxColumn
    Friend WithEvents ResP11 As DataGridViewTextBoxColumn
    Friend WithEvents ButtonExportarTodos As Button
End Class
