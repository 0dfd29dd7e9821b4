<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExemploRepeticoesSomaDiff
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExemploRepeticoesSomaDiff))
        LabelMsg1 = New Label()
        PanelSomaDiff = New Panel()
        Label1 = New Label()
        NUDsorteios = New NumericUpDown()
        PanelFiltro = New Panel()
        LabelDescrizioneRepeticoesSomaDiff = New Label()
        CType(NUDsorteios, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' LabelMsg1
        ' 
        LabelMsg1.Font = New Font("Arial", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelMsg1.Location = New Point(12, 9)
        LabelMsg1.Name = "LabelMsg1"
        LabelMsg1.Size = New Size(515, 84)
        LabelMsg1.TabIndex = 5
        LabelMsg1.Text = resources.GetString("LabelMsg1.Text")
        ' 
        ' PanelSomaDiff
        ' 
        PanelSomaDiff.AutoSize = True
        PanelSomaDiff.Location = New Point(47, 121)
        PanelSomaDiff.Name = "PanelSomaDiff"
        PanelSomaDiff.Size = New Size(174, 338)
        PanelSomaDiff.TabIndex = 6
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(836, 51)
        Label1.Name = "Label1"
        Label1.Size = New Size(40, 13)
        Label1.TabIndex = 8
        Label1.Text = "Sorteio"
        ' 
        ' NUDsorteios
        ' 
        NUDsorteios.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        NUDsorteios.Location = New Point(836, 70)
        NUDsorteios.Name = "NUDsorteios"
        NUDsorteios.Size = New Size(89, 23)
        NUDsorteios.TabIndex = 7
        ' 
        ' PanelFiltro
        ' 
        PanelFiltro.AutoSize = True
        PanelFiltro.Location = New Point(302, 121)
        PanelFiltro.Name = "PanelFiltro"
        PanelFiltro.Size = New Size(755, 431)
        PanelFiltro.TabIndex = 9
        ' 
        ' LabelDescrizioneRepeticoesSomaDiff
        ' 
        LabelDescrizioneRepeticoesSomaDiff.BackColor = Color.WhiteSmoke
        LabelDescrizioneRepeticoesSomaDiff.ForeColor = Color.OrangeRed
        LabelDescrizioneRepeticoesSomaDiff.Location = New Point(580, 5)
        LabelDescrizioneRepeticoesSomaDiff.Name = "LabelDescrizioneRepeticoesSomaDiff"
        LabelDescrizioneRepeticoesSomaDiff.Size = New Size(502, 23)
        LabelDescrizioneRepeticoesSomaDiff.TabIndex = 58
        LabelDescrizioneRepeticoesSomaDiff.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' ExemploRepeticoesSomaDiff
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1094, 576)
        Controls.Add(LabelDescrizioneRepeticoesSomaDiff)
        Controls.Add(PanelFiltro)
        Controls.Add(Label1)
        Controls.Add(NUDsorteios)
        Controls.Add(PanelSomaDiff)
        Controls.Add(LabelMsg1)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "ExemploRepeticoesSomaDiff"
        StartPosition = FormStartPosition.CenterScreen
        Text = "TelriLix - Exemplo do filtro ""Repetiçõs das somas das diferenças, em comparação com o último sorteio."""
        CType(NUDsorteios, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents LabelMsg1 As Label
    Friend WithEvents PanelSomaDiff As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents NUDsorteios As NumericUpDown
    Friend WithEvents PanelFiltro As Panel
    Friend WithEvents LabelDescrizioneRepeticoesSomaDiff As Label
End Class
