<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelTesto = New System.Windows.Forms.Label()
        Me.PbFecharHelp = New System.Windows.Forms.PictureBox()
        CType(Me.PbFecharHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelTesto
        '
        Me.LabelTesto.AutoSize = True
        Me.LabelTesto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelTesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTesto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTesto.Location = New System.Drawing.Point(1, 1)
        Me.LabelTesto.Name = "LabelTesto"
        Me.LabelTesto.Padding = New System.Windows.Forms.Padding(8)
        Me.LabelTesto.Size = New System.Drawing.Size(59, 33)
        Me.LabelTesto.TabIndex = 1
        Me.LabelTesto.Text = "label1"
        '
        'PbFecharHelp
        '
        Me.PbFecharHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PbFecharHelp.BackColor = System.Drawing.Color.Transparent
        Me.PbFecharHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbFecharHelp.Image = Global.TelriLix.My.Resources.Resources.CancellaNero
        Me.PbFecharHelp.Location = New System.Drawing.Point(108, 72)
        Me.PbFecharHelp.Name = "PbFecharHelp"
        Me.PbFecharHelp.Size = New System.Drawing.Size(20, 20)
        Me.PbFecharHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbFecharHelp.TabIndex = 3
        Me.PbFecharHelp.TabStop = False
        '
        'Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.ClientSize = New System.Drawing.Size(128, 92)
        Me.Controls.Add(Me.PbFecharHelp)
        Me.Controls.Add(Me.LabelTesto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.TransparencyKey = System.Drawing.Color.Red
        CType(Me.PbFecharHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelTesto As Label
    Friend WithEvents PbFecharHelp As PictureBox
End Class
