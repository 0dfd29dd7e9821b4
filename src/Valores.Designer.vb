<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Valores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Valores))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDAlturaLinhasBolao = New System.Windows.Forms.NumericUpDown()
        Me.ButtonOk = New System.Windows.Forms.Button()
        CType(Me.NUDAlturaLinhasBolao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Altura linhas bolão"
        '
        'NUDAlturaLinhasBolao
        '
        Me.NUDAlturaLinhasBolao.DecimalPlaces = 1
        Me.NUDAlturaLinhasBolao.Increment = New Decimal(New Integer() {2, 0, 0, 65536})
        Me.NUDAlturaLinhasBolao.Location = New System.Drawing.Point(12, 37)
        Me.NUDAlturaLinhasBolao.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUDAlturaLinhasBolao.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDAlturaLinhasBolao.Name = "NUDAlturaLinhasBolao"
        Me.NUDAlturaLinhasBolao.Size = New System.Drawing.Size(69, 20)
        Me.NUDAlturaLinhasBolao.TabIndex = 1
        Me.NUDAlturaLinhasBolao.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(150, 37)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 2
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'Valores
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 142)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.NUDAlturaLinhasBolao)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Valores"
        Me.Text = "Valores"
        CType(Me.NUDAlturaLinhasBolao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents NUDAlturaLinhasBolao As NumericUpDown
    Friend WithEvents ButtonOk As Button
End Class
