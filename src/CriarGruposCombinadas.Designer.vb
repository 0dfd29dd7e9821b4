<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CriarGruposCombinadas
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
        Me.NUDgrupos = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NUDdezenas = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NUDmin = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NUDmax = New System.Windows.Forms.NumericUpDown()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancelar = New System.Windows.Forms.Button()
        CType(Me.NUDgrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDdezenas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDmax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cria grupos do filtro Combinadas com dezenas escolhidas ao acaso."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Quantidade de grupos"
        '
        'NUDgrupos
        '
        Me.NUDgrupos.Location = New System.Drawing.Point(270, 48)
        Me.NUDgrupos.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NUDgrupos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDgrupos.Name = "NUDgrupos"
        Me.NUDgrupos.Size = New System.Drawing.Size(60, 20)
        Me.NUDgrupos.TabIndex = 2
        Me.NUDgrupos.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Dezenas por grupo"
        '
        'NUDdezenas
        '
        Me.NUDdezenas.Location = New System.Drawing.Point(270, 78)
        Me.NUDdezenas.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDdezenas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDdezenas.Name = "NUDdezenas"
        Me.NUDdezenas.Size = New System.Drawing.Size(60, 20)
        Me.NUDdezenas.TabIndex = 4
        Me.NUDdezenas.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(230, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Quantidade mínima de dezenas na aposta"
        '
        'NUDmin
        '
        Me.NUDmin.Location = New System.Drawing.Point(270, 108)
        Me.NUDmin.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDmin.Name = "NUDmin"
        Me.NUDmin.Size = New System.Drawing.Size(60, 20)
        Me.NUDmin.TabIndex = 6
        Me.NUDmin.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Quantidade máxima de dezenas na aposta"
        '
        'NUDmax
        '
        Me.NUDmax.Location = New System.Drawing.Point(270, 138)
        Me.NUDmax.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUDmax.Name = "NUDmax"
        Me.NUDmax.Size = New System.Drawing.Size(60, 20)
        Me.NUDmax.TabIndex = 8
        Me.NUDmax.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(216, 180)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 9
        Me.ButtonOk.Text = "Criar"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancelar
        '
        Me.ButtonCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancelar.Location = New System.Drawing.Point(297, 180)
        Me.ButtonCancelar.Name = "ButtonCancelar"
        Me.ButtonCancelar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancelar.TabIndex = 10
        Me.ButtonCancelar.Text = "Cancelar"
        Me.ButtonCancelar.UseVisualStyleBackColor = True
        '
        'CriarGruposCombinadas
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancelar
        Me.ClientSize = New System.Drawing.Size(384, 215)
        Me.Controls.Add(Me.ButtonCancelar)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.NUDmax)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.NUDmin)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.NUDdezenas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.NUDgrupos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CriarGruposCombinadas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Criar grupos Combinadas"
        CType(Me.NUDgrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDdezenas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDmax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUDgrupos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NUDdezenas As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NUDmin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NUDmax As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancelar As System.Windows.Forms.Button
End Class
