' Holds the state of the Statistiche form: a 151-slot integer array, several Boolean flags, six
' lists of integer arrays, two 25-byte arrays, and the fonts, pens, brushes and positions used to
' draw a header strip, a left-hand row column and tens cells with separate even and odd
' backgrounds. Several starting positions are computed from fields declared earlier, so their
' declaration order matters. The constructor builds the designer controls, and Dispose releases
' the designer's component container before disposing the base form.
Partial Public Class Statistiche
    Inherits System.Windows.Forms.Form

#Region "Dichiarazione Variabili"

    ''' <summary>
    ''' Declared with upper bound 150, so it has 151 elements, indices 0 to 150.
    ''' </summary>
    Private Elenco(150) As Int32
    Private PresenzaMax As Int16 = 0
    Private CellaInizio As Byte = 2
    Private CellaFine As Byte = 16
    Private TerminaVerifica As Boolean = False
    Private InElaborazione As Boolean = False
    Private Termina As Boolean = False
    Private BarraDecPers As Boolean = False
    Private ClickDecPers As Boolean = False
    Private BarraIncPers As Boolean = True
    Private ClickIncPers As Boolean = False
    ''' <summary>
    ''' Upper bound 24 gives 25 elements, indices 0 to 24; ArFracoesComb below has the same size.
    ''' </summary>
    Private ArDez(24) As Byte
    Private L15 As New Generic.List(Of Integer())
    Private L16 As New Generic.List(Of Integer())
    Private L17 As New Generic.List(Of Integer())
    Private L18 As New Generic.List(Of Integer())
    Private L19 As New Generic.List(Of Integer())
    Private L20 As New Generic.List(Of Integer())
    Private BeneteVerificato As Boolean = False


#Region "Dichiarazioni Testa"

    Private SpazioSx As Single = 65
    Private RigheXpagina As Integer = 20
    Private FontFamilySansSerif As New FontFamily("Microsoft Sans Serif")
    Private FontFamilyArial As New FontFamily("Arial")

    ''' <summary>
    ''' Field initializers run in declaration order, so SpazioSx must stay above this line;
    ''' CInt(65.0) gives 65.
    ''' </summary>
    Private PosXoriginale As Int32 = CInt(SpazioSx)
    Private PosY As Int32 = 2
    Private Hg As Int32 = 20
    Private SformatTop As New StringFormat(StringFormatFlags.NoClip)
    Private ColoreTestoTop As Brush = Brushes.Blue
    Private FontTop As New Font(FontFamilyArial, 8.25, FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    Private PenTop As New Pen(Color.Silver)
    Private FondoTop As Brush = Brushes.Gainsboro

#End Region


#Region "Dichiarazioni Riga Sx"

    Private PosXRigaOriginale As Int32 = 2
    ''' <summary>
    ''' Computed from PosY and Hg, which must stay declared above: 2 + 20 + 2 = 24, so the first row
    ''' starts 2 units below the header's bottom edge.
    ''' </summary>
    Private PosYRigaOriginale As Integer = PosY + Hg + 2
    Private AltRiga As Int32 = 20
    Private SformatSx As New StringFormat(StringFormatFlags.NoClip)
    Private ColoreTestoSx As Brush = System.Drawing.Brushes.Blue
    Private FontSx As New Font(FontFamilyArial, 8.25, FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    Private FontSxQ As New Font(FontFamilyArial, 10, FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    Private PenSx As New Pen(Color.Silver)
    Private FondoSx As Brush = Brushes.Gainsboro
    Private Pal As Int32 = 12

#End Region

#Region "Dichiarazioni Decine"

    Private PosXDezOriginale As Int32 = CInt(SpazioSx)
    Private SformatDez As New StringFormat(StringFormatFlags.NoClip)
    Private ColoreTestoDez As Brush = Brushes.Black
    Private FontDez As New Font(FontFamilyArial, 8.25, FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    Private PenDez As New Pen(Color.WhiteSmoke)
    Private FondoDezPari As Brush = Brushes.Snow
    Private FondoDezDispari As Brush = Brushes.Ivory

#End Region

#End Region

    Private ProgrammaIniziato As Boolean = False

    Private ArFracoesComb(24) As Byte
    Private ListFracNumeri As New Generic.List(Of Byte)
    Private IntervalloDoEventsFrac As Int32 = 1000

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal (disposing True); the base
        ' Dispose runs in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form

End Class
