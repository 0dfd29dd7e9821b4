<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConjuntoQuantidadeDeGrupos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConjuntoQuantidadeDeGrupos))
        Me.PanelDict = New System.Windows.Forms.Panel()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.PbSeta = New System.Windows.Forms.PictureBox()
        Me.LinkLabelLimpar = New System.Windows.Forms.LinkLabel()
        CType(Me.PbSeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelDict
        '
        Me.PanelDict.AutoScroll = True
        Me.PanelDict.BackColor = System.Drawing.Color.White
        Me.PanelDict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDict.Location = New System.Drawing.Point(12, 213)
        Me.PanelDict.Name = "PanelDict"
        Me.PanelDict.Size = New System.Drawing.Size(558, 314)
        Me.PanelDict.TabIndex = 1
        '
        'ButtonFechar
        '
        Me.ButtonFechar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonFechar.Location = New System.Drawing.Point(702, 504)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 6
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(702, 101)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 7
        Me.ButtonOk.Text = "Salvar"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(394, 82)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 51)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Click simples: seleciona o primeiro valor da gama." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Shift + click: seleciona o ultimo valor da gama." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control" & _
            " + click: seleciona ou desseleciona um valor."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(394, 47)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.BackColor = System.Drawing.SystemColors.Control
        Me.LabelDescrizione.Location = New System.Drawing.Point(422, 9)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(355, 47)
        Me.LabelDescrizione.TabIndex = 14
        Me.LabelDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbSeta
        '
        Me.PbSeta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbSeta.Image = My.Resources.Resources.freccia
        Me.PbSeta.Location = New System.Drawing.Point(486, 197)
        Me.PbSeta.Name = "PbSeta"
        Me.PbSeta.Size = New System.Drawing.Size(16, 10)
        Me.PbSeta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbSeta.TabIndex = 16
        Me.PbSeta.TabStop = False
        '
        'LinkLabelLimpar
        '
        Me.LinkLabelLimpar.AutoSize = True
        Me.LinkLabelLimpar.Location = New System.Drawing.Point(532, 197)
        Me.LinkLabelLimpar.Name = "LinkLabelLimpar"
        Me.LinkLabelLimpar.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabelLimpar.TabIndex = 15
        Me.LinkLabelLimpar.TabStop = True
        Me.LinkLabelLimpar.Text = "Limpar"
        '
        'ConjuntoQuantidadeDeGrupos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(789, 539)
        Me.Controls.Add(Me.PbSeta)
        Me.Controls.Add(Me.LinkLabelLimpar)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.PanelDict)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConjuntoQuantidadeDeGrupos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TelriLix - Quantidades de grupos"
        CType(Me.PbSeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelDict As System.Windows.Forms.Panel
    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelDescrizione As System.Windows.Forms.Label
    Friend WithEvents PbSeta As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelLimpar As System.Windows.Forms.LinkLabel
End Class
