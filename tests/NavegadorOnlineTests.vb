Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports TelriLix

''' <summary>
''' Imprimir › Online › Continuar puts the bets in the cart through NavegadorWv and the
''' WebView2 stand-in, against a stand-in server of its own; and every designer label that reads
''' its text from the form's .resx gets one.
''' </summary>
<Collection("Lotofacil")>
Public Class NavegadorOnlineTests
    Implements IClassFixture(Of StandInServerFixture)

    ''' <summary>
    ''' Shared server fixture; its Porta gives the local port that the service setting points at
    ''' during the online test.
    ''' </summary>
    Private ReadOnly Fx As StandInServerFixture

    Public Sub New(ByVal Fx As StandInServerFixture)
        Me.Fx = Fx
    End Sub

    ''' <summary>
    ''' The menu click blocks while the ImprimirOnline and NavegadorWv forms run, so a timer ticking
    ''' every 100 ms clicks Continuar once, reads the browser text once it has three lines or 30
    ''' seconds pass, and closes the forms so the click returns.
    ''' </summary>
    <Fact>
    Public Sub OnlineMostraEnderecoEScriptComAsTresApostas()
        Dim F As Lotofacil = FormPrincipale()
        Dim Apostas As Byte()() = {Enumerable.Range(1, 15).Select(Function(N) CByte(N)).ToArray(),
                                   Enumerable.Range(6, 15).Select(Function(N) CByte(N)).ToArray(),
                                   New Byte() {1, 3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 22, 23, 24, 25}}
        ' The global bet list and the service setting are swapped for the test and restored in the
        ' Finally, so later tests see the old values even if the click throws.
        Dim Vecchie As List(Of TipoColonna) = ModuleGlobale.ListaColonne
        Dim VecchioUrl As String = Global.TelriLix.My.MySettings.Default.G_Lotofacil2_com_telmetec_sorteios_Sorteios
        ModuleGlobale.ListaColonne = Apostas.Select(Function(A) New TipoColonna With {.Colonna = A}).ToList()
        Global.TelriLix.My.MySettings.Default("G_Lotofacil2_com_telmetec_sorteios_Sorteios") = "http://localhost:" & Fx.Porta & "/Sorteios.asmx"
        Dim Visto As String = Nothing
        Dim Cliccato As Boolean = False
        Dim Limite As Date = Now.AddSeconds(30)
        Dim Tm As New Timer With {.Interval = 100}
        AddHandler Tm.Tick, Sub()
                                Dim Io As ImprimirOnline = Application.OpenForms.OfType(Of ImprimirOnline)().FirstOrDefault()
                                Dim Nv As NavegadorWv = Application.OpenForms.OfType(Of NavegadorWv)().FirstOrDefault()
                                ' Cliccato keeps Continuar from being clicked on every tick;
                                ' BeginInvoke runs the click after the tick handler returns
                                ' instead of inside it.
                                If Not Cliccato AndAlso Io IsNot Nothing AndAlso Io.Visible Then
                                    Cliccato = True
                                    Io.BeginInvoke(New MethodInvoker(AddressOf Io.ButtonContinuar.PerformClick))
                                ElseIf Nv IsNot Nothing AndAlso (Nv.WebView21.Lines.Length >= 3 OrElse Now > Limite) Then
                                    Visto = Nv.WebView21.Text
                                    Nv.Close()
                                ElseIf Now > Limite AndAlso Io IsNot Nothing Then
                                    Io.Close()
                                End If
                            End Sub
        Tm.Start()
        Try
            F.MenuP_Imprimir_Online.PerformClick()
        Finally
            Tm.Stop()
            Tm.Dispose()
            ModuleGlobale.ListaColonne = Vecchie
            Global.TelriLix.My.MySettings.Default("G_Lotofacil2_com_telmetec_sorteios_Sorteios") = VecchioUrl
        End Try

        Assert.NotNull(Visto)
        ' Expected lines: the address, then the bets joined by "#" with each number as two digits
        ' joined by "-" (1..15 gives "01-02-…-15"), then a script naming the cart action.
        Dim Righe() As String = Visto.Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal("https://www.loteriasonline.caixa.gov.br/", Righe(0))
        Assert.Equal(String.Join("#", Apostas.Select(Function(A) String.Join("-", A.Select(Function(N) N.ToString("00"))))), Righe(1))
        Assert.Contains("colocarnocarrinho", Righe(2))
    End Sub

    <Fact>
    Public Sub NenhumaLabelDoDesignerFicaSemTexto()
        Dim D As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Climbs from the test's base folder until a parent holds src\TelriLix.vbproj.
        Do Until File.Exists(Path.Combine(D.FullName, "src", "TelriLix.vbproj"))
            D = D.Parent
        Loop
        Dim Vuote As New List(Of String)
        For Each Arquivo As String In Directory.GetFiles(Path.Combine(D.FullName, "src"), "*.vb")
            Dim Testo As String = File.ReadAllText(Arquivo)
            ' Picks controls whose Text is loaded from a key matching their own name, e.g.
            ' Label3.Text = resources.GetString("Label3.Text"); the backreference \1 skips lines
            ' where the names differ.
            Dim Nomi = Regex.Matches(Testo, "(\w+)\.Text = resources\.GetString\(""\1\.Text""\)").Cast(Of Match)().Select(Function(M) M.Groups(1).Value).ToList()
            If Nomi.Count = 0 Then Continue For
            ' The form type is read from the file's ComponentResourceManager(GetType(X)) call and
            ' looked up in the TelriLix namespace.
            Dim Tipo As Type = GetType(Lotofacil).Assembly.GetType("TelriLix." & Regex.Match(Testo, "ComponentResourceManager\(GetType\((\w+)\)\)").Groups(1).Value)
            ' The main form is reused and not disposed; other forms are created fresh and disposed
            ' after the check.
            Dim Forma As Form = If(Tipo Is GetType(Lotofacil), FormPrincipale(), CType(Activator.CreateInstance(Tipo), Form))
            For Each Nome As String In Nomi
                ' Single demands exactly one control of that name among nested controls; empty
                ' text is recorded as Type.Name.
                If String.IsNullOrEmpty(Forma.Controls.Find(Nome, True).Single().Text) Then Vuote.Add(Tipo.Name & "." & Nome)
            Next
            If Tipo IsNot GetType(Lotofacil) Then Forma.Dispose()
        Next
        Assert.Empty(Vuote)
    End Sub
End Class
