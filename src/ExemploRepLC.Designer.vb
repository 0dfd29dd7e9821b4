<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploRepLC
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
        Me.LabelMsg1 = New System.Windows.Forms.Label()
        Me.PbSorteios = New System.Windows.Forms.PictureBox()
        Me.LabelMsg2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelMsg1
        '
        Me.LabelMsg1.Location = New System.Drawing.Point(12, 12)
        Me.LabelMsg1.Name = "LabelMsg1"
        Me.LabelMsg1.Size = New System.Drawing.Size(480, 70)
        Me.LabelMsg1.TabIndex = 0
        '
        'PbSorteios
        '
        Me.PbSorteios.BackColor = System.Drawing.Color.White
        Me.PbSorteios.Location = New System.Drawing.Point(12, 90)
        Me.PbSorteios.Name = "PbSorteios"
        Me.PbSorteios.Size = New System.Drawing.Size(480, 200)
        Me.PbSorteios.TabIndex = 1
        Me.PbSorteios.TabStop = False
        '
        'LabelMsg2
        '
        Me.LabelMsg2.AutoSize = True
        Me.LabelMsg2.Location = New System.Drawing.Point(12, 305)
        Me.LabelMsg2.Name = "LabelMsg2"
        Me.LabelMsg2.Size = New System.Drawing.Size(59, 13)
        Me.LabelMsg2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 335)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sorteio"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(70, 331)
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteios.TabIndex = 4
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(417, 331)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 5
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'ExemploRepLC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonFechar
        Me.ClientSize = New System.Drawing.Size(504, 366)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.NUDsorteios)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelMsg2)
        Me.Controls.Add(Me.PbSorteios)
        Me.Controls.Add(Me.LabelMsg1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploRepLC"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo repetições em linhas e colunas"
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMsg1 As System.Windows.Forms.Label
    Friend WithEvents PbSorteios As System.Windows.Forms.PictureBox
    Friend WithEvents LabelMsg2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NUDsorteios As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
End Class
