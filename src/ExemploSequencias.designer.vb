<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploSequencias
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploSequencias))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelGeralConsecSequencias = New System.Windows.Forms.Panel()
        Me.LabelTeste = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelSequencias = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelDezenas = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelNudSorteios = New System.Windows.Forms.Panel()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.LabelSorteios = New System.Windows.Forms.Label()
        Me.PanelConsecSequencias = New System.Windows.Forms.Panel()
        Me.LabelConcurso = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanelGeralConsecSequencias.SuspendLayout()
        Me.PanelNudSorteios.SuspendLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Quantidade de grupos de dezenas consecutivas."
        '
        'PanelGeralConsecSequencias
        '
        Me.PanelGeralConsecSequencias.BackColor = System.Drawing.Color.White
        Me.PanelGeralConsecSequencias.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelGeralConsecSequencias.Controls.Add(Me.Label6)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.LabelTeste)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.LabelTotal)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.Label5)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.Label4)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.PanelSequencias)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.Label3)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.PanelDezenas)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.Label2)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.PanelNudSorteios)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.PanelConsecSequencias)
        Me.PanelGeralConsecSequencias.Controls.Add(Me.LabelConcurso)
        Me.PanelGeralConsecSequencias.Location = New System.Drawing.Point(14, 46)
        Me.PanelGeralConsecSequencias.Name = "PanelGeralConsecSequencias"
        Me.PanelGeralConsecSequencias.Size = New System.Drawing.Size(788, 400)
        Me.PanelGeralConsecSequencias.TabIndex = 4
        '
        'LabelTeste
        '
        Me.LabelTeste.AutoSize = True
        Me.LabelTeste.Location = New System.Drawing.Point(27, 251)
        Me.LabelTeste.Name = "LabelTeste"
        Me.LabelTeste.Size = New System.Drawing.Size(60, 13)
        Me.LabelTeste.TabIndex = 72
        Me.LabelTeste.Text = "LabelTeste"
        Me.LabelTeste.Visible = False
        '
        'LabelTotal
        '
        Me.LabelTotal.BackColor = System.Drawing.Color.Bisque
        Me.LabelTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.Location = New System.Drawing.Point(125, 194)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(39, 21)
        Me.LabelTotal.TabIndex = 71
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 198)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Total de sequências"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Concurso"
        '
        'PanelSequencias
        '
        Me.PanelSequencias.AutoSize = True
        Me.PanelSequencias.BackColor = System.Drawing.Color.Transparent
        Me.PanelSequencias.Location = New System.Drawing.Point(19, 139)
        Me.PanelSequencias.Name = "PanelSequencias"
        Me.PanelSequencias.Size = New System.Drawing.Size(224, 34)
        Me.PanelSequencias.TabIndex = 68
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Sequências"
        '
        'PanelDezenas
        '
        Me.PanelDezenas.AutoSize = True
        Me.PanelDezenas.BackColor = System.Drawing.Color.Transparent
        Me.PanelDezenas.Location = New System.Drawing.Point(19, 67)
        Me.PanelDezenas.Name = "PanelDezenas"
        Me.PanelDezenas.Size = New System.Drawing.Size(224, 32)
        Me.PanelDezenas.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Dezenas"
        '
        'PanelNudSorteios
        '
        Me.PanelNudSorteios.Controls.Add(Me.NUDsorteios)
        Me.PanelNudSorteios.Controls.Add(Me.LabelSorteios)
        Me.PanelNudSorteios.Location = New System.Drawing.Point(499, 213)
        Me.PanelNudSorteios.Name = "PanelNudSorteios"
        Me.PanelNudSorteios.Size = New System.Drawing.Size(106, 51)
        Me.PanelNudSorteios.TabIndex = 64
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(15, 21)
        Me.NUDsorteios.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(76, 23)
        Me.NUDsorteios.TabIndex = 7
        Me.NUDsorteios.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelSorteios
        '
        Me.LabelSorteios.AutoSize = True
        Me.LabelSorteios.Location = New System.Drawing.Point(12, 5)
        Me.LabelSorteios.Name = "LabelSorteios"
        Me.LabelSorteios.Size = New System.Drawing.Size(52, 13)
        Me.LabelSorteios.TabIndex = 8
        Me.LabelSorteios.Text = "Concurso"
        '
        'PanelConsecSequencias
        '
        Me.PanelConsecSequencias.AutoSize = True
        Me.PanelConsecSequencias.Location = New System.Drawing.Point(58, 284)
        Me.PanelConsecSequencias.Name = "PanelConsecSequencias"
        Me.PanelConsecSequencias.Size = New System.Drawing.Size(383, 70)
        Me.PanelConsecSequencias.TabIndex = 48
        '
        'LabelConcurso
        '
        Me.LabelConcurso.BackColor = System.Drawing.Color.Bisque
        Me.LabelConcurso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelConcurso.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConcurso.Location = New System.Drawing.Point(84, 15)
        Me.LabelConcurso.Name = "LabelConcurso"
        Me.LabelConcurso.Size = New System.Drawing.Size(80, 21)
        Me.LabelConcurso.TabIndex = 47
        Me.LabelConcurso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(242, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(363, 13)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "Rolar o manipulador numérico para ver as sequências dos varios concursos"
        '
        'ExemploSequencias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 458)
        Me.Controls.Add(Me.PanelGeralConsecSequencias)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploSequencias"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo sequências"
        Me.PanelGeralConsecSequencias.ResumeLayout(False)
        Me.PanelGeralConsecSequencias.PerformLayout()
        Me.PanelNudSorteios.ResumeLayout(False)
        Me.PanelNudSorteios.PerformLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents PanelGeralConsecSequencias As Panel
    Friend WithEvents PanelNudSorteios As Panel
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents LabelSorteios As Label
    Friend WithEvents PanelConsecSequencias As Panel
    Friend WithEvents LabelConcurso As Label
    Friend WithEvents PanelDezenas As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PanelSequencias As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents LabelTotal As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LabelTeste As Label
    Friend WithEvents Label6 As Label
End Class
