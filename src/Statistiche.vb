' Declares the state of the Statistiche window, a Windows Forms form. Its controls are grid
' columns, labels, buttons, a check box, a tab control with three pages, a picture box beside a
' vertical scroll bar, progress bars, a numeric selector and a save dialog. Private integers,
' strings and byte arrays sit at class level, so every method of the form shares them between
' calls. The controls are declared WithEvents, so Handles clauses follow whatever instance is
' assigned to each field.
Imports System.Deployment.Application
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Statistiche
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents n5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents n15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CSN As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cancella is an image column, so its cells show a picture rather than editable text, and
    ''' clicks on it arrive through the grid's cell events.
    ''' </summary>
    Friend WithEvents Cancella As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GroupBoxVerificarDaFile As GroupBox
    Friend WithEvents LabelVerificarDaArquivo As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents CheckBoxVerificarDaFile As CheckBox
    Friend WithEvents ButtonVerificarDaArquivo As Button
    Friend WithEvents TabControlSorteios As TabControl
    Friend WithEvents TabPageSorteios_Numeros As TabPage
    Friend WithEvents TabPageSorteios_Grafico As TabPage
    Friend WithEvents Pbox As PictureBox
    ''' <summary>
    ''' A VScrollBar does not move the picture box by itself; code must read its Value and redraw or
    ''' shift the image accordingly.
    ''' </summary>
    Friend WithEvents BarraV As VScrollBar
    Friend WithEvents ButtonExportar As Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file name, so export should
    ''' check that result before writing.
    ''' </summary>
    Friend WithEvents SaveFileDialogExportar As SaveFileDialog
    Friend WithEvents PbBarra As ProgressBar
    Friend WithEvents PbBarraV As ProgressBar
    Friend WithEvents TabPageFracoes As TabPage
    Friend WithEvents PanelGeralFracoesCombinacoes As Panel
    Friend WithEvents LabelQuantFracoesCombinacoes As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents PanelFracoesCombinacoes As Panel
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal clamped between Minimum and Maximum, so it needs converting
    ''' before use as an Integer count.
    ''' </summary>
    Friend WithEvents NUDfracoes As NumericUpDown
    Friend WithEvents Label40 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents LabelFracoesQuantidadeDeCombinacoes As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents ButtonFracoesProcessar As Button
    Friend WithEvents PbFracoes As ProgressBar
    Friend WithEvents DGVfracoes As DataGridView
    Friend WithEvents ButtonFracoesVer As Button
    Friend WithEvents Label42 As Label
    Friend WithEvents ComboBoxFracoesVer As ComboBox
    Friend WithEvents DGV_Fracoes_Ultimo As DataGridViewTextBoxColumn
    Friend WithEvents DGV_Fracoes_Combinacao As DataGridViewTextBoxColumn
    Friend WithEvents DGV_Fracoes_Quantidade As DataGridViewTextBoxColumn
    Friend WithEvents ButtonFracoesExportar As Button
    Friend WithEvents LinkLabelLerTextFracoes As LinkLabel

    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until ReDim or assignment, and indexing them
    ''' earlier throws NullReferenceException.
    ''' </summary>
    Private Risultato() As TipoRisultati
    Private FinestraW As Integer
    Private FinestraH As Integer
    Private X1 As Integer
    Private X2 As Integer
    Private Y1 As Integer
    Private Y2 As Integer
    Private W As Integer
    Private H As Integer
    Private ArrayLC() As String
    Private IncBarra As Integer
    Private ElPerson As Integer
    ''' <summary>
    ''' Byte elements hold only 0 to 255; with overflow checking on, storing 256 or -1 raises
    ''' OverflowException.
    ''' </summary>
    Private ColonnaMax() As Byte
    Private ColonnaMin() As Byte
    Private NudInizioAf As Integer
    Private NudFineAf As Integer
    Private Wg As Integer

    ''' <summary>
    ''' As an Integer, this count cannot exceed 2,147,483,647; a larger result overflows on
    ''' assignment.
    ''' </summary>
    Private FracoesQuant As Integer
    Private IncListaFracoes As Integer
    Private ColonnaFrac() As Byte
End Class
