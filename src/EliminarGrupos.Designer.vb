<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EliminarGrupos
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EliminarGrupos))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelNomeFiltro = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUDinicio = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NUDfim = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonExcluir = New System.Windows.Forms.Button()
        Me.ButtonSair = New System.Windows.Forms.Button()
        Me.PanelGama = New System.Windows.Forms.Panel()
        Me.RbGama = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RbTodos = New System.Windows.Forms.RadioButton()
        CType(Me.NUDinicio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDfim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGama.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Eliminar uma gama de grupos do filtro"
        '
        'LabelNomeFiltro
        '
        Me.LabelNomeFiltro.AutoSize = True
        Me.LabelNomeFiltro.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNomeFiltro.ForeColor = System.Drawing.Color.Blue
        Me.LabelNomeFiltro.Location = New System.Drawing.Point(269, 27)
        Me.LabelNomeFiltro.Name = "LabelNomeFiltro"
        Me.LabelNomeFiltro.Size = New System.Drawing.Size(33, 14)
        Me.LabelNomeFiltro.TabIndex = 1
        Me.LabelNomeFiltro.Text = "filtro"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Grupo início"
        '
        'NUDinicio
        '
        Me.NUDinicio.Location = New System.Drawing.Point(85, 4)
        Me.NUDinicio.Name = "NUDinicio"
        Me.NUDinicio.Size = New System.Drawing.Size(67, 20)
        Me.NUDinicio.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Grupo fim"
        '
        'NUDfim
        '
        Me.NUDfim.Location = New System.Drawing.Point(85, 40)
        Me.NUDfim.Name = "NUDfim"
        Me.NUDfim.Size = New System.Drawing.Size(67, 20)
        Me.NUDfim.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(164, 258)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 14)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Importante"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(35, 276)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(346, 45)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Ao excluir uma gama de grupos, os restantes grupos tomarão os números de índices " & _
    "dos grupos excluídos. Então antes de excluir uma segunda gama, verificar novamen" & _
    "te os números de índices dos grupos."
        '
        'ButtonExcluir
        '
        Me.ButtonExcluir.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonExcluir.Location = New System.Drawing.Point(215, 358)
        Me.ButtonExcluir.Name = "ButtonExcluir"
        Me.ButtonExcluir.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExcluir.TabIndex = 8
        Me.ButtonExcluir.Text = "Excluir"
        Me.ButtonExcluir.UseVisualStyleBackColor = True
        '
        'ButtonSair
        '
        Me.ButtonSair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonSair.Location = New System.Drawing.Point(325, 358)
        Me.ButtonSair.Name = "ButtonSair"
        Me.ButtonSair.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSair.TabIndex = 9
        Me.ButtonSair.Text = "Sair"
        Me.ButtonSair.UseVisualStyleBackColor = True
        '
        'PanelGama
        '
        Me.PanelGama.Controls.Add(Me.NUDfim)
        Me.PanelGama.Controls.Add(Me.Label2)
        Me.PanelGama.Controls.Add(Me.NUDinicio)
        Me.PanelGama.Controls.Add(Me.Label3)
        Me.PanelGama.Location = New System.Drawing.Point(3, 80)
        Me.PanelGama.Name = "PanelGama"
        Me.PanelGama.Size = New System.Drawing.Size(160, 67)
        Me.PanelGama.TabIndex = 10
        '
        'RbGama
        '
        Me.RbGama.AutoSize = True
        Me.RbGama.Location = New System.Drawing.Point(3, 44)
        Me.RbGama.Name = "RbGama"
        Me.RbGama.Size = New System.Drawing.Size(158, 17)
        Me.RbGama.TabIndex = 11
        Me.RbGama.Text = "Excluir uma gama de grupos"
        Me.RbGama.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RbTodos)
        Me.Panel2.Controls.Add(Me.PanelGama)
        Me.Panel2.Controls.Add(Me.RbGama)
        Me.Panel2.Location = New System.Drawing.Point(52, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 154)
        Me.Panel2.TabIndex = 12
        '
        'RbTodos
        '
        Me.RbTodos.AutoSize = True
        Me.RbTodos.Location = New System.Drawing.Point(3, 3)
        Me.RbTodos.Name = "RbTodos"
        Me.RbTodos.Size = New System.Drawing.Size(134, 17)
        Me.RbTodos.TabIndex = 12
        Me.RbTodos.Text = "Excluir todos os grupos"
        Me.RbTodos.UseVisualStyleBackColor = True
        '
        'EliminarGrupos
        '
        Me.AcceptButton = Me.ButtonExcluir
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonSair
        Me.ClientSize = New System.Drawing.Size(418, 396)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ButtonSair)
        Me.Controls.Add(Me.ButtonExcluir)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelNomeFiltro)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EliminarGrupos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Eliminar Grupos"
        CType(Me.NUDinicio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDfim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGama.ResumeLayout(False)
        Me.PanelGama.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelNomeFiltro As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUDinicio As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NUDfim As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonExcluir As System.Windows.Forms.Button
    Friend WithEvents ButtonSair As System.Windows.Forms.Button
    Friend WithEvents PanelGama As System.Windows.Forms.Panel
    Friend WithEvents RbGama As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RbTodos As System.Windows.Forms.RadioButton
End Class
