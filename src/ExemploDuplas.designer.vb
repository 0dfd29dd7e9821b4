<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploDuplas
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploDuplas))
        Me.PanelGeralConsecDuplas = New System.Windows.Forms.Panel()
        Me.LabelTeste = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelDuplas = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelDezenas = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelConcurso = New System.Windows.Forms.Label()
        Me.PanelNudSorteios = New System.Windows.Forms.Panel()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.LabelSorteios = New System.Windows.Forms.Label()
        Me.PanelConsecDuplas = New System.Windows.Forms.Panel()
        Me.LabelTitolo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelGeralConsecDuplas.SuspendLayout()
        Me.PanelNudSorteios.SuspendLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelGeralConsecDuplas
        '
        Me.PanelGeralConsecDuplas.BackColor = System.Drawing.Color.White
        Me.PanelGeralConsecDuplas.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelGeralConsecDuplas.Controls.Add(Me.LabelTeste)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.Label6)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.LabelTotal)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.Label5)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.PanelDuplas)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.Label3)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.PanelDezenas)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.Label2)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.LabelConcurso)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.PanelNudSorteios)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.PanelConsecDuplas)
        Me.PanelGeralConsecDuplas.Controls.Add(Me.LabelTitolo)
        Me.PanelGeralConsecDuplas.Location = New System.Drawing.Point(12, 40)
        Me.PanelGeralConsecDuplas.Name = "PanelGeralConsecDuplas"
        Me.PanelGeralConsecDuplas.Size = New System.Drawing.Size(788, 425)
        Me.PanelGeralConsecDuplas.TabIndex = 1
        '
        'LabelTeste
        '
        Me.LabelTeste.AutoSize = True
        Me.LabelTeste.Location = New System.Drawing.Point(29, 256)
        Me.LabelTeste.Name = "LabelTeste"
        Me.LabelTeste.Size = New System.Drawing.Size(60, 13)
        Me.LabelTeste.TabIndex = 82
        Me.LabelTeste.Text = "LabelTeste"
        Me.LabelTeste.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(230, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(340, 13)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Rolar o manipulador numérico para ver as duplas dos varios concursos"
        '
        'LabelTotal
        '
        Me.LabelTotal.BackColor = System.Drawing.Color.Bisque
        Me.LabelTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.Location = New System.Drawing.Point(135, 190)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(39, 21)
        Me.LabelTotal.TabIndex = 80
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Total de sequências"
        '
        'PanelDuplas
        '
        Me.PanelDuplas.AutoSize = True
        Me.PanelDuplas.BackColor = System.Drawing.Color.Transparent
        Me.PanelDuplas.Location = New System.Drawing.Point(29, 135)
        Me.PanelDuplas.Name = "PanelDuplas"
        Me.PanelDuplas.Size = New System.Drawing.Size(224, 34)
        Me.PanelDuplas.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Sequências"
        '
        'PanelDezenas
        '
        Me.PanelDezenas.AutoSize = True
        Me.PanelDezenas.BackColor = System.Drawing.Color.Transparent
        Me.PanelDezenas.Location = New System.Drawing.Point(29, 63)
        Me.PanelDezenas.Name = "PanelDezenas"
        Me.PanelDezenas.Size = New System.Drawing.Size(224, 32)
        Me.PanelDezenas.TabIndex = 76
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Dezenas"
        '
        'LabelConcurso
        '
        Me.LabelConcurso.BackColor = System.Drawing.Color.Bisque
        Me.LabelConcurso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelConcurso.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConcurso.Location = New System.Drawing.Point(94, 11)
        Me.LabelConcurso.Name = "LabelConcurso"
        Me.LabelConcurso.Size = New System.Drawing.Size(80, 21)
        Me.LabelConcurso.TabIndex = 74
        Me.LabelConcurso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelNudSorteios
        '
        Me.PanelNudSorteios.Controls.Add(Me.NUDsorteios)
        Me.PanelNudSorteios.Controls.Add(Me.LabelSorteios)
        Me.PanelNudSorteios.Location = New System.Drawing.Point(464, 218)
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
        'PanelConsecDuplas
        '
        Me.PanelConsecDuplas.AutoSize = True
        Me.PanelConsecDuplas.Location = New System.Drawing.Point(60, 297)
        Me.PanelConsecDuplas.Name = "PanelConsecDuplas"
        Me.PanelConsecDuplas.Size = New System.Drawing.Size(383, 70)
        Me.PanelConsecDuplas.TabIndex = 48
        '
        'LabelTitolo
        '
        Me.LabelTitolo.AutoSize = True
        Me.LabelTitolo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitolo.Location = New System.Drawing.Point(26, 15)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Size = New System.Drawing.Size(54, 14)
        Me.LabelTitolo.TabIndex = 47
        Me.LabelTitolo.Text = "Concurso"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Duplas de dezenas consecutivas"
        '
        'ExemploDuplas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 477)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelGeralConsecDuplas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploDuplas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo Duplas."
        Me.PanelGeralConsecDuplas.ResumeLayout(False)
        Me.PanelGeralConsecDuplas.PerformLayout()
        Me.PanelNudSorteios.ResumeLayout(False)
        Me.PanelNudSorteios.PerformLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelGeralConsecDuplas As System.Windows.Forms.Panel
    Friend WithEvents PanelConsecDuplas As System.Windows.Forms.Panel
    Friend WithEvents LabelTitolo As System.Windows.Forms.Label
    Friend WithEvents PanelNudSorteios As System.Windows.Forms.Panel
    Friend WithEvents NUDsorteios As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSorteios As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PanelDuplas As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelDezenas As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelConcurso As System.Windows.Forms.Label
    Friend WithEvents LabelTeste As System.Windows.Forms.Label
End Class
