<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Alterar
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Alterar))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonAlterar = New System.Windows.Forms.Button()
        Me.PanelGama = New System.Windows.Forms.Panel()
        Me.NudFim = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NudInicio = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RbAlterarGama = New System.Windows.Forms.RadioButton()
        Me.RbAlterarTodos = New System.Windows.Forms.RadioButton()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.PanelGama.SuspendLayout()
        CType(Me.NudFim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonAlterar)
        Me.Panel1.Controls.Add(Me.PanelGama)
        Me.Panel1.Controls.Add(Me.RbAlterarGama)
        Me.Panel1.Controls.Add(Me.RbAlterarTodos)
        Me.Panel1.Location = New System.Drawing.Point(30, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(354, 194)
        Me.Panel1.TabIndex = 0
        '
        'ButtonAlterar
        '
        Me.ButtonAlterar.Location = New System.Drawing.Point(257, 17)
        Me.ButtonAlterar.Name = "ButtonAlterar"
        Me.ButtonAlterar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAlterar.TabIndex = 4
        Me.ButtonAlterar.Text = "Confirmar"
        Me.ButtonAlterar.UseVisualStyleBackColor = True
        '
        'PanelGama
        '
        Me.PanelGama.Controls.Add(Me.NudFim)
        Me.PanelGama.Controls.Add(Me.Label2)
        Me.PanelGama.Controls.Add(Me.NudInicio)
        Me.PanelGama.Controls.Add(Me.Label1)
        Me.PanelGama.Location = New System.Drawing.Point(33, 97)
        Me.PanelGama.Name = "PanelGama"
        Me.PanelGama.Size = New System.Drawing.Size(175, 84)
        Me.PanelGama.TabIndex = 3
        '
        'NudFim
        '
        Me.NudFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudFim.Location = New System.Drawing.Point(69, 47)
        Me.NudFim.Name = "NudFim"
        Me.NudFim.Size = New System.Drawing.Size(88, 23)
        Me.NudFim.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ao grupo"
        '
        'NudInicio
        '
        Me.NudInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudInicio.Location = New System.Drawing.Point(69, 9)
        Me.NudInicio.Name = "NudInicio"
        Me.NudInicio.Size = New System.Drawing.Size(88, 23)
        Me.NudInicio.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Do grupo"
        '
        'RbAlterarGama
        '
        Me.RbAlterarGama.AutoSize = True
        Me.RbAlterarGama.Checked = True
        Me.RbAlterarGama.Location = New System.Drawing.Point(12, 61)
        Me.RbAlterarGama.Name = "RbAlterarGama"
        Me.RbAlterarGama.Size = New System.Drawing.Size(134, 17)
        Me.RbAlterarGama.TabIndex = 2
        Me.RbAlterarGama.TabStop = True
        Me.RbAlterarGama.Text = "Alterar gama de grupos"
        Me.RbAlterarGama.UseVisualStyleBackColor = True
        '
        'RbAlterarTodos
        '
        Me.RbAlterarTodos.AutoSize = True
        Me.RbAlterarTodos.Location = New System.Drawing.Point(13, 17)
        Me.RbAlterarTodos.Name = "RbAlterarTodos"
        Me.RbAlterarTodos.Size = New System.Drawing.Size(133, 17)
        Me.RbAlterarTodos.TabIndex = 0
        Me.RbAlterarTodos.Text = "Alterar todos os grupos"
        Me.RbAlterarTodos.UseVisualStyleBackColor = True
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(327, 260)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 1
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(380, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Alterar os grupos do filtro combinadas, excluindo as dezenas não selecionadas."
        '
        'Form_Alterar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 304)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Alterar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelGama.ResumeLayout(False)
        Me.PanelGama.PerformLayout()
        CType(Me.NudFim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudInicio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelGama As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents RbAlterarGama As RadioButton
    Friend WithEvents RbAlterarTodos As RadioButton
    Friend WithEvents NudFim As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents NudInicio As NumericUpDown
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonAlterar As Button
End Class
