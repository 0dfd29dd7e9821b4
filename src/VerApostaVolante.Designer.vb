<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VerApostaVolante
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerApostaVolante))
        PbQuadrantes = New PictureBox()
        CType(PbQuadrantes, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' PbQuadrantes
        ' 
        PbQuadrantes.Location = New Point(25, 41)
        PbQuadrantes.Name = "PbQuadrantes"
        PbQuadrantes.Size = New Size(127, 300)
        PbQuadrantes.TabIndex = 0
        PbQuadrantes.TabStop = False
        ' 
        ' VerApostaVolante
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.White
        ClientSize = New Size(175, 365)
        Controls.Add(PbQuadrantes)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "VerApostaVolante"
        StartPosition = FormStartPosition.Manual
        Text = "VerAposta"
        CType(PbQuadrantes, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents PbQuadrantes As PictureBox
End Class
