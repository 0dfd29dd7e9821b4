<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploDezenasXLinhas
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelDescrizioneDezenasXLinhas = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PbDezenas = New System.Windows.Forms.PictureBox()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelDezenasXLinhas = New System.Windows.Forms.Panel()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 72)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Quantidade de linhas com a mesma quantidade de dezenas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Posicionar " &
    "o mouse sobre uma etiqueta com ""X"" para a descrição."
        '
        'LabelDescrizioneDezenasXLinhas
        '
        Me.LabelDescrizioneDezenasXLinhas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneDezenasXLinhas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneDezenasXLinhas.Location = New System.Drawing.Point(398, 10)
        Me.LabelDescrizioneDezenasXLinhas.Name = "LabelDescrizioneDezenasXLinhas"
        Me.LabelDescrizioneDezenasXLinhas.Size = New System.Drawing.Size(412, 37)
        Me.LabelDescrizioneDezenasXLinhas.TabIndex = 107
        Me.LabelDescrizioneDezenasXLinhas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(735, 416)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 114
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(506, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "Quantidades de linhas"
        '
        'PbDezenas
        '
        Me.PbDezenas.Location = New System.Drawing.Point(15, 112)
        Me.PbDezenas.Name = "PbDezenas"
        Me.PbDezenas.Size = New System.Drawing.Size(231, 171)
        Me.PbDezenas.TabIndex = 112
        Me.PbDezenas.TabStop = False
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(390, 84)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(76, 26)
        Me.NUD.TabIndex = 111
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(387, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "Concurso"
        '
        'PanelDezenasXLinhas
        '
        Me.PanelDezenasXLinhas.AutoSize = True
        Me.PanelDezenasXLinhas.Location = New System.Drawing.Point(280, 157)
        Me.PanelDezenasXLinhas.Name = "PanelDezenasXLinhas"
        Me.PanelDezenasXLinhas.Size = New System.Drawing.Size(473, 109)
        Me.PanelDezenasXLinhas.TabIndex = 109
        '
        'ExemploDezenasXLinhas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(823, 449)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PbDezenas)
        Me.Controls.Add(Me.NUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelDezenasXLinhas)
        Me.Controls.Add(Me.LabelDescrizioneDezenasXLinhas)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploDezenasXLinhas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo Linhas"
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents LabelDescrizioneDezenasXLinhas As Label
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents PbDezenas As PictureBox
    Friend WithEvents NUD As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents PanelDezenasXLinhas As Panel
End Class
