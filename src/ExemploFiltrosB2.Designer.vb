<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExemploFiltrosB2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploFiltrosB2))
        Me.PanelFiltroB = New System.Windows.Forms.Panel()
        Me.PanelSorteios = New System.Windows.Forms.Panel()
        Me.LabelData2 = New System.Windows.Forms.Label()
        Me.LabelData = New System.Windows.Forms.Label()
        Me.NUDsorteios = New System.Windows.Forms.NumericUpDown()
        Me.LabelSorteios = New System.Windows.Forms.Label()
        Me.PanelDezSorteio = New System.Windows.Forms.Panel()
        Me.LabelSorteio = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelDescrizione = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.PanelSorteios.SuspendLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFiltroB
        '
        Me.PanelFiltroB.BackColor = System.Drawing.Color.White
        Me.PanelFiltroB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFiltroB.Location = New System.Drawing.Point(12, 256)
        Me.PanelFiltroB.Name = "PanelFiltroB"
        Me.PanelFiltroB.Size = New System.Drawing.Size(714, 172)
        Me.PanelFiltroB.TabIndex = 0
        '
        'PanelSorteios
        '
        Me.PanelSorteios.Controls.Add(Me.LabelData2)
        Me.PanelSorteios.Controls.Add(Me.LabelData)
        Me.PanelSorteios.Controls.Add(Me.NUDsorteios)
        Me.PanelSorteios.Controls.Add(Me.LabelSorteios)
        Me.PanelSorteios.Enabled = False
        Me.PanelSorteios.Location = New System.Drawing.Point(510, 111)
        Me.PanelSorteios.Name = "PanelSorteios"
        Me.PanelSorteios.Size = New System.Drawing.Size(216, 64)
        Me.PanelSorteios.TabIndex = 60
        '
        'LabelData2
        '
        Me.LabelData2.BackColor = System.Drawing.Color.White
        Me.LabelData2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelData2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelData2.Location = New System.Drawing.Point(12, 28)
        Me.LabelData2.Name = "LabelData2"
        Me.LabelData2.Size = New System.Drawing.Size(109, 23)
        Me.LabelData2.TabIndex = 10
        Me.LabelData2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelData
        '
        Me.LabelData.AutoSize = True
        Me.LabelData.Location = New System.Drawing.Point(9, 13)
        Me.LabelData.Name = "LabelData"
        Me.LabelData.Size = New System.Drawing.Size(30, 13)
        Me.LabelData.TabIndex = 9
        Me.LabelData.Text = "Data"
        '
        'NUDsorteios
        '
        Me.NUDsorteios.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUDsorteios.Location = New System.Drawing.Point(127, 29)
        Me.NUDsorteios.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUDsorteios.Name = "NUDsorteios"
        Me.NUDsorteios.Size = New System.Drawing.Size(76, 23)
        Me.NUDsorteios.TabIndex = 7
        Me.NUDsorteios.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelSorteios
        '
        Me.LabelSorteios.AutoSize = True
        Me.LabelSorteios.Location = New System.Drawing.Point(124, 13)
        Me.LabelSorteios.Name = "LabelSorteios"
        Me.LabelSorteios.Size = New System.Drawing.Size(52, 13)
        Me.LabelSorteios.TabIndex = 8
        Me.LabelSorteios.Text = "Concurso"
        '
        'PanelDezSorteio
        '
        Me.PanelDezSorteio.Location = New System.Drawing.Point(12, 191)
        Me.PanelDezSorteio.Name = "PanelDezSorteio"
        Me.PanelDezSorteio.Size = New System.Drawing.Size(714, 37)
        Me.PanelDezSorteio.TabIndex = 61
        '
        'LabelSorteio
        '
        Me.LabelSorteio.AutoSize = True
        Me.LabelSorteio.Location = New System.Drawing.Point(12, 175)
        Me.LabelSorteio.Name = "LabelSorteio"
        Me.LabelSorteio.Size = New System.Drawing.Size(13, 13)
        Me.LabelSorteio.TabIndex = 62
        Me.LabelSorteio.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Exemplo de filtro"
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.Location = New System.Drawing.Point(12, 22)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(714, 74)
        Me.LabelDescrizione.TabIndex = 66
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(651, 446)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 67
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'ExemploFiltrosB2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 481)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.LabelDescrizione)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelSorteio)
        Me.Controls.Add(Me.PanelDezSorteio)
        Me.Controls.Add(Me.PanelSorteios)
        Me.Controls.Add(Me.PanelFiltroB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploFiltrosB2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo filtros ""Dezenas combinadas"""
        Me.PanelSorteios.ResumeLayout(False)
        Me.PanelSorteios.PerformLayout()
        CType(Me.NUDsorteios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelFiltroB As Panel
    Friend WithEvents PanelSorteios As Panel
    Friend WithEvents LabelData2 As Label
    Friend WithEvents LabelData As Label
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents LabelSorteios As Label
    Friend WithEvents PanelDezSorteio As Panel
    Friend WithEvents LabelSorteio As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelDescrizione As Label
    Friend WithEvents ButtonFechar As Button
End Class
