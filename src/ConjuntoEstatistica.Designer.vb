<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ConjuntoEstatistica
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConjuntoEstatistica))
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.PanelG = New System.Windows.Forms.Panel()
        Me.PbG = New System.Windows.Forms.PictureBox()
        Me.PanelG.SuspendLayout()
        CType(Me.PbG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.Location = New System.Drawing.Point(12, 9)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(486, 34)
        Me.LabelDescrizione.TabIndex = 3
        Me.LabelDescrizione.Text = "Para a descrição posicionar o mouse sobre uma barra."
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(513, 9)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 4
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'PanelG
        '
        Me.PanelG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelG.AutoScroll = True
        Me.PanelG.BackColor = System.Drawing.Color.White
        Me.PanelG.Controls.Add(Me.PbG)
        Me.PanelG.Location = New System.Drawing.Point(12, 46)
        Me.PanelG.Name = "PanelG"
        Me.PanelG.Size = New System.Drawing.Size(576, 334)
        Me.PanelG.TabIndex = 5
        '
        'PbG
        '
        Me.PbG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbG.Location = New System.Drawing.Point(3, 6)
        Me.PbG.Name = "PbG"
        Me.PbG.Size = New System.Drawing.Size(570, 325)
        Me.PbG.TabIndex = 0
        Me.PbG.TabStop = False
        '
        'ConjuntoEstatistica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 392)
        Me.Controls.Add(Me.PanelG)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConjuntoEstatistica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Estatísticas conjunto"
        Me.PanelG.ResumeLayout(False)
        CType(Me.PbG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelDescrizione As Label
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents PanelG As Panel
    Friend WithEvents PbG As PictureBox
End Class
