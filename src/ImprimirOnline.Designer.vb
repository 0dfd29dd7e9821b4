<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImprimirOnline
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImprimirOnline))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonContinuar = New System.Windows.Forms.Button()
        Me.LinkLabelEdge = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(836, 301)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'ButtonContinuar
        '
        Me.ButtonContinuar.Location = New System.Drawing.Point(807, 364)
        Me.ButtonContinuar.Name = "ButtonContinuar"
        Me.ButtonContinuar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonContinuar.TabIndex = 6
        Me.ButtonContinuar.Text = "Continuar"
        Me.ButtonContinuar.UseVisualStyleBackColor = True
        '
        'LinkLabelEdge
        '
        Me.LinkLabelEdge.AutoSize = True
        Me.LinkLabelEdge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabelEdge.Location = New System.Drawing.Point(370, 112)
        Me.LinkLabelEdge.Name = "LinkLabelEdge"
        Me.LinkLabelEdge.Size = New System.Drawing.Size(78, 15)
        Me.LinkLabelEdge.TabIndex = 7
        Me.LinkLabelEdge.TabStop = True
        Me.LinkLabelEdge.Text = "Edge Canary"
        '
        'ImprimirOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 399)
        Me.Controls.Add(Me.LinkLabelEdge)
        Me.Controls.Add(Me.ButtonContinuar)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ImprimirOnline"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Colocar as apostas no carrinho do site ""Loterias Online da Caix" &
    "a"""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonContinuar As Button
    Friend WithEvents LinkLabelEdge As LinkLabel
End Class
