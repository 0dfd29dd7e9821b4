<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploEspelho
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploEspelho))
        Me.Label186 = New System.Windows.Forms.Label()
        Me.NudSorteiosEspelho = New System.Windows.Forms.NumericUpDown()
        Me.PanelEspelho = New System.Windows.Forms.Panel()
        Me.LabelEspelho2 = New System.Windows.Forms.Label()
        Me.LabelEspelho1 = New System.Windows.Forms.Label()
        CType(Me.NudSorteiosEspelho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(754, 28)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(45, 13)
        Me.Label186.TabIndex = 5
        Me.Label186.Text = "Sorteios"
        '
        'NudSorteiosEspelho
        '
        Me.NudSorteiosEspelho.Enabled = False
        Me.NudSorteiosEspelho.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NudSorteiosEspelho.Location = New System.Drawing.Point(757, 47)
        Me.NudSorteiosEspelho.Name = "NudSorteiosEspelho"
        Me.NudSorteiosEspelho.Size = New System.Drawing.Size(98, 26)
        Me.NudSorteiosEspelho.TabIndex = 4
        '
        'PanelEspelho
        '
        Me.PanelEspelho.AutoSize = True
        Me.PanelEspelho.Location = New System.Drawing.Point(24, 134)
        Me.PanelEspelho.Name = "PanelEspelho"
        Me.PanelEspelho.Size = New System.Drawing.Size(831, 288)
        Me.PanelEspelho.TabIndex = 3
        '
        'LabelEspelho2
        '
        Me.LabelEspelho2.AutoSize = True
        Me.LabelEspelho2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEspelho2.Location = New System.Drawing.Point(21, 96)
        Me.LabelEspelho2.Name = "LabelEspelho2"
        Me.LabelEspelho2.Size = New System.Drawing.Size(77, 14)
        Me.LabelEspelho2.TabIndex = 6
        Me.LabelEspelho2.Text = "LabelEspelho2"
        '
        'LabelEspelho1
        '
        Me.LabelEspelho1.Location = New System.Drawing.Point(21, 19)
        Me.LabelEspelho1.Name = "LabelEspelho1"
        Me.LabelEspelho1.Size = New System.Drawing.Size(532, 61)
        Me.LabelEspelho1.TabIndex = 7
        Me.LabelEspelho1.Text = resources.GetString("LabelEspelho1.Text")
        '
        'ExemploEspelho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(882, 454)
        Me.Controls.Add(Me.LabelEspelho1)
        Me.Controls.Add(Me.LabelEspelho2)
        Me.Controls.Add(Me.Label186)
        Me.Controls.Add(Me.NudSorteiosEspelho)
        Me.Controls.Add(Me.PanelEspelho)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploEspelho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo do filtro ""Espelho"""
        CType(Me.NudSorteiosEspelho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label186 As Label
    Friend WithEvents NudSorteiosEspelho As NumericUpDown
    Friend WithEvents PanelEspelho As Panel
    Friend WithEvents LabelEspelho2 As Label
    Friend WithEvents LabelEspelho1 As Label
End Class
