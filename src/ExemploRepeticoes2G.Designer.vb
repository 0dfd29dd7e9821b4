<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploRepeticoes2G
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploRepeticoes2G))
        Me.LabelMsg1 = New System.Windows.Forms.Label()
        Me.PbSorteios = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.LabelMsg2 = New System.Windows.Forms.Label()
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelMsg1
        '
        Me.LabelMsg1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMsg1.Location = New System.Drawing.Point(12, 9)
        Me.LabelMsg1.Name = "LabelMsg1"
        Me.LabelMsg1.Size = New System.Drawing.Size(734, 98)
        Me.LabelMsg1.TabIndex = 5
        Me.LabelMsg1.Text = resources.GetString("LabelMsg1.Text")
        '
        'PbSorteios
        '
        Me.PbSorteios.Location = New System.Drawing.Point(30, 140)
        Me.PbSorteios.Name = "PbSorteios"
        Me.PbSorteios.Size = New System.Drawing.Size(642, 126)
        Me.PbSorteios.TabIndex = 6
        Me.PbSorteios.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(583, 285)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Sorteio"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(583, 304)
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(89, 23)
        Me.NUDsorteios.TabIndex = 7
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(670, 407)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 9
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'LabelMsg2
        '
        Me.LabelMsg2.AutoSize = True
        Me.LabelMsg2.Location = New System.Drawing.Point(27, 288)
        Me.LabelMsg2.Name = "LabelMsg2"
        Me.LabelMsg2.Size = New System.Drawing.Size(59, 13)
        Me.LabelMsg2.TabIndex = 10
        Me.LabelMsg2.Text = "LabelMsg2"
        '
        'ExemploRepeticoes2G
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 442)
        Me.Controls.Add(Me.LabelMsg2)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUDsorteios)
        Me.Controls.Add(Me.PbSorteios)
        Me.Controls.Add(Me.LabelMsg1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploRepeticoes2G"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo repetições 2 grupos"
        CType(Me.PbSorteios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelMsg1 As Label
    Friend WithEvents PbSorteios As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents LabelMsg2 As Label
End Class
