<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploQuadRepMP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploQuadRepMP))
        Me.Label132 = New System.Windows.Forms.Label()
        Me.PanelQuadrantesNumeros = New System.Windows.Forms.Panel()
        Me.LabelConcursoMaior = New System.Windows.Forms.Label()
        Me.PbQuadrantesNumeroMaior = New System.Windows.Forms.PictureBox()
        Me.LabelConcursoMinor = New System.Windows.Forms.Label()
        Me.PbQuadrantesNumeroMinor = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PanelQuadrantesFiltro = New System.Windows.Forms.Panel()
        Me.PanelConcursosQuadrantes_Q = New System.Windows.Forms.Panel()
        Me.NudConcursoQuadrantes_Q = New System.Windows.Forms.NumericUpDown()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.LabelDescrizioneQuadrantes_Repeticoes = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PbQuadrantesNumeroMaior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbQuadrantesNumeroMinor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelConcursosQuadrantes_Q.SuspendLayout()
        CType(Me.NudConcursoQuadrantes_Q, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(57, 225)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(187, 13)
        Me.Label132.TabIndex = 98
        Me.Label132.Text = "Tabela quadrantes de quatro dezenas"
        '
        'PanelQuadrantesNumeros
        '
        Me.PanelQuadrantesNumeros.AutoSize = True
        Me.PanelQuadrantesNumeros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelQuadrantesNumeros.Location = New System.Drawing.Point(57, 244)
        Me.PanelQuadrantesNumeros.Name = "PanelQuadrantesNumeros"
        Me.PanelQuadrantesNumeros.Size = New System.Drawing.Size(215, 202)
        Me.PanelQuadrantesNumeros.TabIndex = 97
        '
        'LabelConcursoMaior
        '
        Me.LabelConcursoMaior.BackColor = System.Drawing.Color.LightSalmon
        Me.LabelConcursoMaior.Location = New System.Drawing.Point(724, 171)
        Me.LabelConcursoMaior.Name = "LabelConcursoMaior"
        Me.LabelConcursoMaior.Size = New System.Drawing.Size(136, 25)
        Me.LabelConcursoMaior.TabIndex = 100
        Me.LabelConcursoMaior.Text = "Concurso 1000"
        Me.LabelConcursoMaior.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PbQuadrantesNumeroMaior
        '
        Me.PbQuadrantesNumeroMaior.Location = New System.Drawing.Point(724, 202)
        Me.PbQuadrantesNumeroMaior.Name = "PbQuadrantesNumeroMaior"
        Me.PbQuadrantesNumeroMaior.Size = New System.Drawing.Size(136, 300)
        Me.PbQuadrantesNumeroMaior.TabIndex = 99
        Me.PbQuadrantesNumeroMaior.TabStop = False
        '
        'LabelConcursoMinor
        '
        Me.LabelConcursoMinor.BackColor = System.Drawing.Color.PaleGreen
        Me.LabelConcursoMinor.Location = New System.Drawing.Point(519, 171)
        Me.LabelConcursoMinor.Name = "LabelConcursoMinor"
        Me.LabelConcursoMinor.Size = New System.Drawing.Size(136, 25)
        Me.LabelConcursoMinor.TabIndex = 102
        Me.LabelConcursoMinor.Text = "Concurso 1000"
        Me.LabelConcursoMinor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PbQuadrantesNumeroMinor
        '
        Me.PbQuadrantesNumeroMinor.Location = New System.Drawing.Point(519, 202)
        Me.PbQuadrantesNumeroMinor.Name = "PbQuadrantesNumeroMinor"
        Me.PbQuadrantesNumeroMinor.Size = New System.Drawing.Size(136, 300)
        Me.PbQuadrantesNumeroMinor.TabIndex = 101
        Me.PbQuadrantesNumeroMinor.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(33, 489)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(133, 13)
        Me.Label32.TabIndex = 104
        Me.Label32.Text = "Quantidade de quadrantes"
        '
        'PanelQuadrantesFiltro
        '
        Me.PanelQuadrantesFiltro.AutoSize = True
        Me.PanelQuadrantesFiltro.Location = New System.Drawing.Point(36, 508)
        Me.PanelQuadrantesFiltro.Name = "PanelQuadrantesFiltro"
        Me.PanelQuadrantesFiltro.Size = New System.Drawing.Size(525, 50)
        Me.PanelQuadrantesFiltro.TabIndex = 103
        '
        'PanelConcursosQuadrantes_Q
        '
        Me.PanelConcursosQuadrantes_Q.Controls.Add(Me.NudConcursoQuadrantes_Q)
        Me.PanelConcursosQuadrantes_Q.Controls.Add(Me.Label130)
        Me.PanelConcursosQuadrantes_Q.Location = New System.Drawing.Point(317, 244)
        Me.PanelConcursosQuadrantes_Q.Name = "PanelConcursosQuadrantes_Q"
        Me.PanelConcursosQuadrantes_Q.Size = New System.Drawing.Size(146, 32)
        Me.PanelConcursosQuadrantes_Q.TabIndex = 105
        '
        'NudConcursoQuadrantes_Q
        '
        Me.NudConcursoQuadrantes_Q.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudConcursoQuadrantes_Q.Location = New System.Drawing.Point(61, 4)
        Me.NudConcursoQuadrantes_Q.Name = "NudConcursoQuadrantes_Q"
        Me.NudConcursoQuadrantes_Q.Size = New System.Drawing.Size(73, 23)
        Me.NudConcursoQuadrantes_Q.TabIndex = 1
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(3, 8)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(52, 13)
        Me.Label130.TabIndex = 0
        Me.Label130.Text = "Concurso"
        '
        'LabelDescrizioneQuadrantes_Repeticoes
        '
        Me.LabelDescrizioneQuadrantes_Repeticoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizioneQuadrantes_Repeticoes.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizioneQuadrantes_Repeticoes.Location = New System.Drawing.Point(491, 9)
        Me.LabelDescrizioneQuadrantes_Repeticoes.Name = "LabelDescrizioneQuadrantes_Repeticoes"
        Me.LabelDescrizioneQuadrantes_Repeticoes.Size = New System.Drawing.Size(385, 23)
        Me.LabelDescrizioneQuadrantes_Repeticoes.TabIndex = 106
        Me.LabelDescrizioneQuadrantes_Repeticoes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(785, 535)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 107
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(874, 107)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(279, 13)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Repetições de quadrantes na mesma posição no volante."
        '
        'ExemploQuadRepMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(890, 592)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.LabelDescrizioneQuadrantes_Repeticoes)
        Me.Controls.Add(Me.PanelConcursosQuadrantes_Q)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.PanelQuadrantesFiltro)
        Me.Controls.Add(Me.LabelConcursoMinor)
        Me.Controls.Add(Me.PbQuadrantesNumeroMinor)
        Me.Controls.Add(Me.LabelConcursoMaior)
        Me.Controls.Add(Me.PbQuadrantesNumeroMaior)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.PanelQuadrantesNumeros)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploQuadRepMP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo repetições de quadrantes"
        CType(Me.PbQuadrantesNumeroMaior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbQuadrantesNumeroMinor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelConcursosQuadrantes_Q.ResumeLayout(False)
        Me.PanelConcursosQuadrantes_Q.PerformLayout()
        CType(Me.NudConcursoQuadrantes_Q, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents PanelQuadrantesNumeros As System.Windows.Forms.Panel
    Friend WithEvents LabelConcursoMaior As System.Windows.Forms.Label
    Friend WithEvents PbQuadrantesNumeroMaior As System.Windows.Forms.PictureBox
    Friend WithEvents LabelConcursoMinor As System.Windows.Forms.Label
    Friend WithEvents PbQuadrantesNumeroMinor As System.Windows.Forms.PictureBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PanelQuadrantesFiltro As System.Windows.Forms.Panel
    Friend WithEvents PanelConcursosQuadrantes_Q As System.Windows.Forms.Panel
    Friend WithEvents NudConcursoQuadrantes_Q As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents LabelDescrizioneQuadrantes_Repeticoes As System.Windows.Forms.Label
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
