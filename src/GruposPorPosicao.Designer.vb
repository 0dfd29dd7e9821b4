<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GruposPorPosicao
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
        Me.LabelTitolo = New System.Windows.Forms.Label()
        Me.LabelPosicoes = New System.Windows.Forms.Label()
        Me.CbApenasNasPosicoes = New System.Windows.Forms.CheckBox()
        Me.PanelFiltros = New System.Windows.Forms.Panel()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelTitolo
        '
        Me.LabelTitolo.AutoSize = True
        Me.LabelTitolo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitolo.Location = New System.Drawing.Point(12, 9)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Size = New System.Drawing.Size(40, 14)
        Me.LabelTitolo.TabIndex = 0
        Me.LabelTitolo.Text = "Grupo"
        '
        'LabelPosicoes
        '
        Me.LabelPosicoes.AutoSize = True
        Me.LabelPosicoes.Location = New System.Drawing.Point(12, 30)
        Me.LabelPosicoes.Name = "LabelPosicoes"
        Me.LabelPosicoes.Size = New System.Drawing.Size(50, 13)
        Me.LabelPosicoes.TabIndex = 1
        Me.LabelPosicoes.Text = "Posições"
        '
        'CbApenasNasPosicoes
        '
        Me.CbApenasNasPosicoes.AutoSize = True
        Me.CbApenasNasPosicoes.Location = New System.Drawing.Point(15, 50)
        Me.CbApenasNasPosicoes.Name = "CbApenasNasPosicoes"
        Me.CbApenasNasPosicoes.Size = New System.Drawing.Size(330, 17)
        Me.CbApenasNasPosicoes.TabIndex = 2
        Me.CbApenasNasPosicoes.Text = "Dezenas selecionadas apenas nas posições do grupo"
        Me.CbApenasNasPosicoes.UseVisualStyleBackColor = True
        '
        'PanelFiltros
        '
        Me.PanelFiltros.AutoScroll = True
        Me.PanelFiltros.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFiltros.Location = New System.Drawing.Point(12, 75)
        Me.PanelFiltros.Name = "PanelFiltros"
        Me.PanelFiltros.Size = New System.Drawing.Size(860, 500)
        Me.PanelFiltros.TabIndex = 3
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(716, 585)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 4
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancelar.Location = New System.Drawing.Point(797, 585)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancelar.TabIndex = 5
        Me.ButtonCancelar.Text = "Cancelar"
        Me.ButtonCancelar.UseVisualStyleBackColor = True
        '
        'GruposPorPosicao
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancelar
        Me.ClientSize = New System.Drawing.Size(884, 620)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.PanelFiltros)
        Me.Controls.Add(Me.CbApenasNasPosicoes)
        Me.Controls.Add(Me.LabelPosicoes)
        Me.Controls.Add(Me.LabelTitolo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GruposPorPosicao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Filtros do grupo por posição"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTitolo As System.Windows.Forms.Label
    Friend WithEvents LabelPosicoes As System.Windows.Forms.Label
    Friend WithEvents CbApenasNasPosicoes As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFiltros As System.Windows.Forms.Panel
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelar As System.Windows.Forms.Button
End Class
