<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BoxEstatisticasSorteios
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
        Me.LabelSorteios = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LabelSorteios
        '
        Me.LabelSorteios.AutoSize = True
        Me.LabelSorteios.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSorteios.Location = New System.Drawing.Point(12, 9)
        Me.LabelSorteios.Name = "LabelSorteios"
        Me.LabelSorteios.Size = New System.Drawing.Size(43, 17)
        Me.LabelSorteios.TabIndex = 0
        Me.LabelSorteios.Text = "Label"
        '
        'BoxEstatisticasSorteios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(107, 171)
        Me.Controls.Add(Me.LabelSorteios)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(113, 365)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(113, 50)
        Me.Name = "BoxEstatisticasSorteios"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "   Lista Sorteios"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSorteios As System.Windows.Forms.Label
End Class
