<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConjuntosLimitacoesQuant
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelColunas = New System.Windows.Forms.Label()
        Me.PanelQuant = New System.Windows.Forms.Panel()
        Me.LinkLabelLimpar = New System.Windows.Forms.LinkLabel()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Selecionar as quantidades de grupos permitidas. Abaixo de cada quantidade, o núme" & _
    "ro de concursos em que ela saiu."
        '
        'LabelColunas
        '
        Me.LabelColunas.AutoSize = True
        Me.LabelColunas.Location = New System.Drawing.Point(12, 45)
        Me.LabelColunas.Name = "LabelColunas"
        Me.LabelColunas.Size = New System.Drawing.Size(150, 13)
        Me.LabelColunas.TabIndex = 1
        Me.LabelColunas.Text = "Dezenas sorteadas nos grupos:"
        '
        'PanelQuant
        '
        Me.PanelQuant.AutoScroll = True
        Me.PanelQuant.Location = New System.Drawing.Point(12, 70)
        Me.PanelQuant.Name = "PanelQuant"
        Me.PanelQuant.Size = New System.Drawing.Size(560, 70)
        Me.PanelQuant.TabIndex = 2
        '
        'LinkLabelLimpar
        '
        Me.LinkLabelLimpar.AutoSize = True
        Me.LinkLabelLimpar.Location = New System.Drawing.Point(12, 150)
        Me.LinkLabelLimpar.Name = "LinkLabelLimpar"
        Me.LinkLabelLimpar.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimpar.TabIndex = 3
        Me.LinkLabelLimpar.TabStop = True
        Me.LinkLabelLimpar.Text = "Limpar"
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(416, 175)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 4
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancelar.Location = New System.Drawing.Point(497, 175)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancelar.TabIndex = 5
        Me.ButtonCancelar.Text = "Cancelar"
        Me.ButtonCancelar.UseVisualStyleBackColor = True
        '
        'ConjuntosLimitacoesQuant
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancelar
        Me.ClientSize = New System.Drawing.Size(584, 210)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.LinkLabelLimpar)
        Me.Controls.Add(Me.PanelQuant)
        Me.Controls.Add(Me.LabelColunas)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConjuntosLimitacoesQuant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Limitações: quantidade de grupos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelColunas As System.Windows.Forms.Label
    Friend WithEvents PanelQuant As System.Windows.Forms.Panel
    Friend WithEvents LinkLabelLimpar As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelar As System.Windows.Forms.Button
End Class
