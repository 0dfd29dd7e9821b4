<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploDezenasXColunas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploDezenasXColunas))
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PbDezenas = New System.Windows.Forms.PictureBox()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelDezenasXColunas = New System.Windows.Forms.Panel()
        Me.LabelDescrizioneDezenasXColunas = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(735, 416)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 122
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(506, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "Quantidades de linhas"
        '
        'PbDezenas
        '
        Me.PbDezenas.Location = New System.Drawing.Point(15, 112)
        Me.PbDezenas.Name = "PbDezenas"
        Me.PbDezenas.Size = New System.Drawing.Size(231, 171)
        Me.PbDezenas.TabIndex = 120
        Me.PbDezenas.TabStop = False
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(390, 84)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(76, 26)
        Me.NUD.TabIndex = 119
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(387, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Concurso"
        '
        'PanelDezenasXColunas
        '
        Me.PanelDezenasXColunas.AutoSize = True
        Me.PanelDezenasXColunas.Location = New System.Drawing.Point(280, 157)
        Me.PanelDezenasXColunas.Name = "PanelDezenasXColunas"
        Me.PanelDezenasXColunas.Size = New System.Drawing.Size(473, 109)
        Me.PanelDezenasXColunas.TabIndex = 117
        '
        'LabelDescrizioneDezenasXColunas
        '
        Me.LabelDescrizioneDezenasXColunas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneDezenasXColunas.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneDezenasXColunas.Location = New System.Drawing.Point(398, 10)
        Me.LabelDescrizioneDezenasXColunas.Name = "LabelDescrizioneDezenasXColunas"
        Me.LabelDescrizioneDezenasXColunas.Size = New System.Drawing.Size(412, 37)
        Me.LabelDescrizioneDezenasXColunas.TabIndex = 116
        Me.LabelDescrizioneDezenasXColunas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 72)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Quantidade de colunas com a mesma quantidade de dezenas." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Posicionar o mo" &
    "use sobre uma etiqueta com ""X"" para a descrição."
        '
        'ExemploDezenasXColunas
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
        Me.Controls.Add(Me.PanelDezenasXColunas)
        Me.Controls.Add(Me.LabelDescrizioneDezenasXColunas)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploDezenasXColunas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo Colunas"
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents PbDezenas As PictureBox
    Friend WithEvents NUD As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents PanelDezenasXColunas As Panel
    Friend WithEvents LabelDescrizioneDezenasXColunas As Label
    Friend WithEvents Label1 As Label
End Class
