<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploPulosInternosColunas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploPulosInternosColunas))
        Me.PanelPulosInternosColunas = New System.Windows.Forms.Panel()
        Me.PanelPulosInternosColunasTotais = New System.Windows.Forms.Panel()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelDescrizionePulosInternosColunas = New System.Windows.Forms.Label()
        Me.PbDezenas = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPulosInternosColunas
        '
        Me.PanelPulosInternosColunas.AutoSize = True
        Me.PanelPulosInternosColunas.Location = New System.Drawing.Point(291, 165)
        Me.PanelPulosInternosColunas.Name = "PanelPulosInternosColunas"
        Me.PanelPulosInternosColunas.Size = New System.Drawing.Size(473, 109)
        Me.PanelPulosInternosColunas.TabIndex = 0
        '
        'PanelPulosInternosColunasTotais
        '
        Me.PanelPulosInternosColunasTotais.AutoSize = True
        Me.PanelPulosInternosColunasTotais.Location = New System.Drawing.Point(291, 309)
        Me.PanelPulosInternosColunasTotais.Name = "PanelPulosInternosColunasTotais"
        Me.PanelPulosInternosColunasTotais.Size = New System.Drawing.Size(519, 61)
        Me.PanelPulosInternosColunasTotais.TabIndex = 1
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(401, 92)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(76, 26)
        Me.NUD.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(398, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Concurso"
        '
        'LabelDescrizionePulosInternosColunas
        '
        Me.LabelDescrizionePulosInternosColunas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosInternosColunas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosInternosColunas.Location = New System.Drawing.Point(398, 9)
        Me.LabelDescrizionePulosInternosColunas.Name = "LabelDescrizionePulosInternosColunas"
        Me.LabelDescrizionePulosInternosColunas.Size = New System.Drawing.Size(412, 37)
        Me.LabelDescrizionePulosInternosColunas.TabIndex = 93
        Me.LabelDescrizionePulosInternosColunas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbDezenas
        '
        Me.PbDezenas.Location = New System.Drawing.Point(26, 120)
        Me.PbDezenas.Name = "PbDezenas"
        Me.PbDezenas.Size = New System.Drawing.Size(231, 171)
        Me.PbDezenas.TabIndex = 94
        Me.PbDezenas.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 80)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(288, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "Pulos internos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(288, 293)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 97
        Me.Label4.Text = "Pulos internos - Totais"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(746, 424)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 98
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(518, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 13)
        Me.Label5.TabIndex = 99
        Me.Label5.Text = "Quantidade de colunas"
        '
        'ExemploPulosInternosColunas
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
        Me.Controls.Add(Me.LabelDescrizionePulosInternosColunas)
        Me.Controls.Add(Me.NUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelPulosInternosColunasTotais)
        Me.Controls.Add(Me.PanelPulosInternosColunas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploPulosInternosColunas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo Pulos Internos nas Colunas"
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelPulosInternosColunas As Panel
    Friend WithEvents PanelPulosInternosColunasTotais As Panel
    Friend WithEvents NUD As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelDescrizionePulosInternosColunas As Label
    Friend WithEvents PbDezenas As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Label5 As Label
End Class
