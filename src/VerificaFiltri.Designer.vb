<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerificaFiltri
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
        Me.LabelConcurso = New System.Windows.Forms.Label()
        Me.LabelDezenas = New System.Windows.Forms.Label()
        Me.TextBoxFiltros = New System.Windows.Forms.TextBox()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelConcurso
        '
        Me.LabelConcurso.AutoSize = True
        Me.LabelConcurso.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConcurso.Location = New System.Drawing.Point(12, 12)
        Me.LabelConcurso.Name = "LabelConcurso"
        Me.LabelConcurso.Size = New System.Drawing.Size(60, 14)
        Me.LabelConcurso.TabIndex = 0
        Me.LabelConcurso.Text = "Concurso"
        '
        'LabelDezenas
        '
        Me.LabelDezenas.AutoSize = True
        Me.LabelDezenas.Location = New System.Drawing.Point(12, 34)
        Me.LabelDezenas.Name = "LabelDezenas"
        Me.LabelDezenas.Size = New System.Drawing.Size(48, 13)
        Me.LabelDezenas.TabIndex = 1
        Me.LabelDezenas.Text = "Dezenas"
        '
        'TextBoxFiltros
        '
        Me.TextBoxFiltros.BackColor = System.Drawing.Color.White
        Me.TextBoxFiltros.Location = New System.Drawing.Point(12, 58)
        Me.TextBoxFiltros.Multiline = True
        Me.TextBoxFiltros.Name = "TextBoxFiltros"
        Me.TextBoxFiltros.ReadOnly = True
        Me.TextBoxFiltros.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxFiltros.Size = New System.Drawing.Size(760, 360)
        Me.TextBoxFiltros.TabIndex = 2
        Me.TextBoxFiltros.WordWrap = False
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(697, 430)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 3
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'VerificaFiltri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonFechar
        Me.ClientSize = New System.Drawing.Size(784, 465)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.TextBoxFiltros)
        Me.Controls.Add(Me.LabelDezenas)
        Me.Controls.Add(Me.LabelConcurso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VerificaFiltri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Verificar filtros"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelConcurso As System.Windows.Forms.Label
    Friend WithEvents LabelDezenas As System.Windows.Forms.Label
    Friend WithEvents TextBoxFiltros As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
End Class
