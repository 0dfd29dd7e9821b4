Imports System.ComponentModel
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control here is declared Friend WithEvents, so handlers written with a Handles clause
    ''' stay attached to whatever instance the field holds. Assigning a new control to one of these
    ''' fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label20 As Label
    Friend WithEvents PanelNomeJogoInd2 As Panel
    Friend WithEvents CbImprimirNomeJogoInd As CheckBox
    Friend WithEvents CbImprimirNumVolInd As CheckBox
    Friend WithEvents PanelNomeJogoInd As Panel
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between the control's Minimum and Maximum, so code
    ''' that uses it as an Integer offset must convert it.
    ''' </summary>
    Friend WithEvents NUDnomeJogoInd As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents NUDprimaColonnaInd As NumericUpDown
    Friend WithEvents PbNomeJogoInd As PictureBox
    ''' <summary>
    ''' Fields with the 3A suffix form one group that starts with this TabPage. Most settings in it
    ''' are a Panel holding a NumericUpDown and a Label, often with a matching PictureBox.
    ''' </summary>
    Friend WithEvents TabPageVolante3Apostas As TabPage
    Friend WithEvents PanelVolante3A As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents PbPrimaRiga3A As PictureBox
    Friend WithEvents PbPrimaColonna3A As PictureBox
    Friend WithEvents PbTraRighe3A As PictureBox
    Friend WithEvents PbSecondoGruppo3A As PictureBox
    Friend WithEvents PbTraColonne3A As PictureBox
    Friend WithEvents PbNumJogo3A As PictureBox
    Friend WithEvents PbNomeJogo3A As PictureBox
    Friend WithEvents PbTerzoGruppo3A As PictureBox
    ''' <summary>
    ''' A RadioButton clears the other radio buttons in the same parent container when it becomes
    ''' checked, so the container it sits in decides which buttons exclude each other.
    ''' </summary>
    Friend WithEvents RBAtivarVolante3A As RadioButton
    Friend WithEvents PanelTraColonne3A As Panel
    Friend WithEvents NUDtraColonne3A As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents PanelTraRighe3A As Panel
    Friend WithEvents NUDtraRighe3A As NumericUpDown
    Friend WithEvents Label27 As Label
    Friend WithEvents PanelPrimaRiga3A As Panel
    Friend WithEvents NUDprimaRiga3A As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents PanelPrimaColonna3A As Panel
    Friend WithEvents NUDprimaColonna3A As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents PanelNomeJogo3A2 As Panel
    ''' <summary>
    ''' CheckBox.Checked is False unless the designer code or the user sets it. Code reading these
    ''' gets a plain Boolean, with no third state unless ThreeState is enabled.
    ''' </summary>
    Friend WithEvents CbImprimirNomeJogo3A As CheckBox
    Friend WithEvents CbImprimirNumVol3A As CheckBox
    Friend WithEvents PanelNomeJogo3A As Panel
    Friend WithEvents NUDnomeJogo3A As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents PanelNumJogo3A As Panel
    Friend WithEvents NUDnumJogo3A As NumericUpDown
    Friend WithEvents Label30 As Label
    Friend WithEvents PanelSecondoGruppo3A As Panel
    Friend WithEvents NUDsecondoGruppo3A As NumericUpDown
    Friend WithEvents Label29 As Label
    Friend WithEvents PanelTerzoGruppo3A As Panel
    Friend WithEvents NUDterzoGruppo3A As NumericUpDown
    Friend WithEvents Label33 As Label
    Friend WithEvents PanelTeimosinha3A As Panel
    Friend WithEvents NUDteimosinha3A As NumericUpDown
    Friend WithEvents Label34 As Label
    Friend WithEvents PbTeimosinha3A As PictureBox
    ''' <summary>
    ''' Despite the Cb prefix used for checkboxes elsewhere, this is a ComboBox. SelectedIndex is -1
    ''' and SelectedItem is Nothing until an entry is chosen.
    ''' </summary>
    Friend WithEvents CbMarca3A As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents PanelBolao3A2 As Panel
    Friend WithEvents CbAtivarBolao3A As CheckBox
    Friend WithEvents Label32 As Label
    ''' <summary>
    ''' Like the other NumericUpDown fields, this holds a Decimal within its Minimum and Maximum, so
    ''' a count read from it needs converting before integer arithmetic.
    ''' </summary>
    Friend WithEvents NUDcotasBolao3A As NumericUpDown
    Friend WithEvents PanelBolao3A As Panel
    ''' <summary>
    ''' Fields with the 19_20 suffix form a separate group built the same way as the 3A group, with
    ''' a Panel, NumericUpDown and Label per setting.
    ''' </summary>
    Friend WithEvents PanelNomeJogoInd19_20 As Panel
    Friend WithEvents NUDnomeJogoInd19_20 As NumericUpDown
    Friend WithEvents Label66 As Label
    Friend WithEvents PanelBolaoInd219_20 As Panel
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents NUDcotasBolaoInd19_20 As NumericUpDown
    Friend WithEvents PanelBolaoInd19_20 As Panel
    Friend WithEvents NUDbolaoInd19_20 As NumericUpDown
    Friend WithEvents CbAtivarBolaoInd19_20 As CheckBox
    ''' <summary>
    ''' A ToolStripMenuItem raises Click when it is chosen from its menu. As a WithEvents field, it
    ''' can be handled through a Handles clause.
    ''' </summary>
    Friend WithEvents MenuP_Intervalo As ToolStripMenuItem

    ''' <summary>
    ''' Declared with Dim at class level, these fields are Private. They keep their values between
    ''' events, for example across successive PrintPage calls of one job. Nothing here resets them
    ''' when a new job starts.
    ''' </summary>
    Dim Inc As Integer

    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Dim NumVol As Integer

End Class
