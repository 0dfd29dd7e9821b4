<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssegnaSorteios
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
        Me.LabelAguarde = New System.Windows.Forms.Label()
        Me.ProgressBarSorteios = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'LabelAguarde
        '
        Me.LabelAguarde.Location = New System.Drawing.Point(12, 12)
        Me.LabelAguarde.Name = "LabelAguarde"
        Me.LabelAguarde.Size = New System.Drawing.Size(300, 30)
        Me.LabelAguarde.TabIndex = 0
        Me.LabelAguarde.Text = "Baixando os sorteios, aguarde..."
        Me.LabelAguarde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBarSorteios
        '
        Me.ProgressBarSorteios.Location = New System.Drawing.Point(12, 48)
        Me.ProgressBarSorteios.Name = "ProgressBarSorteios"
        Me.ProgressBarSorteios.Size = New System.Drawing.Size(300, 20)
        Me.ProgressBarSorteios.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBarSorteios.TabIndex = 1
        '
        'AssegnaSorteios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 82)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBarSorteios)
        Me.Controls.Add(Me.LabelAguarde)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AssegnaSorteios"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sorteios"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelAguarde As System.Windows.Forms.Label
    Friend WithEvents ProgressBarSorteios As System.Windows.Forms.ProgressBar
End Class
