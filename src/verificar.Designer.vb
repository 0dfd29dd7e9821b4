<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class verificar
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(verificar))
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.DGWcomparar = New System.Windows.Forms.DataGridView()
        Me.Dezena = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Percentuale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaveFileDialogExportar = New System.Windows.Forms.SaveFileDialog()
        Me.ButtonExportar = New System.Windows.Forms.Button()
        CType(Me.DGWcomparar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFechar.Location = New System.Drawing.Point(340, 9)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 9
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'DGWcomparar
        '
        Me.DGWcomparar.AllowUserToAddRows = False
        Me.DGWcomparar.AllowUserToDeleteRows = False
        Me.DGWcomparar.AllowUserToResizeColumns = False
        Me.DGWcomparar.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Lavender
        Me.DGWcomparar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGWcomparar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGWcomparar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGWcomparar.BackgroundColor = System.Drawing.Color.LightCyan
        Me.DGWcomparar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGWcomparar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGWcomparar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Dezena, Me.Quantita, Me.Percentuale, Me.Tipo})
        Me.DGWcomparar.Location = New System.Drawing.Point(11, 38)
        Me.DGWcomparar.MultiSelect = False
        Me.DGWcomparar.Name = "DGWcomparar"
        Me.DGWcomparar.ReadOnly = True
        Me.DGWcomparar.RowHeadersVisible = False
        Me.DGWcomparar.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Moccasin
        Me.DGWcomparar.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGWcomparar.ShowCellErrors = False
        Me.DGWcomparar.ShowCellToolTips = False
        Me.DGWcomparar.ShowEditingIcon = False
        Me.DGWcomparar.ShowRowErrors = False
        Me.DGWcomparar.Size = New System.Drawing.Size(404, 581)
        Me.DGWcomparar.TabIndex = 8
        '
        'Dezena
        '
        Me.Dezena.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Dezena.HeaderText = "Dezena"
        Me.Dezena.Name = "Dezena"
        Me.Dezena.ReadOnly = True
        Me.Dezena.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dezena.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Quantita
        '
        Me.Quantita.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Quantita.HeaderText = "Quantidade"
        Me.Quantita.Name = "Quantita"
        Me.Quantita.ReadOnly = True
        Me.Quantita.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Quantita.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Percentuale
        '
        Me.Percentuale.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Percentuale.HeaderText = "Percentual"
        Me.Percentuale.Name = "Percentuale"
        Me.Percentuale.ReadOnly = True
        Me.Percentuale.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Percentuale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Tipo
        '
        Me.Tipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Tipo.HeaderText = "Tipo"
        Me.Tipo.Name = "Tipo"
        Me.Tipo.ReadOnly = True
        Me.Tipo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tipo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'SaveFileDialogExportar
        '
        Me.SaveFileDialogExportar.DefaultExt = "txt"
        Me.SaveFileDialogExportar.Filter = "File de texto|*.txt"
        '
        'ButtonExportar
        '
        Me.ButtonExportar.Location = New System.Drawing.Point(241, 9)
        Me.ButtonExportar.Name = "ButtonExportar"
        Me.ButtonExportar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExportar.TabIndex = 10
        Me.ButtonExportar.Text = "Exportar"
        Me.ButtonExportar.UseVisualStyleBackColor = True
        Me.ButtonExportar.Visible = False
        '
        'verificar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 629)
        Me.Controls.Add(Me.ButtonExportar)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.DGWcomparar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "verificar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - verificar Dezenas"
        CType(Me.DGWcomparar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub

    Friend WithEvents ButtonFechar As Button
    Friend WithEvents DGWcomparar As DataGridView
    Friend WithEvents Dezena As DataGridViewTextBoxColumn
    Friend WithEvents Quantita As DataGridViewTextBoxColumn
    Friend WithEvents Percentuale As DataGridViewTextBoxColumn
    Friend WithEvents Tipo As DataGridViewTextBoxColumn
    Friend WithEvents SaveFileDialogExportar As SaveFileDialog
    Friend WithEvents ButtonExportar As Button
End Class
