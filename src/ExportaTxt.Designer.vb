<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportaTxt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportaTxt))
        Me.RbHifen = New System.Windows.Forms.RadioButton()
        Me.RbVirgula = New System.Windows.Forms.RadioButton()
        Me.RbPontoVirgula = New System.Windows.Forms.RadioButton()
        Me.RbEspaco = New System.Windows.Forms.RadioButton()
        Me.RbTabulacao = New System.Windows.Forms.RadioButton()
        Me.RbOutroCaracter = New System.Windows.Forms.RadioButton()
        Me.TextBoxCaracter = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxPath = New System.Windows.Forms.TextBox()
        Me.ButtonAbrir = New System.Windows.Forms.Button()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.SaveFileDialogTxt = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RbHifen
        '
        Me.RbHifen.AutoSize = True
        Me.RbHifen.Location = New System.Drawing.Point(146, 57)
        Me.RbHifen.Name = "RbHifen"
        Me.RbHifen.Size = New System.Drawing.Size(52, 17)
        Me.RbHifen.TabIndex = 0
        Me.RbHifen.Text = "Hífen"
        Me.RbHifen.UseVisualStyleBackColor = True
        '
        'RbVirgula
        '
        Me.RbVirgula.AutoSize = True
        Me.RbVirgula.Location = New System.Drawing.Point(15, 57)
        Me.RbVirgula.Name = "RbVirgula"
        Me.RbVirgula.Size = New System.Drawing.Size(59, 17)
        Me.RbVirgula.TabIndex = 1
        Me.RbVirgula.Text = "Vírgula"
        Me.RbVirgula.UseVisualStyleBackColor = True
        '
        'RbPontoVirgula
        '
        Me.RbPontoVirgula.AutoSize = True
        Me.RbPontoVirgula.Location = New System.Drawing.Point(14, 86)
        Me.RbPontoVirgula.Name = "RbPontoVirgula"
        Me.RbPontoVirgula.Size = New System.Drawing.Size(99, 17)
        Me.RbPontoVirgula.TabIndex = 2
        Me.RbPontoVirgula.Text = "Ponto e Vírgula"
        Me.RbPontoVirgula.UseVisualStyleBackColor = True
        '
        'RbEspaco
        '
        Me.RbEspaco.AutoSize = True
        Me.RbEspaco.Location = New System.Drawing.Point(146, 28)
        Me.RbEspaco.Name = "RbEspaco"
        Me.RbEspaco.Size = New System.Drawing.Size(61, 17)
        Me.RbEspaco.TabIndex = 3
        Me.RbEspaco.Text = "Espaço"
        Me.RbEspaco.UseVisualStyleBackColor = True
        '
        'RbTabulacao
        '
        Me.RbTabulacao.AutoSize = True
        Me.RbTabulacao.Checked = True
        Me.RbTabulacao.Location = New System.Drawing.Point(15, 28)
        Me.RbTabulacao.Name = "RbTabulacao"
        Me.RbTabulacao.Size = New System.Drawing.Size(76, 17)
        Me.RbTabulacao.TabIndex = 4
        Me.RbTabulacao.TabStop = True
        Me.RbTabulacao.Text = "Tabulação"
        Me.RbTabulacao.UseVisualStyleBackColor = True
        '
        'RbOutroCaracter
        '
        Me.RbOutroCaracter.AutoSize = True
        Me.RbOutroCaracter.Location = New System.Drawing.Point(146, 86)
        Me.RbOutroCaracter.Name = "RbOutroCaracter"
        Me.RbOutroCaracter.Size = New System.Drawing.Size(93, 17)
        Me.RbOutroCaracter.TabIndex = 5
        Me.RbOutroCaracter.Text = "Outro carácter"
        Me.RbOutroCaracter.UseVisualStyleBackColor = True
        '
        'TextBoxCaracter
        '
        Me.TextBoxCaracter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCaracter.Location = New System.Drawing.Point(245, 86)
        Me.TextBoxCaracter.MaxLength = 1
        Me.TextBoxCaracter.Name = "TextBoxCaracter"
        Me.TextBoxCaracter.Size = New System.Drawing.Size(32, 26)
        Me.TextBoxCaracter.TabIndex = 6
        Me.TextBoxCaracter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxCaracter)
        Me.GroupBox1.Controls.Add(Me.RbOutroCaracter)
        Me.GroupBox1.Controls.Add(Me.RbHifen)
        Me.GroupBox1.Controls.Add(Me.RbTabulacao)
        Me.GroupBox1.Controls.Add(Me.RbVirgula)
        Me.GroupBox1.Controls.Add(Me.RbEspaco)
        Me.GroupBox1.Controls.Add(Me.RbPontoVirgula)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 84)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(316, 138)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Delimitador de números "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nome do arquivo"
        '
        'TextBoxPath
        '
        Me.TextBoxPath.Location = New System.Drawing.Point(22, 39)
        Me.TextBoxPath.Name = "TextBoxPath"
        Me.TextBoxPath.Size = New System.Drawing.Size(362, 20)
        Me.TextBoxPath.TabIndex = 5
        '
        'ButtonAbrir
        '
        Me.ButtonAbrir.Image = My.Resources.Resources.openHS
        Me.ButtonAbrir.Location = New System.Drawing.Point(390, 37)
        Me.ButtonAbrir.Name = "ButtonAbrir"
        Me.ButtonAbrir.Size = New System.Drawing.Size(32, 23)
        Me.ButtonAbrir.TabIndex = 6
        Me.ButtonAbrir.UseVisualStyleBackColor = True
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancelar.Location = New System.Drawing.Point(372, 247)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancelar.TabIndex = 7
        Me.ButtonCancelar.Text = "Cancelar"
        Me.ButtonCancelar.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Enabled = False
        Me.ButtonOk.Location = New System.Drawing.Point(291, 247)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 8
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'SaveFileDialogTxt
        '
        Me.SaveFileDialogTxt.DefaultExt = "txt"
        Me.SaveFileDialogTxt.Filter = "Arquivo de texto|*.txt"
        '
        'ExportaTxt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancelar
        Me.ClientSize = New System.Drawing.Size(459, 293)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonAbrir)
        Me.Controls.Add(Me.TextBoxPath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportaTxt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar em arquivo de texto (*.txt)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RbHifen As RadioButton
    Friend WithEvents RbVirgula As RadioButton
    Friend WithEvents RbTabulacao As RadioButton
    Friend WithEvents RbEspaco As RadioButton
    Friend WithEvents RbPontoVirgula As RadioButton
    Friend WithEvents RbOutroCaracter As RadioButton
    Friend WithEvents TextBoxCaracter As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxPath As TextBox
    Friend WithEvents ButtonAbrir As Button
    Friend WithEvents ButtonCancelar As Button
    Friend WithEvents ButtonOk As Button
    Friend WithEvents SaveFileDialogTxt As SaveFileDialog
End Class
