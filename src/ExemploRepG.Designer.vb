<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploRepG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploRepG))
        Me.PanelRepeticoesGruposSx = New System.Windows.Forms.Panel()
        Me.PanelRepeticoesGrupos = New System.Windows.Forms.Panel()
        Me.LabelDescrizioneRepeticoesGrupos = New System.Windows.Forms.Label()
        Me.PanelSorteios = New System.Windows.Forms.Panel()
        Me.LabelData2 = New System.Windows.Forms.Label()
        Me.LabelData = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.LabelSorteios = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.LabelConcursoPrima = New System.Windows.Forms.Label()
        Me.LabelConcursoSorteio = New System.Windows.Forms.Label()
        Me.PanelConcursoSorteio = New System.Windows.Forms.Panel()
        Me.PanelConcursoPrima = New System.Windows.Forms.Panel()
        Me.PanelSorteios.SuspendLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelRepeticoesGruposSx
        '
        Me.PanelRepeticoesGruposSx.AutoSize = True
        Me.PanelRepeticoesGruposSx.Location = New System.Drawing.Point(24, 243)
        Me.PanelRepeticoesGruposSx.Name = "PanelRepeticoesGruposSx"
        Me.PanelRepeticoesGruposSx.Size = New System.Drawing.Size(227, 260)
        Me.PanelRepeticoesGruposSx.TabIndex = 57
        '
        'PanelRepeticoesGrupos
        '
        Me.PanelRepeticoesGrupos.AutoSize = True
        Me.PanelRepeticoesGrupos.Location = New System.Drawing.Point(257, 243)
        Me.PanelRepeticoesGrupos.Name = "PanelRepeticoesGrupos"
        Me.PanelRepeticoesGrupos.Size = New System.Drawing.Size(224, 260)
        Me.PanelRepeticoesGrupos.TabIndex = 56
        '
        'LabelDescrizioneRepeticoesGrupos
        '
        Me.LabelDescrizioneRepeticoesGrupos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescrizioneRepeticoesGrupos.Location = New System.Drawing.Point(9, 181)
        Me.LabelDescrizioneRepeticoesGrupos.Name = "LabelDescrizioneRepeticoesGrupos"
        Me.LabelDescrizioneRepeticoesGrupos.Size = New System.Drawing.Size(759, 42)
        Me.LabelDescrizioneRepeticoesGrupos.TabIndex = 58
        Me.LabelDescrizioneRepeticoesGrupos.Text = "Posicionar o ponteiro do mouse sobre uma caixa com X para a descrição."
        '
        'PanelSorteios
        '
        Me.PanelSorteios.Controls.Add(Me.LabelData2)
        Me.PanelSorteios.Controls.Add(Me.LabelData)
        Me.PanelSorteios.Controls.Add(Me.NUDsorteios)
        Me.PanelSorteios.Controls.Add(Me.LabelSorteios)
        Me.PanelSorteios.Enabled = False
        Me.PanelSorteios.Location = New System.Drawing.Point(541, 243)
        Me.PanelSorteios.Name = "PanelSorteios"
        Me.PanelSorteios.Size = New System.Drawing.Size(216, 64)
        Me.PanelSorteios.TabIndex = 59
        '
        'LabelData2
        '
        Me.LabelData2.BackColor = System.Drawing.Color.White
        Me.LabelData2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelData2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData2.Location = New System.Drawing.Point(12, 28)
        Me.LabelData2.Name = "LabelData2"
        Me.LabelData2.Size = New System.Drawing.Size(109, 23)
        Me.LabelData2.TabIndex = 10
        Me.LabelData2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelData
        '
        Me.LabelData.AutoSize = True
        Me.LabelData.Location = New System.Drawing.Point(9, 13)
        Me.LabelData.Name = "LabelData"
        Me.LabelData.Size = New System.Drawing.Size(30, 13)
        Me.LabelData.TabIndex = 9
        Me.LabelData.Text = "Data"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(127, 29)
        Me.NUDsorteios.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(76, 23)
        Me.NUDsorteios.TabIndex = 7
        Me.NUDsorteios.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelSorteios
        '
        Me.LabelSorteios.AutoSize = True
        Me.LabelSorteios.Location = New System.Drawing.Point(124, 13)
        Me.LabelSorteios.Name = "LabelSorteios"
        Me.LabelSorteios.Size = New System.Drawing.Size(52, 13)
        Me.LabelSorteios.TabIndex = 8
        Me.LabelSorteios.Text = "Concurso"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(683, 12)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 60
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'LabelConcursoPrima
        '
        Me.LabelConcursoPrima.AutoSize = True
        Me.LabelConcursoPrima.Location = New System.Drawing.Point(12, 40)
        Me.LabelConcursoPrima.Name = "LabelConcursoPrima"
        Me.LabelConcursoPrima.Size = New System.Drawing.Size(52, 13)
        Me.LabelConcursoPrima.TabIndex = 62
        Me.LabelConcursoPrima.Text = "Concurso"
        '
        'LabelConcursoSorteio
        '
        Me.LabelConcursoSorteio.AutoSize = True
        Me.LabelConcursoSorteio.Location = New System.Drawing.Point(12, 108)
        Me.LabelConcursoSorteio.Name = "LabelConcursoSorteio"
        Me.LabelConcursoSorteio.Size = New System.Drawing.Size(52, 13)
        Me.LabelConcursoSorteio.TabIndex = 63
        Me.LabelConcursoSorteio.Text = "Concurso"
        '
        'PanelConcursoSorteio
        '
        Me.PanelConcursoSorteio.AutoSize = True
        Me.PanelConcursoSorteio.Location = New System.Drawing.Point(12, 124)
        Me.PanelConcursoSorteio.Name = "PanelConcursoSorteio"
        Me.PanelConcursoSorteio.Size = New System.Drawing.Size(746, 36)
        Me.PanelConcursoSorteio.TabIndex = 64
        '
        'PanelConcursoPrima
        '
        Me.PanelConcursoPrima.AutoSize = True
        Me.PanelConcursoPrima.Location = New System.Drawing.Point(12, 56)
        Me.PanelConcursoPrima.Name = "PanelConcursoPrima"
        Me.PanelConcursoPrima.Size = New System.Drawing.Size(746, 36)
        Me.PanelConcursoPrima.TabIndex = 65
        '
        'ExemploRepG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 534)
        Me.Controls.Add(Me.PanelConcursoPrima)
        Me.Controls.Add(Me.PanelConcursoSorteio)
        Me.Controls.Add(Me.LabelConcursoSorteio)
        Me.Controls.Add(Me.LabelConcursoPrima)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.PanelSorteios)
        Me.Controls.Add(Me.LabelDescrizioneRepeticoesGrupos)
        Me.Controls.Add(Me.PanelRepeticoesGruposSx)
        Me.Controls.Add(Me.PanelRepeticoesGrupos)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploRepG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ExemploRepG"
        Me.PanelSorteios.ResumeLayout(False)
        Me.PanelSorteios.PerformLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelRepeticoesGruposSx As Panel
    Friend WithEvents PanelRepeticoesGrupos As Panel
    Friend WithEvents LabelDescrizioneRepeticoesGrupos As Label
    Friend WithEvents PanelSorteios As Panel
    Friend WithEvents LabelData2 As Label
    Friend WithEvents LabelData As Label
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents LabelSorteios As Label
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents LabelConcursoPrima As Label
    Friend WithEvents LabelConcursoSorteio As Label
    Friend WithEvents PanelConcursoSorteio As Panel
    Friend WithEvents PanelConcursoPrima As Panel
End Class
