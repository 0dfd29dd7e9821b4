<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploPulo3x5
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploPulo3x5))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PbSorteios = New System.Windows.Forms.PictureBox()
        Me.PanelPulo3x5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.PanelPulo3x5Totais = New System.Windows.Forms.Panel()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Posicionar o mouse sobre uma caixa com ""X"" para a descrição"
        '
        'PbSorteios
        '
        Me.PbSorteios.Location = New System.Drawing.Point(15, 51)
        Me.PbSorteios.Name = "PbSorteios"
        Me.PbSorteios.Size = New System.Drawing.Size(857, 90)
        Me.PbSorteios.TabIndex = 1
        Me.PbSorteios.TabStop = False
        '
        'PanelPulo3x5
        '
        Me.PanelPulo3x5.AutoSize = True
        Me.PanelPulo3x5.Location = New System.Drawing.Point(12, 167)
        Me.PanelPulo3x5.Name = "PanelPulo3x5"
        Me.PanelPulo3x5.Size = New System.Drawing.Size(200, 135)
        Me.PanelPulo3x5.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(793, 175)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Concurso"
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(796, 191)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(76, 26)
        Me.NUD.TabIndex = 4
        '
        'PanelPulo3x5Totais
        '
        Me.PanelPulo3x5Totais.AutoSize = True
        Me.PanelPulo3x5Totais.Location = New System.Drawing.Point(57, 353)
        Me.PanelPulo3x5Totais.Name = "PanelPulo3x5Totais"
        Me.PanelPulo3x5Totais.Size = New System.Drawing.Size(200, 58)
        Me.PanelPulo3x5Totais.TabIndex = 6
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(797, 446)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 7
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LabelDescrizione.ForeColor = System.Drawing.Color.Red
        Me.LabelDescrizione.Location = New System.Drawing.Point(360, 4)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(400, 23)
        Me.LabelDescrizione.TabIndex = 61
        Me.LabelDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(54, 337)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "Espaços totais"
        '
        'ExemploPulo3x5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(896, 481)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.PanelPulo3x5Totais)
        Me.Controls.Add(Me.NUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PanelPulo3x5)
        Me.Controls.Add(Me.PbSorteios)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploPulo3x5"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo pulos 3x5"
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PbSorteios As System.Windows.Forms.PictureBox
    Friend WithEvents PanelPulo3x5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUD As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelPulo3x5Totais As System.Windows.Forms.Panel
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents LabelDescrizione As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
