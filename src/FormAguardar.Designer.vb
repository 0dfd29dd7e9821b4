<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAguardar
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
        Me.LabelAguardar = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelAguardar
        '
        Me.LabelAguardar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelAguardar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAguardar.Location = New System.Drawing.Point(0, 0)
        Me.LabelAguardar.Name = "LabelAguardar"
        Me.LabelAguardar.Size = New System.Drawing.Size(260, 60)
        Me.LabelAguardar.TabIndex = 0
        Me.LabelAguardar.Text = "Aguarde..."
        Me.LabelAguardar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormAguardar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.ClientSize = New System.Drawing.Size(260, 60)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelAguardar)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAguardar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelAguardar As System.Windows.Forms.Label
End Class
