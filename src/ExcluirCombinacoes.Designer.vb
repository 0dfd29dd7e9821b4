<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExcluirCombinacoes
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CbColunaX = New System.Windows.Forms.ComboBox()
        Me.CbColunaY = New System.Windows.Forms.ComboBox()
        Me.DGVexcluir = New System.Windows.Forms.DataGridView()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        CType(Me.DGVexcluir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(760, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Escolher as colunas de início e fim e marcar ""Aceitar"" nos sorteios cujas dezenas " & _
    "dessas colunas (em vermelho) formam uma combinação a excluir das apostas."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Coluna de início"
        '
        'CbColunaX
        '
        Me.CbColunaX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbColunaX.FormattingEnabled = True
        Me.CbColunaX.Location = New System.Drawing.Point(110, 45)
        Me.CbColunaX.Name = "CbColunaX"
        Me.CbColunaX.Size = New System.Drawing.Size(60, 21)
        Me.CbColunaX.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(200, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Coluna de fim"
        '
        'CbColunaY
        '
        Me.CbColunaY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbColunaY.FormattingEnabled = True
        Me.CbColunaY.Location = New System.Drawing.Point(290, 45)
        Me.CbColunaY.Name = "CbColunaY"
        Me.CbColunaY.Size = New System.Drawing.Size(60, 21)
        Me.CbColunaY.TabIndex = 4
        '
        'DGVexcluir
        '
        Me.DGVexcluir.AllowUserToAddRows = False
        Me.DGVexcluir.AllowUserToDeleteRows = False
        Me.DGVexcluir.AllowUserToResizeRows = False
        Me.DGVexcluir.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVexcluir.Location = New System.Drawing.Point(12, 75)
        Me.DGVexcluir.Name = "DGVexcluir"
        Me.DGVexcluir.RowHeadersVisible = False
        Me.DGVexcluir.Size = New System.Drawing.Size(760, 420)
        Me.DGVexcluir.TabIndex = 5
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(616, 505)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 6
        Me.ButtonOk.Text = "Ok"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancelar.Location = New System.Drawing.Point(697, 505)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancelar.TabIndex = 7
        Me.ButtonCancelar.Text = "Cancelar"
        Me.ButtonCancelar.UseVisualStyleBackColor = True
        '
        'ExcluirCombinacoes
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancelar
        Me.ClientSize = New System.Drawing.Size(784, 540)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.DGVexcluir)
        Me.Controls.Add(Me.CbColunaY)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CbColunaX)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExcluirCombinacoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Excluir combinações"
        CType(Me.DGVexcluir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CbColunaX As System.Windows.Forms.ComboBox
    Friend WithEvents CbColunaY As System.Windows.Forms.ComboBox
    Friend WithEvents DGVexcluir As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelar As System.Windows.Forms.Button
End Class
