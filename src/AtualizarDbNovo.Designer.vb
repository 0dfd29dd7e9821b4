<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AtualizarDbNovo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AtualizarDbNovo))
        Me.PanelMe = New System.Windows.Forms.Panel()
        Me.LinkLabelLoterias = New System.Windows.Forms.LinkLabel()
        Me.LabelLog = New System.Windows.Forms.Label()
        Me.ButtonAtualizar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelMe.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelMe
        '
        Me.PanelMe.Controls.Add(Me.LinkLabelLoterias)
        Me.PanelMe.Controls.Add(Me.LabelLog)
        Me.PanelMe.Controls.Add(Me.ButtonAtualizar)
        Me.PanelMe.Controls.Add(Me.Label1)
        Me.PanelMe.Location = New System.Drawing.Point(12, 12)
        Me.PanelMe.Name = "PanelMe"
        Me.PanelMe.Size = New System.Drawing.Size(488, 292)
        Me.PanelMe.TabIndex = 6
        '
        'LinkLabelLoterias
        '
        Me.LinkLabelLoterias.AutoSize = True
        Me.LinkLabelLoterias.Location = New System.Drawing.Point(33, 117)
        Me.LinkLabelLoterias.Name = "LinkLabelLoterias"
        Me.LinkLabelLoterias.Size = New System.Drawing.Size(130, 13)
        Me.LinkLabelLoterias.TabIndex = 1
        Me.LinkLabelLoterias.TabStop = True
        Me.LinkLabelLoterias.Text = "www.caixa.gov.br/loterias"
        '
        'LabelLog
        '
        Me.LabelLog.Location = New System.Drawing.Point(33, 167)
        Me.LabelLog.Name = "LabelLog"
        Me.LabelLog.Size = New System.Drawing.Size(419, 91)
        Me.LabelLog.TabIndex = 4
        '
        'ButtonAtualizar
        '
        Me.ButtonAtualizar.Location = New System.Drawing.Point(376, 117)
        Me.ButtonAtualizar.Name = "ButtonAtualizar"
        Me.ButtonAtualizar.Size = New System.Drawing.Size(91, 23)
        Me.ButtonAtualizar.TabIndex = 2
        Me.ButtonAtualizar.Text = "Atualizar"
        Me.ButtonAtualizar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(33, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(419, 92)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(427, 310)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 7
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'AtualizarDbNovo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 350)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.PanelMe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AtualizarDbNovo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AtualizarDbNovo"
        Me.PanelMe.ResumeLayout(False)
        Me.PanelMe.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelMe As Panel
    Friend WithEvents LinkLabelLoterias As LinkLabel
    Friend WithEvents LabelLog As Label
    Friend WithEvents ButtonAtualizar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Timer1 As Timer
End Class
