<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploDistancia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploDistancia))
        Me.PbDistancia = New System.Windows.Forms.PictureBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.PanelPuloMassimoDx = New System.Windows.Forms.Panel()
        Me.PanelMaxDistancia = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PbDistancia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPuloMassimoDx.SuspendLayout()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PbDistancia
        '
        Me.PbDistancia.Location = New System.Drawing.Point(37, 48)
        Me.PbDistancia.Name = "PbDistancia"
        Me.PbDistancia.Size = New System.Drawing.Size(797, 68)
        Me.PbDistancia.TabIndex = 0
        Me.PbDistancia.TabStop = False
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(139, 141)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(218, 13)
        Me.Label122.TabIndex = 57
        Me.Label122.Text = "Quantidade de grupos com o mesmo espaço"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(64, 160)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(48, 13)
        Me.Label121.TabIndex = 56
        Me.Label121.Text = "Espaços"
        '
        'PanelPuloMassimoDx
        '
        Me.PanelPuloMassimoDx.AutoSize = True
        Me.PanelPuloMassimoDx.Controls.Add(Me.ButtonFechar)
        Me.PanelPuloMassimoDx.Location = New System.Drawing.Point(135, 160)
        Me.PanelPuloMassimoDx.Name = "PanelPuloMassimoDx"
        Me.PanelPuloMassimoDx.Size = New System.Drawing.Size(725, 343)
        Me.PanelPuloMassimoDx.TabIndex = 55
        '
        'PanelMaxDistancia
        '
        Me.PanelMaxDistancia.AutoSize = True
        Me.PanelMaxDistancia.Location = New System.Drawing.Point(37, 185)
        Me.PanelMaxDistancia.Name = "PanelMaxDistancia"
        Me.PanelMaxDistancia.Size = New System.Drawing.Size(78, 303)
        Me.PanelMaxDistancia.TabIndex = 54
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(711, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Concurso"
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(769, 131)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(65, 23)
        Me.NUD.TabIndex = 59
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LabelDescrizione.ForeColor = System.Drawing.Color.Red
        Me.LabelDescrizione.Location = New System.Drawing.Point(434, 13)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(400, 23)
        Me.LabelDescrizione.TabIndex = 60
        Me.LabelDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(647, 317)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 0
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 13)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Posicionar o mouse sobre uma caixa com ""X"" para a descrição"
        '
        'ExemploDistancia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(872, 515)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.NUD)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.PanelPuloMassimoDx)
        Me.Controls.Add(Me.PanelMaxDistancia)
        Me.Controls.Add(Me.PbDistancia)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploDistancia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo filtro Distância"
        CType(Me.PbDistancia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPuloMassimoDx.ResumeLayout(False)
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PbDistancia As PictureBox
    Friend WithEvents Label122 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents PanelPuloMassimoDx As Panel
    Friend WithEvents PanelMaxDistancia As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents NUD As NumericUpDown
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents LabelDescrizione As Label
    Friend WithEvents Label2 As Label
End Class
