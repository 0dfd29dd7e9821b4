Partial Class ImprimirPapelA4
    Inherits Form

#Region "Campos"
    Friend WithEvents MenuP As MenuStrip
    Friend WithEvents MenuP_Imprimir As ToolStripMenuItem
    Friend WithEvents MenuP_Imprimir_Proprieta As ToolStripMenuItem
    Friend WithEvents MenuP_Imprimir_Test As ToolStripMenuItem
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ButtonFechar As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents PbVolanteCom As PictureBox
    Friend WithEvents PanelOmbraVolanteComumA4 As Panel
    Friend WithEvents RbVolantesFolhaA4_4 As RadioButton
    Friend WithEvents RbVolantesFolhaA4_3 As RadioButton
    Friend WithEvents RbVolantesFolhaA4_2 As RadioButton
    Friend WithEvents RbVolantesFolhaA4_1 As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CbImprimirCabecalhoCom As CheckBox
    Friend WithEvents CbImprimirNumApostasCom As CheckBox
    Friend WithEvents CbImprimirNomeJogoCom As CheckBox
    Friend WithEvents CbImprimirApostasCom As CheckBox
    Friend WithEvents PanelRBteimosinhaBolao As Panel
    Friend WithEvents RB12concursosCom As RadioButton
    Friend WithEvents RB6concursosCom As RadioButton
    Friend WithEvents RB3ConcursosCom As RadioButton
    Friend WithEvents CBattivaTeimosinhaCom As CheckBox
    Friend WithEvents NUDprimaColonna As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents NUDprimaRiga As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents NUDtraRighe As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents NUDtraColonne As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents NUDsecondoGruppo As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents NUDnumJogo As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents NUDteimosinha As NumericUpDown
    Friend WithEvents Label11 As Label
    Friend WithEvents NUDnomeSite As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents NUDnomeJogo As NumericUpDown
    Friend WithEvents Label13 As Label
    Friend WithEvents NUDtesto As NumericUpDown
    Friend WithEvents PrintPreviewDialogA4 As PrintPreviewDialog
    Friend WithEvents PrintDocumentTestA4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents RBAtivarVolanteCom As RadioButton
    Friend WithEvents Label14 As Label
    Friend WithEvents NUDmarcaDezenasW As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents NUDmarcaDezenasH As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents NUDmarcaPiccolaW As NumericUpDown
#End Region

End Class
