Partial Module ModuleGlobale

    ''' <summary>
    ''' Scale factors for sizes and fonts of the controls built at run time (designed at 96 DPI):
    ''' the screen DPI divided by 96, read once when the module is first used; 1 when the screen
    ''' cannot be read.
    ''' </summary>
    Public FW As Single = RapportoDpiSchermo(True)
    Public FH As Single = RapportoDpiSchermo(False)

    ''' <summary>
    ''' Statistics state, one module-wide instance per statistic (same style as ModuleGlobale.RiAssegnaStatistiche).
    ''' </summary>
    Public GruposPPosicao As TipoGruposPorPosicao
    Public Conjuntos As TipoConjuntos
    Public Opostos As TipoOpostos
    Public Quadrantes As TipoQuadrantes
    Public QuadrantesRep_QualquerP As TipoQuadrantesRep
    Public QuadrantesRep_MesmaP As TipoQuadrantesRep
    Public CSN As TipoCSN
    Public Somas2 As TipoSomas2
    Public AlgSomas As TipoAlgSomas
    Public SomasED As TipoSomasED
    Public SomaPares As TipoSomaPares
    Public SomaDigitos As TipoSomaDigitos
    Public Pontuacao As TipoPontuacao = New TipoPontuacao With {.Pontuacao = Enumerable.Range(9, 7).Select(Function(P) New TipoPontuacaoElemento With {.Pontos = P}).ToArray()}
    Public NaipesColunas As TipoNaipesColunas
    Public ArNaipes As TipoNaipes
    Public Posizione() As TipoPosizione = Enumerable.Range(0, 15).Select(Function(Y) New TipoPosizione With {.Posizione = New Byte(24) {}}).ToArray()
    Public Consecutivos2() As TipoConsecutivos
    Public Algarismos As TipoAlgarismos
    Public NovesFora As TipoNovesFora
    Public RegraLinhas As TipoRegraLinhasColunas
    Public RegraColunas As TipoRegraLinhasColunas
    Public RegrasPulo As TipoRegra = New TipoRegra With {.Quantita = New Byte(14) {}}
    Public RegraPosizione As TipoRegra = New TipoRegra With {.Quantita = New Byte(15) {}}
    Public FisseLF As TipoFisse
    Public RisultatoLF As TipoResultado

    ''' <summary>
    ''' Draws that the statistics use instead of Sorteios while EstatisticaJalraniaAttiva is set
    ''' (built by EstatisticaDaFiltro).
    ''' </summary>
    Public SorteiosJalrania() As TipoSorteios
    Public EstatisticaJalraniaAttiva As Boolean

    ''' <summary>
    ''' Scratch copy of one statistics filter, exchanged with BoxFiltroEstatisticas. It starts in
    ''' the off state the loaders reset to: no range (-1) and an empty list.
    ''' </summary>
    Public ListaFiltrosEstGeral As TipoFiltroEstGeral = NuovoFiltroEstGeral()

    ''' <summary>
    ''' Repetições 2G and "mesma posição" filters, filled by FiltroRep2G / FiltroRepMP.
    ''' </summary>
    Public Filtro2G As New List(Of TipoRepeticoes2G)
    Public FiltroMP As New List(Of TipoRepeticoesMP)
    Public AtivarFiltro2G As Boolean
    Public AtivarFiltroMP As Boolean

    ''' <summary>
    ''' Reference draws (0 = none chosen) of the repetition and limiter statistics; Grupos A keeps
    ''' its own in M_Repeticoes_Grupos_A.
    ''' </summary>
    Public SorteioDeReferenciaRep As Integer
    Public SorteioDeReferenciaRep2G As Integer
    Public SorteioDeReferenciaRepGB As Integer
    Public SorteioDeReferenciaRep_QuadrantesRep As Integer
    Public SorteioDeReferenciaLimitador As Integer

    ''' <summary>
    ''' Bets: ListaColonne holds the result of the processing, ColonneExcelList the imported bets
    ''' (txt/csv/Excel); CombinazioniElaborateLF counts the bets kept.
    ''' </summary>
    Public ListaColonne As New List(Of TipoColonna)
    Public ColonneExcelList As New List(Of TipoColonna)
    Public CombinazioniElaborateLF As Integer
    Public LivelloRiduzioneLF As Integer
    ''' <summary>
    ''' Origin of the bets: 2 = imported from Excel/txt, 3 = loaded from a reduced file (.lre).
    ''' </summary>
    Public Div2345 As Byte
    Public SistemaModificatoLF As Boolean

    ''' <summary>
    ''' Version written first in the saved system (Fechamento); the loaders read every section up
    ''' to version 74, so a new save is written as 74.
    ''' </summary>
    Public VersioneFileLF As String = "74"
    Public NomeFileExcel As String = ""
    Public NomeFoglioExcel As String = ""
    Public Paspartu As Boolean

    ''' <summary>
    ''' Fixed prizes (R$) for 13, 12 and 11 points, used by Resultado.
    ''' </summary>
    Public Punti13 As Single = 30
    Public Punti12 As Single = 12
    Public Punti11 As Single = 6

    ''' <summary>
    ''' Folders: the program's own (basedadoscsn.csn) and the last ones used for reduced files and
    ''' txt exports, which Lotofacil.4 and ExportaTxt save under HKCU\Software\TelriLix.
    ''' </summary>
    Public PercorsoFileProgramma As String = System.Windows.Forms.Application.StartupPath
    Public PercorsoFileReduzidos As String = LeggeRegistroTelriLix("PathReduzidos")
    Public PercorsoCartellaTxt As String = LeggeRegistroTelriLix("PathTxt")

    ''' <summary>
    ''' Draw selection of the 'welsavio' statistics, twin of ListaSorteiosBenete/CbBeneteAttivo.
    ''' </summary>
    Public ListaSorteiosWelsavio As List(Of Integer)
    Public CbWelsavioAttivo As Boolean

    Private Function RapportoDpiSchermo(ByVal Larghezza As Boolean) As Single
        Try
            Using G As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Dim Dpi As Single = If(Larghezza, G.DpiX, G.DpiY)
                If Dpi > 0 Then Return Dpi / 96.0F
            End Using
        Catch ex As Exception
        End Try
        Return 1.0F
    End Function

    Private Function LeggeRegistroTelriLix(ByVal Nome As String) As String
        Try
            Using K As Global.Microsoft.Win32.RegistryKey = Global.Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\TelriLix")
                If K IsNot Nothing Then
                    Dim V As Object = K.GetValue(Nome)
                    If V IsNot Nothing Then Return V.ToString
                End If
            End Using
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' A statistics filter in its off state: not active, no draw range (-1) and an empty list.
    ''' </summary>
    Public Function NuovoFiltroEstGeral() As TipoFiltroEstGeral
        Dim F As TipoFiltroEstGeral
        F.Ativa = False
        F.SorteioInicio = -1
        F.SorteioFim = -1
        F.ListaFiltro = New List(Of TipoFiltroEstatisticas)
        Return F
    End Function

    ''' <summary>
    ''' Checks a statistics filter just read from a file: its draw range (1-based, as set by
    ''' BoxFiltroEstatisticas) must lie within the draws in use, and every pattern must have a text
    ''' and as many draws as its count. False tells the caller to reset the filter.
    ''' </summary>
    Public Function ControlarFiltroEst(ByVal F As TipoFiltroEstGeral) As Boolean
        Dim S() As TipoSorteios
        If EstatisticaJalraniaAttiva Then S = SorteiosJalrania Else S = Sorteios
        If IsNothing(S) Then Return False
        If IsNothing(F.ListaFiltro) OrElse F.ListaFiltro.Count = 0 Then Return False
        If F.SorteioInicio < 1 Or F.SorteioFim < 1 Then Return False
        If F.SorteioInicio > F.SorteioFim Then Return False
        If F.SorteioFim > S.Length Then Return False
        For Each R As TipoFiltroEstatisticas In F.ListaFiltro
            If String.IsNullOrEmpty(R.StringaEst) Then Return False
            If IsNothing(R.ListaSorteios) Then Return False
            If R.Quantidade <> R.ListaSorteios.Count Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' When the 'welsavio' draw selection is off, every draw passes; when on, only the listed
    ''' draw numbers. Twin of AssegnaNumeroSorteioBenete.
    ''' </summary>
    Public Function AssegnaNumeroSorteioWelsavio(ByVal N As Integer) As Boolean
        If CbWelsavioAttivo = False Then Return True
        If IsNothing(ListaSorteiosWelsavio) Then Return False
        Return ListaSorteiosWelsavio.Contains(N)
    End Function

    ''' <summary>
    ''' Case-insensitive check against a fixed list of user names, like AtivaGrupoBritetra; every
    ''' other name returns False.
    ''' </summary>
    Public Function AtivaGrupoChristal(ByVal UserN As String) As Boolean
        Select Case LCase(UserN)
            Case "user1", "christal"
                Return True
            Case Else
                Return False
        End Select
    End Function

End Module
