<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EstatisticaDaFiltro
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
    'Non modificarla mai mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EstatisticaDaFiltro))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LLdaFiltros = New System.Windows.Forms.LinkLabel()
        Me.LLdaSorteios = New System.Windows.Forms.LinkLabel()
        Me.PbBola = New System.Windows.Forms.PictureBox()
        CType(Me.PbBola, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(363, 119)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'LLdaFiltros
        '
        Me.LLdaFiltros.AutoSize = True
        Me.LLdaFiltros.Location = New System.Drawing.Point(41, 141)
        Me.LLdaFiltros.Name = "LLdaFiltros"
        Me.LLdaFiltros.Size = New System.Drawing.Size(144, 13)
        Me.LLdaFiltros.TabIndex = 1
        Me.LLdaFiltros.TabStop = True
        Me.LLdaFiltros.Text = "Gerar considerando os filtros."
        '
        'LLdaSorteios
        '
        Me.LLdaSorteios.AutoSize = True
        Me.LLdaSorteios.Location = New System.Drawing.Point(41, 181)
        Me.LLdaSorteios.Name = "LLdaSorteios"
        Me.LLdaSorteios.Size = New System.Drawing.Size(182, 13)
        Me.LLdaSorteios.TabIndex = 2
        Me.LLdaSorteios.TabStop = True
        Me.LLdaSorteios.Text = "Gerar considerando todos os sorteios"
        '
        'PbBola
        '
        Me.PbBola.Image = My.Resources.DezAttivaPiccolo
        Me.PbBola.Location = New System.Drawing.Point(244, 141)
        Me.PbBola.Name = "PbBola"
        Me.PbBola.Size = New System.Drawing.Size(26, 25)
        Me.PbBola.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbBola.TabIndex = 3
        Me.PbBola.TabStop = False
        '
        'EstatisticaDaFiltro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 242)
        Me.Controls.Add(Me.PbBola)
        Me.Controls.Add(Me.LLdaSorteios)
        Me.Controls.Add(Me.LLdaFiltros)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "EstatisticaDaFiltro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Estatísticas"
        CType(Me.PbBola, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LLdaFiltros As System.Windows.Forms.LinkLabel
    Friend WithEvents LLdaSorteios As System.Windows.Forms.LinkLabel
    Friend WithEvents PbBola As System.Windows.Forms.PictureBox
End Class
