<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploPontuacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploPontuacao))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelPontuacao = New System.Windows.Forms.Panel()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.LabelMensagem = New System.Windows.Forms.Label()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(521, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Sorteio"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(521, 259)
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteios.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(463, 34)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "O sorteio selecionado será comparado com todos os outros sorteios verificando quan" & _
            "tos pontos terias acertado entre 9 e 15 pontos."
        '
        'PanelPontuacao
        '
        Me.PanelPontuacao.AutoSize = True
        Me.PanelPontuacao.Location = New System.Drawing.Point(85, 89)
        Me.PanelPontuacao.Name = "PanelPontuacao"
        Me.PanelPontuacao.Size = New System.Drawing.Size(184, 100)
        Me.PanelPontuacao.TabIndex = 12
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(591, 362)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 13
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'LabelMensagem
        '
        Me.LabelMensagem.Location = New System.Drawing.Point(444, 144)
        Me.LabelMensagem.Name = "LabelMensagem"
        Me.LabelMensagem.Size = New System.Drawing.Size(205, 35)
        Me.LabelMensagem.TabIndex = 14
        Me.LabelMensagem.Text = "Ao lado pontuações do sorteio 1962 em comparação com todos os sorteios."
        '
        'ExemploPontuacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(678, 397)
        Me.Controls.Add(Me.LabelMensagem)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.PanelPontuacao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDsorteios)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploPontuacao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo filtro ""Pontuação"""
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NUDsorteios As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelPontuacao As System.Windows.Forms.Panel
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents LabelMensagem As System.Windows.Forms.Label
End Class
