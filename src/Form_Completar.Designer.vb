<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_Completar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Completar))
        Me.RbTodos = New System.Windows.Forms.RadioButton()
        Me.RbDeA = New System.Windows.Forms.RadioButton()
        Me.ButtonLinhasVioletas = New System.Windows.Forms.Button()
        Me.ButtonQuadrantesVioletas = New System.Windows.Forms.Button()
        Me.ButtonLimparVioletas = New System.Windows.Forms.Button()
        Me.NUDde = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDa = New System.Windows.Forms.NumericUpDown()
        Me.ButtonLimparVermelhas = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonQuadrantesVermelhas = New System.Windows.Forms.Button()
        Me.ButtonLinhasVermelhas = New System.Windows.Forms.Button()
        CType(Me.NUDde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RbTodos
        '
        Me.RbTodos.AutoSize = True
        Me.RbTodos.Location = New System.Drawing.Point(37, 49)
        Me.RbTodos.Name = "RbTodos"
        Me.RbTodos.Size = New System.Drawing.Size(104, 17)
        Me.RbTodos.TabIndex = 1
        Me.RbTodos.Text = "Todos os grupos"
        Me.RbTodos.UseVisualStyleBackColor = True
        '
        'RbDeA
        '
        Me.RbDeA.AutoSize = True
        Me.RbDeA.Checked = True
        Me.RbDeA.Location = New System.Drawing.Point(37, 89)
        Me.RbDeA.Name = "RbDeA"
        Me.RbDeA.Size = New System.Drawing.Size(125, 17)
        Me.RbDeA.TabIndex = 0
        Me.RbDeA.TabStop = True
        Me.RbDeA.Text = "Apenas os grupos de"
        Me.RbDeA.UseVisualStyleBackColor = True
        '
        'ButtonLinhasVioletas
        '
        Me.ButtonLinhasVioletas.Location = New System.Drawing.Point(49, 192)
        Me.ButtonLinhasVioletas.Name = "ButtonLinhasVioletas"
        Me.ButtonLinhasVioletas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLinhasVioletas.TabIndex = 1
        Me.ButtonLinhasVioletas.Text = "Completar linhas"
        Me.ButtonLinhasVioletas.UseVisualStyleBackColor = True
        '
        'ButtonQuadrantesVioletas
        '
        Me.ButtonQuadrantesVioletas.Location = New System.Drawing.Point(49, 236)
        Me.ButtonQuadrantesVioletas.Name = "ButtonQuadrantesVioletas"
        Me.ButtonQuadrantesVioletas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonQuadrantesVioletas.TabIndex = 4
        Me.ButtonQuadrantesVioletas.Text = "Completar quadrantes"
        Me.ButtonQuadrantesVioletas.UseVisualStyleBackColor = True
        '
        'ButtonLimparVioletas
        '
        Me.ButtonLimparVioletas.Location = New System.Drawing.Point(49, 280)
        Me.ButtonLimparVioletas.Name = "ButtonLimparVioletas"
        Me.ButtonLimparVioletas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLimparVioletas.TabIndex = 6
        Me.ButtonLimparVioletas.Text = "Limpar dezenas"
        Me.ButtonLimparVioletas.UseVisualStyleBackColor = True
        '
        'NUDde
        '
        Me.NUDde.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDde.Location = New System.Drawing.Point(171, 87)
        Me.NUDde.Name = "NUDde"
        Me.NUDde.Size = New System.Drawing.Size(93, 23)
        Me.NUDde.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(270, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "a"
        '
        'NUDa
        '
        Me.NUDa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDa.Location = New System.Drawing.Point(289, 87)
        Me.NUDa.Name = "NUDa"
        Me.NUDa.Size = New System.Drawing.Size(93, 23)
        Me.NUDa.TabIndex = 9
        '
        'ButtonLimparVermelhas
        '
        Me.ButtonLimparVermelhas.Location = New System.Drawing.Point(246, 280)
        Me.ButtonLimparVermelhas.Name = "ButtonLimparVermelhas"
        Me.ButtonLimparVermelhas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLimparVermelhas.TabIndex = 10
        Me.ButtonLimparVermelhas.Text = "Limpar dezenas"
        Me.ButtonLimparVermelhas.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(46, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 17)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Dezenas violetas"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(243, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Dezenas vermelhas"
        '
        'ButtonQuadrantesVermelhas
        '
        Me.ButtonQuadrantesVermelhas.Location = New System.Drawing.Point(246, 236)
        Me.ButtonQuadrantesVermelhas.Name = "ButtonQuadrantesVermelhas"
        Me.ButtonQuadrantesVermelhas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonQuadrantesVermelhas.TabIndex = 14
        Me.ButtonQuadrantesVermelhas.Text = "Completar quadrantes"
        Me.ButtonQuadrantesVermelhas.UseVisualStyleBackColor = True
        '
        'ButtonLinhasVermelhas
        '
        Me.ButtonLinhasVermelhas.Location = New System.Drawing.Point(246, 192)
        Me.ButtonLinhasVermelhas.Name = "ButtonLinhasVermelhas"
        Me.ButtonLinhasVermelhas.Size = New System.Drawing.Size(133, 23)
        Me.ButtonLinhasVermelhas.TabIndex = 13
        Me.ButtonLinhasVermelhas.Text = "Completar linhas"
        Me.ButtonLinhasVermelhas.UseVisualStyleBackColor = True
        '
        'Form_Completar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 341)
        Me.Controls.Add(Me.ButtonQuadrantesVermelhas)
        Me.Controls.Add(Me.ButtonLinhasVermelhas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonLimparVermelhas)
        Me.Controls.Add(Me.NUDa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDde)
        Me.Controls.Add(Me.RbDeA)
        Me.Controls.Add(Me.RbTodos)
        Me.Controls.Add(Me.ButtonLimparVioletas)
        Me.Controls.Add(Me.ButtonQuadrantesVioletas)
        Me.Controls.Add(Me.ButtonLinhasVioletas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Completar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Completar grupos"
        CType(Me.NUDde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RbTodos As RadioButton
    Friend WithEvents RbDeA As RadioButton
    Friend WithEvents ButtonLinhasVioletas As Button
    Friend WithEvents ButtonQuadrantesVioletas As Button
    Friend WithEvents ButtonLimparVioletas As Button
    Friend WithEvents NUDde As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents NUDa As NumericUpDown
    Friend WithEvents ButtonLimparVermelhas As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonQuadrantesVermelhas As Button
    Friend WithEvents ButtonLinhasVermelhas As Button
End Class
