<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NovoIntervalo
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxDezenas = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUDinizio = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NUDfine = New System.Windows.Forms.NumericUpDown()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonSair = New System.Windows.Forms.Button()
        CType(Me.NUDinizio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDfine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dezenas do grupo (ex.: 1-5-13)"
        '
        'TextBoxDezenas
        '
        Me.TextBoxDezenas.Location = New System.Drawing.Point(12, 33)
        Me.TextBoxDezenas.Name = "TextBoxDezenas"
        Me.TextBoxDezenas.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxDezenas.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Concurso início"
        '
        'NUDinizio
        '
        Me.NUDinizio.Location = New System.Drawing.Point(110, 66)
        Me.NUDinizio.Name = "NUDinizio"
        Me.NUDinizio.Size = New System.Drawing.Size(70, 20)
        Me.NUDinizio.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Concurso fim"
        '
        'NUDfine
        '
        Me.NUDfine.Location = New System.Drawing.Point(110, 96)
        Me.NUDfine.Name = "NUDfine"
        Me.NUDfine.Size = New System.Drawing.Size(70, 20)
        Me.NUDfine.TabIndex = 5
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(156, 132)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 6
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonSair
        '
        Me.ButtonSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSair.Location = New System.Drawing.Point(237, 132)
        Me.ButtonSair.Name = "ButtonSair"
        Me.ButtonSair.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSair.TabIndex = 7
        Me.ButtonSair.Text = "Sair"
        Me.ButtonSair.UseVisualStyleBackColor = True
        '
        'NovoIntervalo
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSair
        Me.ClientSize = New System.Drawing.Size(324, 167)
        Me.Controls.Add(Me.ButtonSair)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.NUDfine)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NUDinizio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxDezenas)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NovoIntervalo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grupo de dezenas no intervalo"
        CType(Me.NUDinizio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDfine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDezenas As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUDinizio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NUDfine As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonSair As System.Windows.Forms.Button
End Class
