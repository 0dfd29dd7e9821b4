<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploSomasED
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploSomasED))
        Me.PanelFiltro = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.PanelSomasED = New System.Windows.Forms.Panel()
        Me.LabelDescrizioneSomasED = New System.Windows.Forms.Label()
        Me.LabelMsg1 = New System.Windows.Forms.Label()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFiltro
        '
        Me.PanelFiltro.AutoSize = True
        Me.PanelFiltro.Location = New System.Drawing.Point(420, 195)
        Me.PanelFiltro.Name = "PanelFiltro"
        Me.PanelFiltro.Size = New System.Drawing.Size(609, 298)
        Me.PanelFiltro.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(417, 137)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Sorteio"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(420, 153)
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteios.TabIndex = 11
        '
        'PanelSomasED
        '
        Me.PanelSomasED.AutoSize = True
        Me.PanelSomasED.Location = New System.Drawing.Point(12, 48)
        Me.PanelSomasED.Name = "PanelSomasED"
        Me.PanelSomasED.Size = New System.Drawing.Size(174, 445)
        Me.PanelSomasED.TabIndex = 13
        '
        'LabelDescrizioneSomasED
        '
        Me.LabelDescrizioneSomasED.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneSomasED.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneSomasED.Location = New System.Drawing.Point(527, 9)
        Me.LabelDescrizioneSomasED.Name = "LabelDescrizioneSomasED"
        Me.LabelDescrizioneSomasED.Size = New System.Drawing.Size(502, 23)
        Me.LabelDescrizioneSomasED.TabIndex = 59
        Me.LabelDescrizioneSomasED.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelMsg1
        '
        Me.LabelMsg1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMsg1.Location = New System.Drawing.Point(416, 64)
        Me.LabelMsg1.Name = "LabelMsg1"
        Me.LabelMsg1.Size = New System.Drawing.Size(479, 56)
        Me.LabelMsg1.TabIndex = 60
        Me.LabelMsg1.Text = resources.GetString("LabelMsg1.Text")
        '
        'ExemploSomasED
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1057, 521)
        Me.Controls.Add(Me.LabelMsg1)
        Me.Controls.Add(Me.LabelDescrizioneSomasED)
        Me.Controls.Add(Me.PanelSomasED)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDsorteios)
        Me.Controls.Add(Me.PanelFiltro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploSomasED"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo filtro Somas Esquerdas/Direitas"
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelFiltro As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents PanelSomasED As Panel
    Friend WithEvents LabelDescrizioneSomasED As Label
    Friend WithEvents LabelMsg1 As Label
End Class
