' Partial form that holds page and slip sizes, a scale factor, and a border pen plus small-slip
' flag for each of three sections. The constructor builds the designer controls, and Dispose
' releases the designer's component container before the base form cleans up.
Imports System.Drawing.Printing
Imports ICSharpCode.SharpZipLib.Zip

Partial Public Class ImprimirPapelA4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 210 by 297 matches A4 paper in millimetres.
    ''' </summary>
    Dim Foglio4V_W As Integer = 210
    Dim Foglio4V_H As Integer = 297
    ''' <summary>
    ''' Same 83 by 187 size as TamanhoVolante3aW and TamanhoVolante3aH.
    ''' </summary>
    Dim Foglio1V_W As Integer = 83
    Dim Foglio1V_H As Integer = 187

    Private TamanhoVolante3aW As Integer = 83
    Private TamanhoVolante3aH As Integer = 187

    Dim K As Single = 1.4
    Private ColoreBordoRiquadroCom As New Pen(Color.Tomato, 0.1)
    Private StampaVolantePiccoloCom As Boolean = False

    Private ColoreBordoRiquadro3A As New Pen(Color.Tomato, 0.1)
    Private StampaVolantePiccolo3A As Boolean = False

    Private ColoreBordoRiquadroInd As New Pen(Color.Tomato, 0.1)
    Private StampaVolantePiccoloInd As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Runs only on explicit disposal, and components stays Nothing when the designer added
        ' none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, including finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

End Class
