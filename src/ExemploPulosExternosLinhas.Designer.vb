<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploPulosExternosLinhas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploPulosExternosLinhas))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelDescrizionePulosExternos = New System.Windows.Forms.Label()
        Me.NUD = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonFechar = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelPulosExternosTotais = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelPulosExternos = New System.Windows.Forms.Panel()
        Me.PbDezenas = New System.Windows.Forms.PictureBox()
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(331, 95)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'LabelDescrizionePulosExternos
        '
        Me.LabelDescrizionePulosExternos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelDescrizionePulosExternos.ForeColor = System.Drawing.Color.OrangeRed
        Me.LabelDescrizionePulosExternos.Location = New System.Drawing.Point(399, 9)
        Me.LabelDescrizionePulosExternos.Name = "LabelDescrizionePulosExternos"
        Me.LabelDescrizionePulosExternos.Size = New System.Drawing.Size(412, 37)
        Me.LabelDescrizionePulosExternos.TabIndex = 98
        Me.LabelDescrizionePulosExternos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NUD
        '
        Me.NUD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD.Location = New System.Drawing.Point(401, 78)
        Me.NUD.Name = "NUD"
        Me.NUD.Size = New System.Drawing.Size(76, 26)
        Me.NUD.TabIndex = 101
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(398, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Concurso"
        '
        'ButtonFechar
        '
        Me.ButtonFechar.Location = New System.Drawing.Point(746, 424)
        Me.ButtonFechar.Name = "ButtonFechar"
        Me.ButtonFechar.Size = New System.Drawing.Size(75, 23)
        Me.ButtonFechar.TabIndex = 111
        Me.ButtonFechar.Text = "Fechar"
        Me.ButtonFechar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(288, 341)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 13)
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Pulos externos - Totais"
        '
        'PanelPulosExternosTotais
        '
        Me.PanelPulosExternosTotais.AutoSize = True
        Me.PanelPulosExternosTotais.Location = New System.Drawing.Point(291, 357)
        Me.PanelPulosExternosTotais.Name = "PanelPulosExternosTotais"
        Me.PanelPulosExternosTotais.Size = New System.Drawing.Size(519, 61)
        Me.PanelPulosExternosTotais.TabIndex = 109
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(517, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Pulos externos"
        '
        'PanelPulosExternos
        '
        Me.PanelPulosExternos.AutoSize = True
        Me.PanelPulosExternos.Location = New System.Drawing.Point(291, 141)
        Me.PanelPulosExternos.Name = "PanelPulosExternos"
        Me.PanelPulosExternos.Size = New System.Drawing.Size(473, 109)
        Me.PanelPulosExternos.TabIndex = 107
        '
        'PbDezenas
        '
        Me.PbDezenas.Location = New System.Drawing.Point(26, 120)
        Me.PbDezenas.Name = "PbDezenas"
        Me.PbDezenas.Size = New System.Drawing.Size(231, 171)
        Me.PbDezenas.TabIndex = 106
        Me.PbDezenas.TabStop = False
        '
        'ExemploPulosExternosLinhas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(833, 459)
        Me.Controls.Add(Me.ButtonFechar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PanelPulosExternosTotais)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PanelPulosExternos)
        Me.Controls.Add(Me.PbDezenas)
        Me.Controls.Add(Me.NUD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelDescrizionePulosExternos)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExemploPulosExternosLinhas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelriLix - Exemplo Pulos Externos nas Linhas"
        CType(Me.NUD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbDezenas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents LabelDescrizionePulosExternos As Label
    Friend WithEvents NUD As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents PanelPulosExternosTotais As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents PanelPulosExternos As Panel
    Friend WithEvents PbDezenas As PictureBox
End Class
