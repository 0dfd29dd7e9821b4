Partial Class Lotofacil

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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

    Friend WithEvents ButtonDorveren As System.Windows.Forms.Button
    Friend WithEvents GbFiltroEstDuquesGeral As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFiltroEstDuquesGeral As System.Windows.Forms.Button
    Friend WithEvents CbAtivarFiltroEstDuquesGeral As System.Windows.Forms.CheckBox
    Friend WithEvents GbFiltroEstTriosGeral As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonFiltroEstTriosGeral As System.Windows.Forms.Button
    Friend WithEvents CbAtivarFiltroEstTriosGeral As System.Windows.Forms.CheckBox
    Friend WithEvents LabelDescrizionePulosInterrupcoes As System.Windows.Forms.Label
    Friend WithEvents TabPagePontuacao2 As System.Windows.Forms.TabPage
    Friend WithEvents TabControlPontuacao As System.Windows.Forms.TabControl
    Friend WithEvents TabControlPontuacao_TabPagePontuacaoNova As System.Windows.Forms.TabPage
    Friend WithEvents PanelPontuacaoNovaGeral As System.Windows.Forms.Panel
    Friend WithEvents LabelDescrizionePontuacao50 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents GbFiltroEstPontuacao50 As System.Windows.Forms.GroupBox
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents ButtonFiltroEstPontuacao50 As System.Windows.Forms.Button
    Friend WithEvents CbAtivarFiltroEstPontuacao50 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelNudPontuacao50 As System.Windows.Forms.Panel
    Friend WithEvents NudP50Fim As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents NudP50Intervalo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents PanelPontuacaoNova As System.Windows.Forms.Panel
    Friend WithEvents TabControlPontuacao_TabPagePontuacaoVelha As System.Windows.Forms.TabPage
    Friend WithEvents TabControlPontuacao_TabPagePontuacaoNovaSoma As System.Windows.Forms.TabPage
    Friend WithEvents PanelPontuacaoNovaSomaGeral As System.Windows.Forms.Panel
    Friend WithEvents PanelPontuacaoNovaSoma As System.Windows.Forms.Panel
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents LabelDescrizionePontuacao50Soma As System.Windows.Forms.Label
End Class
