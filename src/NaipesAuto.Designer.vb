<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NaipesAuto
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUDminimo = New System.Windows.Forms.NumericUpDown()
        Me.ButtonAplicar = New System.Windows.Forms.Button()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        CType(Me.NUDminimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 45)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleciona automaticamente no filtro Naipes as combinações que saíram pelo menos " & _
    "a quantidade de vezes indicada abaixo, e tira a seleção das outras."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Saídas mínimas nos concursos"
        '
        'NUDminimo
        '
        Me.NUDminimo.Location = New System.Drawing.Point(200, 64)
        Me.NUDminimo.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUDminimo.Name = "NUDminimo"
        Me.NUDminimo.Size = New System.Drawing.Size(70, 20)
        Me.NUDminimo.TabIndex = 2
        Me.NUDminimo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ButtonAplicar
        '
        Me.ButtonAplicar.Location = New System.Drawing.Point(216, 100)
        Me.ButtonAplicar.Name = "ButtonAplicar"
        Me.ButtonAplicar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAplicar.TabIndex = 3
        Me.ButtonAplicar.Text = "Aplicar"
        Me.ButtonAplicar.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(297, 100)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 4
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'NaipesAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonFechar
        Me.ClientSize = New System.Drawing.Size(384, 135)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.ButtonAplicar)
        Me.Controls.Add(Me.NUDminimo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NaipesAuto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Naipes automatico"
        CType(Me.NUDminimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUDminimo As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonAplicar As System.Windows.Forms.Button
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
End Class
