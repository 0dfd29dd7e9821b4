' Keeps private state fields for the form, builds its designer controls when constructed and
' releases designer components when disposed.
Imports System.Drawing.Printing

Imports ICSharpCode.SharpZipLib.Zip

Imports TelriLix.ModuleGlobale
Imports TelriLix.Stampa
Imports TelriLix.StampanteTermica

Partial Public Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

#Region "Variabili Private"
    Private YscrittaSito As Integer = 15
    Private AlturaLinhasBolao As Single = 15
    Private InicioIntervalo As Integer = 0
    Private FimIntervalo As Integer = 0
    Dim ListaColonneIntervalo As New List(Of TipoColonna)

#End Region

    ''' <summary>
    ''' The form's controls exist only once InitializeComponent has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and only when the designer created
        ' the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in either case.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form

End Class
