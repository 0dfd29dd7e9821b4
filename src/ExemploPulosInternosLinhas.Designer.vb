<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploPulosInternosLinhas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploPulosInternosLinhas))
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PbDezenas = New System.Windows.Forms.PictureBox()
        Me.LabelDescrizionePulosInternosLinhas = New System.Windows.Forms.Label()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelPulosInternosLinhasTotais = New System.Windows.Forms.Panel()
        Me.PanelPulosInternosLinhas = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(746, 425)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 108
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(288, 294)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "Pulos internos - Totais"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(288, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Pulos internos"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 80)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'PbDezenas
        '
        Me.PbDezenas.Location = New System.Drawing.Point(26, 121)
        Me.PbDezenas.Name = "PbDezenas"
        Me.PbDezenas.Size = New System.Drawing.Size(231, 171)
        Me.PbDezenas.TabIndex = 104
        Me.PbDezenas.TabStop = False
        '
        'LabelDescrizionePulosInternosLinhas
        '
        Me.LabelDescrizionePulosInternosLinhas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosInternosLinhas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosInternosLinhas.Location = New System.Drawing.Point(398, 10)
        Me.LabelDescrizionePulosInternosLinhas.Name = "LabelDescrizionePulosInternosLinhas"
        Me.LabelDescrizionePulosInternosLinhas.Size = New System.Drawing.Size(412, 37)
        Me.LabelDescrizionePulosInternosLinhas.TabIndex = 103
        Me.LabelDescrizionePulosInternosLinhas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(401, 93)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(76, 26)
        Me.NUD.TabIndex = 102
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(398, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Concurso"
        '
        'PanelPulosInternosLinhasTotais
        '
        Me.PanelPulosInternosLinhasTotais.AutoSize = True
        Me.PanelPulosInternosLinhasTotais.Location = New System.Drawing.Point(291, 310)
        Me.PanelPulosInternosLinhasTotais.Name = "PanelPulosInternosLinhasTotais"
        Me.PanelPulosInternosLinhasTotais.Size = New System.Drawing.Size(519, 61)
        Me.PanelPulosInternosLinhasTotais.TabIndex = 100
        '
        'PanelPulosInternosLinhas
        '
        Me.PanelPulosInternosLinhas.AutoSize = True
        Me.PanelPulosInternosLinhas.Location = New System.Drawing.Point(291, 166)
        Me.PanelPulosInternosLinhas.Name = "PanelPulosInternosLinhas"
        Me.PanelPulosInternosLinhas.Size = New System.Drawing.Size(473, 109)
        Me.PanelPulosInternosLinhas.TabIndex = 99
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(517, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "Quantidade de linhas"
        '
        'ExemploPulosInternosLinhas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(833, 459)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PbDezenas)
        Me.Controls.Add(Me.LabelDescrizionePulosInternosLinhas)
        Me.Controls.Add(Me.NUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelPulosInternosLinhasTotais)
        Me.Controls.Add(Me.PanelPulosInternosLinhas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploPulosInternosLinhas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo Pulos Internos nas Linhas"
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PbDezenas As PictureBox
    Friend WithEvents LabelDescrizionePulosInternosLinhas As Label
    Friend WithEvents NUD As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents PanelPulosInternosLinhasTotais As Panel
    Friend WithEvents PanelPulosInternosLinhas As Panel
    Friend WithEvents Label5 As Label
End Class
