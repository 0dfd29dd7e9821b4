<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CriarFileCsn
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelCsn = New System.Windows.Forms.Label()
        Me.ProgressBarCsn = New System.Windows.Forms.ProgressBar()
        Me.ButtonSair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelCsn
        '
        Me.LabelCsn.Location = New System.Drawing.Point(12, 12)
        Me.LabelCsn.Name = "LabelCsn"
        Me.LabelCsn.Size = New System.Drawing.Size(300, 30)
        Me.LabelCsn.TabIndex = 0
        Me.LabelCsn.Text = "Criando o banco de dados CSN, aguarde..."
        Me.LabelCsn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBarCsn
        '
        Me.ProgressBarCsn.Location = New System.Drawing.Point(12, 48)
        Me.ProgressBarCsn.Maximum = 100
        Me.ProgressBarCsn.Name = "ProgressBarCsn"
        Me.ProgressBarCsn.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBarCsn.TabIndex = 1
        '
        'ButtonSair
        '
        Me.ButtonSair.Location = New System.Drawing.Point(237, 80)
        Me.ButtonSair.Name = "ButtonSair"
        Me.ButtonSair.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSair.TabIndex = 2
        Me.ButtonSair.Text = "Cancelar"
        Me.ButtonSair.UseVisualStyleBackColor = True
        '
        'CriarFileCsn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 115)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonSair)
        Me.Controls.Add(Me.ProgressBarCsn)
        Me.Controls.Add(Me.LabelCsn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CriarFileCsn"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Criar banco de dados CSN"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelCsn As System.Windows.Forms.Label
    Friend WithEvents ProgressBarCsn As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonSair As System.Windows.Forms.Button
End Class
