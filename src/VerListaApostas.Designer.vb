<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VerListaApostas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerListaApostas))
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.ListBoxApostas = New System.Windows.Forms.ListBox()
        Me.CbFontes = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonFechar.Location = New System.Drawing.Point(627, 12)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 0
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'ListBoxApostas
        '
        Me.ListBoxApostas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxApostas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxApostas.FormattingEnabled = True
        Me.ListBoxApostas.HorizontalScrollbar = True
        Me.ListBoxApostas.ItemHeight = 20
        Me.ListBoxApostas.Location = New System.Drawing.Point(12, 47)
        Me.ListBoxApostas.Name = "ListBoxApostas"
        Me.ListBoxApostas.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBoxApostas.Size = New System.Drawing.Size(690, 384)
        Me.ListBoxApostas.TabIndex = 1
        '
        'CbFontes
        '
        Me.CbFontes.FormattingEnabled = True
        Me.CbFontes.Items.AddRange(New Object() {"8", "10", "12", "14", "16"})
        Me.CbFontes.Location = New System.Drawing.Point(102, 12)
        Me.CbFontes.Name = "CbFontes"
        Me.CbFontes.Size = New System.Drawing.Size(59, 21)
        Me.CbFontes.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Tamanho fontes"
        '
        'VerListaApostas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 453)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CbFontes)
        Me.Controls.Add(Me.ListBoxApostas)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VerListaApostas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Lista Apostas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonFechar As System.Windows.Forms.Button
    Friend WithEvents ListBoxApostas As System.Windows.Forms.ListBox
    Friend WithEvents CbFontes As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
