<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploRep1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploRep1))
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PbSorteios = New System.Windows.Forms.PictureBox()
        Me.LabelMsg1 = New System.Windows.Forms.Label()
        Me.LabelMsg2 = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(537, 315)
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteios.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(537, 296)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Sorteio"
        '
        'PbSorteios
        '
        Me.PbSorteios.Location = New System.Drawing.Point(12, 141)
        Me.PbSorteios.Name = "PbSorteios"
        Me.PbSorteios.Size = New System.Drawing.Size(642, 126)
        Me.PbSorteios.TabIndex = 3
        Me.PbSorteios.TabStop = False
        '
        'LabelMsg1
        '
        Me.LabelMsg1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMsg1.Location = New System.Drawing.Point(24, 21)
        Me.LabelMsg1.Name = "LabelMsg1"
        Me.LabelMsg1.Size = New System.Drawing.Size(617, 84)
        Me.LabelMsg1.TabIndex = 4
        Me.LabelMsg1.Text = resources.GetString("LabelMsg1.Text")
        '
        'LabelMsg2
        '
        Me.LabelMsg2.AutoSize = True
        Me.LabelMsg2.Location = New System.Drawing.Point(24, 290)
        Me.LabelMsg2.Name = "LabelMsg2"
        Me.LabelMsg2.Size = New System.Drawing.Size(59, 13)
        Me.LabelMsg2.TabIndex = 5
        Me.LabelMsg2.Text = "LabelMsg2"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(579, 389)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 6
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'ExemploRep1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 424)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.LabelMsg2)
        Me.Controls.Add(Me.LabelMsg1)
        Me.Controls.Add(Me.PbSorteios)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDsorteios)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploRep1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo do filtro ""Repetições na mesma posição, em comparação co" &
    "m o último sorteio"""
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents PbSorteios As PictureBox
    Friend WithEvents LabelMsg1 As Label
    Friend WithEvents LabelMsg2 As Label
    Friend WithEvents ButtonFechar As Button
End Class
