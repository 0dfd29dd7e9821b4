Partial Class Lotofacil
    Inherits System.Windows.Forms.Form

    Friend WithEvents CbAtivarFiltroEstPares As CheckBox
    Friend WithEvents GbFiltroEstRepeticoes As GroupBox
    Friend WithEvents Label38 As Label
    Friend WithEvents ButtonFiltroEstRepeticoes As Button
    Friend WithEvents CbAtivarFiltroEstRepeticoes As CheckBox

    Friend WithEvents TPR_Diferencas As TabPage

    Friend WithEvents PanelRepeticoesSomaDiffGeral As Panel
    Friend WithEvents LLexemploRepeticoesSomaDiff As LinkLabel
    Friend WithEvents LabelDescrizioneRepeticoesSomaDiff As Label
    Friend WithEvents PanelNumSorteioRepeticoesSomaDiff As Panel
    Friend WithEvents NUDsorteioDeReferenciaSomaDiff As NumericUpDown
    Friend WithEvents Label165 As Label
    Friend WithEvents PanelRepeticoesSomaDiff As Panel
    Friend WithEvents Label164 As Label
    Friend WithEvents LLLimparRepeticoesSomaDiff As LinkLabel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Label166 As Label
    Friend WithEvents Label167 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents TabControlSomas_TabPageSomasED As TabPage
    Friend WithEvents PanelSomasEDGeral As Panel
    Friend WithEvents PanelSomasED As Panel
    Friend WithEvents Label173 As Label
    Friend WithEvents LabelDescrizioneSomasED As Label
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Label169 As Label
    Friend WithEvents Label170 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents LLLimparSomasED As LinkLabel
    Friend WithEvents LLexemploSomasED As LinkLabel
    Friend WithEvents Label172 As Label
    Friend WithEvents LabelErros As Label

    Friend WithEvents TabControlNaipes As TabControl
    Friend WithEvents TabControlNaipes_TabPageGrupos As TabPage
    Friend WithEvents TabControlNaipes_TabPageColunas As TabPage

    Friend WithEvents PanelNaipesColunasGeral As Panel
    Friend WithEvents PanelNaipesColunas As Panel
    Friend WithEvents LLExemploNaipesColunas As LinkLabel
    Friend WithEvents LabelDescrizioneNaipesColunas As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label178 As Label

    Friend WithEvents TabControlPosicoes_TabPageGrupos10 As TabPage
    Friend WithEvents PanelGrupos10Geral As Panel
    Friend WithEvents ButtonFiltroEstGrupos10 As Button
    Friend WithEvents CbAtivarFiltroEstGrupos10 As CheckBox

    Friend WithEvents PanelGrupos10 As Panel
    Friend WithEvents Label179 As Label
    Friend WithEvents NUDgrupos10 As NumericUpDown
    Friend WithEvents PanelGrupos10Buttons As Panel
    Friend WithEvents Label180 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents NUDsorteioDeReferenciaPosicaoRep As NumericUpDown

    Friend WithEvents GbFiltroEstDezenasXLinhas As GroupBox
    Friend WithEvents Label182 As Label
    Friend WithEvents ButtonFiltroEstDezenasXLinhas As Button

End Class
