<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MaisFiltrosForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaisFiltrosForm))
        Me.PanelGeral = New System.Windows.Forms.Panel()
        Me.GroupBoxSomas = New System.Windows.Forms.GroupBox()
        Me.PbFrecciaSomas = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.LLLimparSomas = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxSequencias = New System.Windows.Forms.GroupBox()
        Me.LLexemploSequencias = New System.Windows.Forms.LinkLabel()
        Me.LLLimparSequencias = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxRepeticoes = New System.Windows.Forms.GroupBox()
        Me.NudSorteioDeReferencia = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LLLimparRepeticoes = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxPari = New System.Windows.Forms.GroupBox()
        Me.LLLimparPari = New System.Windows.Forms.LinkLabel()
        Me.PanelDezenas = New System.Windows.Forms.Panel()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelDezenas = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.ButtonExcluirUno = New System.Windows.Forms.Button()
        Me.ButtonExcluirTodos = New System.Windows.Forms.Button()
        Me.PanelGeral.SuspendLayout()
        Me.GroupBoxSomas.SuspendLayout()
        CType(Me.PbFrecciaSomas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.GroupBoxSequencias.SuspendLayout()
        Me.GroupBoxRepeticoes.SuspendLayout()
        CType(Me.NudSorteioDeReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPari.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelGeral
        '
        Me.PanelGeral.AutoScroll = True
        Me.PanelGeral.BackColor = System.Drawing.Color.White
        Me.PanelGeral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelGeral.Controls.Add(Me.GroupBoxSomas)
        Me.PanelGeral.Controls.Add(Me.GroupBoxSequencias)
        Me.PanelGeral.Controls.Add(Me.GroupBoxRepeticoes)
        Me.PanelGeral.Controls.Add(Me.GroupBoxPari)
        Me.PanelGeral.Location = New System.Drawing.Point(12, 130)
        Me.PanelGeral.Name = "PanelGeral"
        Me.PanelGeral.Size = New System.Drawing.Size(884, 378)
        Me.PanelGeral.TabIndex = 0
        '
        'GroupBoxSomas
        '
        Me.GroupBoxSomas.AutoSize = True
        Me.GroupBoxSomas.Controls.Add(Me.PbFrecciaSomas)
        Me.GroupBoxSomas.Controls.Add(Me.Panel5)
        Me.GroupBoxSomas.Controls.Add(Me.LLLimparSomas)
        Me.GroupBoxSomas.Location = New System.Drawing.Point(13, 331)
        Me.GroupBoxSomas.Name = "GroupBoxSomas"
        Me.GroupBoxSomas.Size = New System.Drawing.Size(836, 100)
        Me.GroupBoxSomas.TabIndex = 3
        Me.GroupBoxSomas.TabStop = False
        Me.GroupBoxSomas.Text = "Somas"
        '
        'PbFrecciaSomas
        '
        Me.PbFrecciaSomas.Image = My.Resources.Resources.freccia
        Me.PbFrecciaSomas.Location = New System.Drawing.Point(405, 59)
        Me.PbFrecciaSomas.Name = "PbFrecciaSomas"
        Me.PbFrecciaSomas.Size = New System.Drawing.Size(16, 10)
        Me.PbFrecciaSomas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbFrecciaSomas.TabIndex = 58
        Me.PbFrecciaSomas.TabStop = False
        Me.PbFrecciaSomas.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label72)
        Me.Panel5.Controls.Add(Me.Label73)
        Me.Panel5.Controls.Add(Me.Label74)
        Me.Panel5.Location = New System.Drawing.Point(68, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(322, 50)
        Me.Panel5.TabIndex = 57
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(3, 2)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(301, 13)
        Me.Label72.TabIndex = 51
        Me.Label72.Text = "Click simples para selecionar ou desselecionar a dezena inicial"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(3, 33)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(293, 13)
        Me.Label73.TabIndex = 53
        Me.Label73.Text = "Control + click para selecionar ou desselecionar uma dezena"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(3, 18)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(300, 13)
        Me.Label74.TabIndex = 52
        Me.Label74.Text = "Shift + click para selecionar o ponto final da gama de dezenas"
        '
        'LLLimparSomas
        '
        Me.LLLimparSomas.AutoSize = True
        Me.LLLimparSomas.Location = New System.Drawing.Point(792, 16)
        Me.LLLimparSomas.Name = "LLLimparSomas"
        Me.LLLimparSomas.Size = New System.Drawing.Size(38, 13)
        Me.LLLimparSomas.TabIndex = 1
        Me.LLLimparSomas.TabStop = True
        Me.LLLimparSomas.Text = "Limpar"
        '
        'GroupBoxSequencias
        '
        Me.GroupBoxSequencias.Controls.Add(Me.LLexemploSequencias)
        Me.GroupBoxSequencias.Controls.Add(Me.LLLimparSequencias)
        Me.GroupBoxSequencias.Location = New System.Drawing.Point(13, 225)
        Me.GroupBoxSequencias.Name = "GroupBoxSequencias"
        Me.GroupBoxSequencias.Size = New System.Drawing.Size(836, 100)
        Me.GroupBoxSequencias.TabIndex = 2
        Me.GroupBoxSequencias.TabStop = False
        Me.GroupBoxSequencias.Text = "Sequências"
        '
        'LLexemploSequencias
        '
        Me.LLexemploSequencias.AutoSize = True
        Me.LLexemploSequencias.Enabled = False
        Me.LLexemploSequencias.Location = New System.Drawing.Point(783, 40)
        Me.LLexemploSequencias.Name = "LLexemploSequencias"
        Me.LLexemploSequencias.Size = New System.Drawing.Size(47, 13)
        Me.LLexemploSequencias.TabIndex = 2
        Me.LLexemploSequencias.TabStop = True
        Me.LLexemploSequencias.Text = "Exemplo"
        '
        'LLLimparSequencias
        '
        Me.LLLimparSequencias.AutoSize = True
        Me.LLLimparSequencias.Location = New System.Drawing.Point(792, 16)
        Me.LLLimparSequencias.Name = "LLLimparSequencias"
        Me.LLLimparSequencias.Size = New System.Drawing.Size(38, 13)
        Me.LLLimparSequencias.TabIndex = 1
        Me.LLLimparSequencias.TabStop = True
        Me.LLLimparSequencias.Text = "Limpar"
        '
        'GroupBoxRepeticoes
        '
        Me.GroupBoxRepeticoes.Controls.Add(Me.NudSorteioDeReferencia)
        Me.GroupBoxRepeticoes.Controls.Add(Me.Label1)
        Me.GroupBoxRepeticoes.Controls.Add(Me.LLLimparRepeticoes)
        Me.GroupBoxRepeticoes.Location = New System.Drawing.Point(13, 119)
        Me.GroupBoxRepeticoes.Name = "GroupBoxRepeticoes"
        Me.GroupBoxRepeticoes.Size = New System.Drawing.Size(836, 100)
        Me.GroupBoxRepeticoes.TabIndex = 1
        Me.GroupBoxRepeticoes.TabStop = False
        Me.GroupBoxRepeticoes.Text = "Repetições de dezenas em comparação com o último concurso ou com um concurso de r" &
    "eferência"
        '
        'NudSorteioDeReferencia
        '
        Me.NudSorteioDeReferencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudSorteioDeReferencia.Location = New System.Drawing.Point(674, 36)
        Me.NudSorteioDeReferencia.Name = "NudSorteioDeReferencia"
        Me.NudSorteioDeReferencia.Size = New System.Drawing.Size(80, 23)
        Me.NudSorteioDeReferencia.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(637, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Concurso de referência"
        '
        'LLLimparRepeticoes
        '
        Me.LLLimparRepeticoes.AutoSize = True
        Me.LLLimparRepeticoes.Location = New System.Drawing.Point(792, 16)
        Me.LLLimparRepeticoes.Name = "LLLimparRepeticoes"
        Me.LLLimparRepeticoes.Size = New System.Drawing.Size(38, 13)
        Me.LLLimparRepeticoes.TabIndex = 1
        Me.LLLimparRepeticoes.TabStop = True
        Me.LLLimparRepeticoes.Text = "Limpar"
        '
        'GroupBoxPari
        '
        Me.GroupBoxPari.Controls.Add(Me.LLLimparPari)
        Me.GroupBoxPari.Location = New System.Drawing.Point(13, 13)
        Me.GroupBoxPari.Name = "GroupBoxPari"
        Me.GroupBoxPari.Size = New System.Drawing.Size(836, 100)
        Me.GroupBoxPari.TabIndex = 0
        Me.GroupBoxPari.TabStop = False
        Me.GroupBoxPari.Text = "Pares/Ímpares - Selecionar as dezenas pares"
        '
        'LLLimparPari
        '
        Me.LLLimparPari.AutoSize = True
        Me.LLLimparPari.Location = New System.Drawing.Point(792, 16)
        Me.LLLimparPari.Name = "LLLimparPari"
        Me.LLLimparPari.Size = New System.Drawing.Size(38, 13)
        Me.LLLimparPari.TabIndex = 0
        Me.LLLimparPari.TabStop = True
        Me.LLLimparPari.Text = "Limpar"
        '
        'PanelDezenas
        '
        Me.PanelDezenas.Location = New System.Drawing.Point(15, 74)
        Me.PanelDezenas.Name = "PanelDezenas"
        Me.PanelDezenas.Size = New System.Drawing.Size(836, 37)
        Me.PanelDezenas.TabIndex = 1
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(813, 42)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 2
        Me.ButtonOk.Text = "Confirmar"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(813, 12)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "Sair"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'LabelDezenas
        '
        Me.LabelDezenas.AutoSize = True
        Me.LabelDezenas.Location = New System.Drawing.Point(12, 58)
        Me.LabelDezenas.Name = "LabelDezenas"
        Me.LabelDezenas.Size = New System.Drawing.Size(49, 13)
        Me.LabelDezenas.TabIndex = 4
        Me.LabelDezenas.Text = "Dezenas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(361, 14)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Filtros relativos apenas para as dezenas selecionadas do grupo."
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.ForeColor = System.Drawing.Color.Red
        Me.LabelDescrizione.Location = New System.Drawing.Point(12, 114)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(548, 13)
        Me.LabelDescrizione.TabIndex = 6
        Me.LabelDescrizione.Text = "LabelDescrizione"
        '
        'ButtonExcluirUno
        '
        Me.ButtonExcluirUno.Location = New System.Drawing.Point(562, 12)
        Me.ButtonExcluirUno.Name = "ButtonExcluirUno"
        Me.ButtonExcluirUno.Size = New System.Drawing.Size(219, 23)
        Me.ButtonExcluirUno.TabIndex = 7
        Me.ButtonExcluirUno.Text = "Excluir todos os filtros do grupo"
        Me.ButtonExcluirUno.UseVisualStyleBackColor = True
        '
        'ButtonExcluirTodos
        '
        Me.ButtonExcluirTodos.Location = New System.Drawing.Point(562, 42)
        Me.ButtonExcluirTodos.Name = "ButtonExcluirTodos"
        Me.ButtonExcluirTodos.Size = New System.Drawing.Size(219, 23)
        Me.ButtonExcluirTodos.TabIndex = 8
        Me.ButtonExcluirTodos.Text = "Excluir todos os filtros de todos os grupos"
        Me.ButtonExcluirTodos.UseVisualStyleBackColor = True
        '
        'MaisFiltrosForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 520)
        Me.Controls.Add(Me.ButtonExcluirTodos)
        Me.Controls.Add(Me.ButtonExcluirUno)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelDezenas)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.PanelDezenas)
        Me.Controls.Add(Me.PanelGeral)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MaisFiltrosForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MaisFiltrosForm"
        Me.PanelGeral.ResumeLayout(False)
        Me.PanelGeral.PerformLayout()
        Me.GroupBoxSomas.ResumeLayout(False)
        Me.GroupBoxSomas.PerformLayout()
        CType(Me.PbFrecciaSomas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBoxSequencias.ResumeLayout(False)
        Me.GroupBoxSequencias.PerformLayout()
        Me.GroupBoxRepeticoes.ResumeLayout(False)
        Me.GroupBoxRepeticoes.PerformLayout()
        CType(Me.NudSorteioDeReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPari.ResumeLayout(False)
        Me.GroupBoxPari.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelGeral As Panel
    Friend WithEvents GroupBoxPari As GroupBox
    Friend WithEvents GroupBoxRepeticoes As GroupBox
    Friend WithEvents GroupBoxSomas As GroupBox
    Friend WithEvents GroupBoxSequencias As GroupBox
    Friend WithEvents LLLimparSomas As LinkLabel
    Friend WithEvents LLLimparSequencias As LinkLabel
    Friend WithEvents LLLimparRepeticoes As LinkLabel
    Friend WithEvents LLLimparPari As LinkLabel
    Friend WithEvents PanelDezenas As Panel
    Friend WithEvents ButtonOk As Button
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents LabelDezenas As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LabelDescrizione As Label
    Friend WithEvents LLexemploSequencias As LinkLabel
    Friend WithEvents PbFrecciaSomas As PictureBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents ButtonExcluirUno As Button
    Friend WithEvents ButtonExcluirTodos As Button
    Friend WithEvents NudSorteioDeReferencia As NumericUpDown
    Friend WithEvents Label1 As Label
End Class
