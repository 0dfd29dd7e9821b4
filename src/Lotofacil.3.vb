' Declares control fields for this Windows Forms form. Every field is Friend WithEvents. Any
' procedure with a Handles clause naming one of them is wired to the control assigned to that
' field, and unwired from the control it replaces. A field that is still Nothing raises no events.
Partial Public Class Lotofacil

    Inherits System.Windows.Forms.Form


#Region "Propriedades"


    ''' <summary>
    ''' Friend access exposes these controls to all code in the same assembly, not just to the form
    ''' itself.
    ''' </summary>
    Friend WithEvents CbAtivarFiltroEstDezenasXLinhas As CheckBox
    Friend WithEvents GbFiltroEstDezenasXColunas As GroupBox
    Friend WithEvents Label183 As Label
    Friend WithEvents ButtonFiltroEstDezenasXColunas As Button
    Friend WithEvents CbAtivarFiltroEstDezenasXColunas As CheckBox
    Friend WithEvents GbFiltroEstLinhasColunas As GroupBox
    Friend WithEvents Label184 As Label

    Friend WithEvents ButtonFiltroEstLinhasColunas As Button
    Friend WithEvents CbAtivarFiltroEstLinhasColunas As CheckBox
    ''' <summary>
    ''' A ToolStripMenuItem raises Click only after it has been added to a menu's Items collection
    ''' and the user chooses it.
    ''' </summary>
    Friend WithEvents MenuP_Baixar_AtualizarDB As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator

    Friend WithEvents Label185 As Label
    Friend WithEvents TabControlPosicoes_TabPageEspelho As TabPage
    Friend WithEvents PanelEspelhoGeral As Panel
    Friend WithEvents LinkLabelExemploEspelho As LinkLabel
    Friend WithEvents Label186 As Label
    Friend WithEvents GbFiltroEstEspelho As GroupBox
    Friend WithEvents ButtonFiltroEstEspelho As Button
    Friend WithEvents CbAtivarFiltroestEspelho As CheckBox
    Friend WithEvents PanelEspelho As Panel
    Friend WithEvents LabelDescrizioneEspelho As Label
    Friend WithEvents PanelNudReferenciaEst As Panel
    Friend WithEvents Label187 As Label
    ''' <summary>
    ''' NumericUpDown clamps its Value between Minimum and Maximum. Code reading it therefore always
    ''' gets a Decimal inside that range.
    ''' </summary>
    Friend WithEvents NudReferenciaEst As NumericUpDown
    Friend WithEvents TabPageParesImpares_TabPageSanduiche As TabPage
    Friend WithEvents PanelSanduicheGeral As Panel
    Friend WithEvents PanelBarSanduiche As Panel
    Friend WithEvents LLexemploSanduiche_4 As LinkLabel
    Friend WithEvents LLexemploSanduiche_3 As LinkLabel
    Friend WithEvents PanelSanduiche_3 As Panel
    Friend WithEvents Label188 As Label
    Friend WithEvents PanelSanduiche_4 As Panel
    Friend WithEvents Label189 As Label
    Friend WithEvents LLexemploSanduiche_2 As LinkLabel
    Friend WithEvents PanelSanduiche_2 As Panel
    Friend WithEvents Label190 As Label
    Friend WithEvents LLexemploSanduiche_1 As LinkLabel
    Friend WithEvents PanelSanduiche_1 As Panel
    Friend WithEvents Label191 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents LabelDescrizioneSanduiche As Label
    ''' <summary>
    ''' Buttons raise Click from both mouse and keyboard activation, so a single handler covers both
    ''' ways of triggering them.
    ''' </summary>
    Friend WithEvents ButtonPosicoesAuto As Button
    Friend WithEvents ButtonEspelhoAuto As Button
    Friend WithEvents ButtonNaipesAuto As Button
    Friend WithEvents LinkLabelLimparEspelho As LinkLabel
    Friend WithEvents Label193 As Label
    Friend WithEvents ButtonChristiane As Button
    Friend WithEvents Label194 As Label
    Friend WithEvents PanelExcecoesRepeticoesGruposA As Panel
    ''' <summary>
    ''' PictureBox fields only display images, but WithEvents still lets Handles-clause procedures
    ''' respond to their Click events.
    ''' </summary>
    Friend WithEvents PbSetaRepeticoesA As PictureBox
    Friend WithEvents PbSetaExcecoesRepeticoesA As PictureBox
#End Region

End Class
