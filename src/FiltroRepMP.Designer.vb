<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FiltroRepMP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbAtivar = New System.Windows.Forms.CheckBox()
        Me.ListBoxFiltros = New System.Windows.Forms.ListBox()
        Me.ButtonNovo = New System.Windows.Forms.Button()
        Me.ButtonExcluir = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUDsorteio = New System.Windows.Forms.NumericUpDown()
        Me.LabelP0 = New System.Windows.Forms.Label()
        Me.PanelRepet = New System.Windows.Forms.Panel()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        CType(Me.NUDsorteio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Repetições na mesma posição das dezenas de um concurso de referência. Cada filtro tem o seu concurso."
        '
        'CbAtivar
        '
        Me.CbAtivar.AutoSize = True
        Me.CbAtivar.Location = New System.Drawing.Point(15, 45)
        Me.CbAtivar.Name = "CbAtivar"
        Me.CbAtivar.Size = New System.Drawing.Size(80, 17)
        Me.CbAtivar.TabIndex = 1
        Me.CbAtivar.Text = "Ativar filtro"
        Me.CbAtivar.UseVisualStyleBackColor = True
        '
        'ListBoxFiltros
        '
        Me.ListBoxFiltros.FormattingEnabled = True
        Me.ListBoxFiltros.Location = New System.Drawing.Point(15, 70)
        Me.ListBoxFiltros.Name = "ListBoxFiltros"
        Me.ListBoxFiltros.Size = New System.Drawing.Size(120, 225)
        Me.ListBoxFiltros.TabIndex = 2
        '
        'ButtonNovo
        '
        Me.ButtonNovo.Location = New System.Drawing.Point(15, 302)
        Me.ButtonNovo.Name = "ButtonNovo"
        Me.ButtonNovo.Size = New System.Drawing.Size(57, 23)
        Me.ButtonNovo.TabIndex = 3
        Me.ButtonNovo.Text = "Novo"
        Me.ButtonNovo.UseVisualStyleBackColor = True
        '
        'ButtonExcluir
        '
        Me.ButtonExcluir.Location = New System.Drawing.Point(78, 302)
        Me.ButtonExcluir.Name = "ButtonExcluir"
        Me.ButtonExcluir.Size = New System.Drawing.Size(57, 23)
        Me.ButtonExcluir.TabIndex = 4
        Me.ButtonExcluir.Text = "Excluir"
        Me.ButtonExcluir.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(150, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Concurso de referência"
        '
        'NUDsorteio
        '
        Me.NUDsorteio.Location = New System.Drawing.Point(290, 70)
        Me.NUDsorteio.Name = "NUDsorteio"
        Me.NUDsorteio.Size = New System.Drawing.Size(70, 20)
        Me.NUDsorteio.TabIndex = 6
        '
        'LabelP0
        '
        Me.LabelP0.AutoSize = True
        Me.LabelP0.Location = New System.Drawing.Point(150, 105)
        Me.LabelP0.Name = "LabelP0"
        Me.LabelP0.Size = New System.Drawing.Size(200, 13)
        Me.LabelP0.TabIndex = 7
        Me.LabelP0.Text = "Repetições na mesma posição"
        '
        'PanelRepet
        '
        Me.PanelRepet.Location = New System.Drawing.Point(150, 123)
        Me.PanelRepet.Name = "PanelRepet"
        Me.PanelRepet.Size = New System.Drawing.Size(420, 50)
        Me.PanelRepet.TabIndex = 8
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(497, 302)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 9
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'FiltroRepMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonFechar
        Me.ClientSize = New System.Drawing.Size(584, 337)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.PanelRepet)
        Me.Controls.Add(Me.LabelP0)
        Me.Controls.Add(Me.NUDsorteio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonExcluir)
        Me.Controls.Add(Me.ButtonNovo)
        Me.Controls.Add(Me.ListBoxFiltros)
        Me.Controls.Add(Me.CbAtivar)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FiltroRepMP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Filtro Repetições mesma posição"
        CType(Me.NUDsorteio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbAtivar As System.Windows.Forms.CheckBox
    Friend WithEvents ListBoxFiltros As System.Windows.Forms.ListBox
    Friend WithEvents ButtonNovo As System.Windows.Forms.Button
    Friend WithEvents ButtonExcluir As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUDsorteio As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelP0 As System.Windows.Forms.Label
    Friend WithEvents PanelRepet As System.Windows.Forms.Panel
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
End Class
