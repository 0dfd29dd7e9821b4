<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploMaisFiltrosSequencias
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelSorteios = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.LabelConcurso = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelDezenas = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelSequencias = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.PanelConsecSequencias = New System.Windows.Forms.Panel()
        Me.ButtonSair = New System.Windows.Forms.Button()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(330, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sequências: dezenas vizinhas do grupo sorteadas juntas no concurso."
        '
        'LabelSorteios
        '
        Me.LabelSorteios.AutoSize = True
        Me.LabelSorteios.Location = New System.Drawing.Point(12, 40)
        Me.LabelSorteios.Name = "LabelSorteios"
        Me.LabelSorteios.Size = New System.Drawing.Size(52, 13)
        Me.LabelSorteios.TabIndex = 1
        Me.LabelSorteios.Text = "Concurso"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(84, 36)
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(76, 23)
        Me.NUDsorteios.TabIndex = 2
        '
        'LabelConcurso
        '
        Me.LabelConcurso.BackColor = System.Drawing.Color.Bisque
        Me.LabelConcurso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelConcurso.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConcurso.Location = New System.Drawing.Point(170, 37)
        Me.LabelConcurso.Name = "LabelConcurso"
        Me.LabelConcurso.Size = New System.Drawing.Size(80, 21)
        Me.LabelConcurso.TabIndex = 3
        Me.LabelConcurso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Dezenas do grupo (em cor as sorteadas no concurso)"
        '
        'PanelDezenas
        '
        Me.PanelDezenas.Location = New System.Drawing.Point(12, 88)
        Me.PanelDezenas.Name = "PanelDezenas"
        Me.PanelDezenas.Size = New System.Drawing.Size(805, 32)
        Me.PanelDezenas.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Sequências"
        '
        'LabelSequencias
        '
        Me.LabelSequencias.BackColor = System.Drawing.Color.PaleGreen
        Me.LabelSequencias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSequencias.Location = New System.Drawing.Point(12, 148)
        Me.LabelSequencias.Name = "LabelSequencias"
        Me.LabelSequencias.Size = New System.Drawing.Size(805, 40)
        Me.LabelSequencias.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Total de sequências"
        '
        'LabelTotal
        '
        Me.LabelTotal.BackColor = System.Drawing.Color.Bisque
        Me.LabelTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotal.Location = New System.Drawing.Point(125, 198)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(39, 21)
        Me.LabelTotal.TabIndex = 9
        Me.LabelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelConsecSequencias
        '
        Me.PanelConsecSequencias.Location = New System.Drawing.Point(12, 232)
        Me.PanelConsecSequencias.Name = "PanelConsecSequencias"
        Me.PanelConsecSequencias.Size = New System.Drawing.Size(400, 56)
        Me.PanelConsecSequencias.TabIndex = 10
        '
        'ButtonSair
        '
        Me.ButtonSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSair.Location = New System.Drawing.Point(742, 296)
        Me.ButtonSair.Name = "ButtonSair"
        Me.ButtonSair.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSair.TabIndex = 11
        Me.ButtonSair.Text = "Sair"
        Me.ButtonSair.UseVisualStyleBackColor = True
        '
        'ExemploMaisFiltrosSequencias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSair
        Me.ClientSize = New System.Drawing.Size(829, 331)
        Me.Controls.Add(Me.ButtonSair)
        Me.Controls.Add(Me.PanelConsecSequencias)
        Me.Controls.Add(Me.LabelTotal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelSequencias)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PanelDezenas)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelConcurso)
        Me.Controls.Add(Me.NUDsorteios)
        Me.Controls.Add(Me.LabelSorteios)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploMaisFiltrosSequencias"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo sequências do grupo"
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelSorteios As System.Windows.Forms.Label
    Friend WithEvents NUDsorteios As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelConcurso As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelDezenas As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelSequencias As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents PanelConsecSequencias As System.Windows.Forms.Panel
    Friend WithEvents ButtonSair As System.Windows.Forms.Button
End Class
