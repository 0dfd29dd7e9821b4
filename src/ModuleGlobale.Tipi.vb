' Holds module-wide selection state, a routine that re-runs the per-filter value assignments and
' the loaded-statistics assignments in a fixed order, a few small helpers, and the value-type
' structures that store filter settings. RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil_Jalrania
' calls its assigners one after another on the Lotofacil form and the M_ modules, then calls
' AssegnaDaEstatisticaCarregadaTodos, and only then enables two buttons. ResetarDezenas zeroes
' ArrayDezLF, QuantitaNumeriLF and CombinazioniTotaliLF and writes the zeroed counts to the form's
' labels. The helpers test a byte array for a later 1, pull a number out of a dash-separated
' version string, and match a user name case-insensitively against fixed lists. Array and List
' fields in every structure start as Nothing and must be allocated before use, and copying a
' structure copies those references, not their contents.
Partial Module ModuleGlobale

    ''' <summary>
    ''' Held as a Byte, so it ranges from 0 to 255. ResetarDezenas sets it back to 0 together with
    ''' CombinazioniTotaliLF.
    ''' </summary>
    Public QuantitaNumeriLF As Byte
    ''' <summary>
    ''' ResetarDezenas zeroes this field and then writes it to LabelTotali, so the label shows 0
    ''' after a reset.
    ''' </summary>
    Public CombinazioniTotaliLF As Integer
    ''' <summary>
    ''' Must be allocated with at least 25 elements before ResetarDezenas runs, because that sub
    ''' writes indexes 0 through 24 without a length check. While it is still Nothing, the first
    ''' write raises NullReferenceException.
    ''' </summary>
    Public ArrayDezLF() As Byte

#Disable Warning IDE0060 ' Rimuovere il parametro inutilizzato
    ''' <summary>
    ''' Reassigns every filter's values in the order listed. AssegnaValoriLimitador_Jalrania runs
    ''' first and again after the quadrant values. The two buttons at the end are enabled only after
    ''' every call returns, so an exception in any step leaves them as they were.
    ''' </summary>
    Public Sub RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil_Jalrania()
#Enable Warning IDE0060 ' Rimuovere il parametro inutilizzato

        AssegnaValoriLimitador_Jalrania()

        ' Every call here takes no arguments and returns nothing, so any value one step leaves for
        ' a later step must pass through shared state on the form or in the modules.
        M_Pares.AssegnaValoriPares_Jalrania()

        Lotofacil.AssegnaValoriRepeticoesLC_Jalrania()

        Lotofacil.AssegnaValoriRepeticoes2G1_8_Jalrania()

        Lotofacil.AssegnaValoriRepeticoes2G9_15_Jalrania()

        M_Repeticoes.AssegnaValoriRepeticoes_Jalrania()

        Lotofacil.AssegnaValoriRepMesmaP1_Jalrania()

        Lotofacil.AssegnaValoriRepMesmaP2_Jalrania()

        M_Repeticoes_Todos_A.AssegnaValoriRepeticoesTodosA_Jalrania()

        M_Repeticoes_Todos_B.AssegnaValoriRepeticoesTodosB_Jalrania()

        M_Repeticoes_Grupos_A.AssegnaValoriRepeticoesGA_Jalrania()

        M_Repeticoes_Grupos_B.AssegnaValoriRepeticoesGB_Jalrania()

        Lotofacil.AssegnaValoriConsecutivi2_Jalrania()

        M_Naipes.AssegnaValoriNaipes_Jalrania()

        Lotofacil.AssegnaValoriDuplas_Jalrania()

        M_LinhasColunas.AssegnaValoriLinhasColunas_Jalrania()

        Lotofacil.AssegnaValoriMaxDistanza_Jalrania()

        M_PosicoesSorteios.AssegnaValoriPosizione_Jalrania()

        M_Chaves.AssegnaFiltroA_Jalrania()

        Lotofacil.AssegnaFiltroB_Jalrania()

        Lotofacil.AssegnaFiltroAf_Jalrania()

        M_Somas2.AssegnaValoriSomas2_Jalrania()

        M_SomaPares.AssegnaValoriSomaPares_Jalrania()

        Lotofacil.AssegnaValoriAlgSomas_Jalrania()

        Lotofacil.AssegnaValoriSomaDigitos_Jalrania()

        Lotofacil.AssegnaValoriRegraLinhas_Jalrania()

        Lotofacil.AssegnaValoriQuebraLinhas_Jalrania()

        Lotofacil.AssegnaValoriRegraColunas_Jalrania()

        Lotofacil.AssegnaValoriQuebraColunas_Jalrania()

        Lotofacil.AssegnaValoriCSN_Jalrania()

        M_NoveFora.AssegnaValoriNovesFora_Jalrania()

        Lotofacil.AssegnaValoriAlgarismos_Jalrania()

        Lotofacil.AssegnaValoriPulo_Jalrania()

        Lotofacil.AssegnaValoriPuloPosTotais_Jalrania()

        Lotofacil.AssegnaValoriPulo3x5_Jalrania()

        Lotofacil.AssegnaValoriPulo3x5Totais_Jalrania()

        Lotofacil.AssegnaValoriQuadrantes_Jalrania()

        AssegnaValoriLimitador_Jalrania()

        M_SomaOpostos.AssegnaValoriOpostos_Jalrania()

        Lotofacil.AssegnaValoriParesConsecutivos_Jalrania()

        Lotofacil.AssegnaValoriImparesConsecutivos_Jalrania()

        M_PulosColunasInterno.AssegnaValoriPulosInternosColunas_Jalrania()

        M_PulosColunasInterno.AssegnaValoriPulosInternosColunasTotais_Jalrania()

        M_PulosColunasExterno.AssegnaValoriPulosExternosColunas_Jalrania()

        M_PulosColunasExterno.AssegnaValoriPulosExternosColunasTotais_Jalrania()

        M_PulosLinhasInterno.AssegnaValoriPulosInternosLinhas_Jalrania()

        M_PulosLinhasInterno.AssegnaValoriPulosInternosLinhasTotais_Jalrania()

        M_PulosLinhasExternos.AssegnaValoriPulosExternosLinhas_Jalrania()

        M_PulosLinhasExternos.AssegnaValoriPulosExternosLinhasTotais_Jalrania()

        M_DezenasXLinhas.AssegnaValoriDezenasXLinhas_Jalrania()

        M_DezenasXColunas.AssegnaValoriDezenasXColunas_Jalrania()

        Lotofacil.AssegnaValoriPontuacao_Jalrania()

        ' The 24 loaded-statistics assignments therefore run after every filter assigner above and
        ' just before the two buttons are enabled.
        AssegnaDaEstatisticaCarregadaTodos()

        Lotofacil.ButtonAttiva2gJalrania.Enabled = True

        Lotofacil.ButtonAttivaMPJalrania.Enabled = True

    End Sub

    ''' <summary>
    ''' Makes 24 calls in sequence, to the form and to modules that include M_Grupos10, M_Espelho,
    ''' M_Duques, M_Trios, M_Conjuntos and M_Pontuacao50. The filter-assignment sub above reaches
    ''' those modules only through this routine. Because it is Public, it can also run on its own,
    ''' without the filter assigners.
    ''' </summary>
    Public Sub AssegnaDaEstatisticaCarregadaTodos()

        Lotofacil.AssegnaDaEstatisticaCarregadaEstAlgarismos()

        Lotofacil.AssegnaDaEstatisticaCarregadaEstDistancia()

        Lotofacil.AssegnaDaEstatisticaCarregadaEstPuloPosicao()

        M_SomaOpostos.AssegnaDaEstatisticaCarregadaEstOpostos()

        Lotofacil.AssegnaDaEstatisticaCarregadaEstRegrasL()

        Lotofacil.AssegnaDaEstatisticaCarregadaEstRegrasC()

        Lotofacil.AssegnaDaEstatisticaCarregadaEstConsecutivos()

        M_NoveFora.AssegnaDaEstatisticaCarregadaEstNovefora()

        M_Pares.AssegnaDaEstatisticaCarregadaEstPares()

        M_Repeticoes.AssegnaDaEstatisticaCarregadaEstrepeticoes()

        M_Grupos10.AssegnaDaEstatisticaCarregadaEstGrupos10()

        M_DezenasXLinhas.AssegnaDaEstatisticaCarregadaEstDezenasXLinhas()

        M_DezenasXColunas.AssegnaDaEstatisticaCarregadaEstDezenasXColunas()

        M_LinhasColunas.AssegnaDaEstatisticaCarregadaEstLinhasColunas()

        M_Espelho.AssegnaDaEstatisticaCarregadaEstEspelho()

        ' M_Duques and M_Trios each get two calls: the plain one first, then the Geral one.
        M_Duques.AssegnaDaEstatisticaCarregadaEstDuques()

        M_Duques.AssegnaDaEstatisticaCarregadaEstDuquesGeral()

        M_Trios.AssegnaDaEstatisticaCarregadaEstTrios()

        M_Trios.AssegnaDaEstatisticaCarregadaEstTriosGeral()

        M_Conjuntos.AssegnaDaEstatisticaCarregadaEstConjuntosExce()

        M_Conjuntos.AssegnaDaEstatisticaCarregadaEstConjuntosSomas()

        M_Repeticoes_Grupos_A.AssegnaDaEstatisticaCarregadaEstRepeticoesGruposA()

        M_Repeticoes_Grupos_B.AssegnaDaEstatisticaCarregadaEstRepeticoesGruposB()

        M_Pontuacao50.AssegnaDaEstatisticaCarregadaEstPontuacao50()

    End Sub

    ''' <summary>
    ''' Returns True when any element after index z equals 1, scanning only indexes z + 1 through
    ''' the last, so index z itself is never checked. Example: with Comb = {1,0,0,1,0} and z = 1, it
    ''' scans indexes 2 to 4, finds a 1 at index 3 and returns True. With z = 3 it reads only index
    ''' 4 and returns False. When z is the last index, the loop body never runs and the result stays
    ''' False.
    ''' </summary>
    Public Function UltimoUmExiste(Comb() As Byte, z As Byte) As Boolean

        ' This default is kept when the loop finds no 1 or has nothing to scan.
        UltimoUmExiste = False

        ' The Byte counter limits the indexes to 0–255, and going past 255 raises
        ' OverflowException.
        For x As Byte = z + 1 To Comb.Length - 1

            If Comb(x) = 1 Then
                UltimoUmExiste = True
                ' Stops at the first 1 found, so later elements cannot change the result.
                Exit For
            End If

        Next

    End Function

    ''' <summary>
    ''' Extracts a byte number from a version string split on '-'. With exactly two parts the second
    ''' part is used; otherwise the first is used. Example: "v-12" gives 12 and "7" gives 7, while
    ''' "1-2-3" has three parts, so the first part, "1", gives 1.
    ''' </summary>
    Public Function TrasformaVersioneFile(VF As String) As Byte

        Dim MyArray() As String = VF.Split("-"c)

        If MyArray.Length = 2 Then
            ' Val reads leading numeric text and stops at the first character it cannot use, so
            ' "3b" yields 3. CByte then rounds the result, and a value outside 0 to 255 raises
            ' OverflowException.
            TrasformaVersioneFile = CByte(Val(MyArray(1)))
        Else
            TrasformaVersioneFile = CByte(Val(MyArray(0)))
        End If

    End Function

    ''' <summary>
    ''' Compares the lower-cased name against a fixed list of three names, so matching ignores case.
    ''' Any other value returns False.
    ''' </summary>
    Public Function AtivaGrupoBritetra(UserN As String) As Boolean

        Select Case LCase(UserN)
            Case "user1", "britetra", "ixnenex"
                Return True
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Case-insensitive test against a fixed list of four names. The result starts as False and
    ''' becomes True only on a match.
    ''' </summary>
    Public Function RetornaTrueSeUserIsUmDosUsuariosDoElenco_FiltroConjuntos(User As String) As Boolean

        RetornaTrueSeUserIsUmDosUsuariosDoElenco_FiltroConjuntos = False

        Select Case LCase(User)

            Case "user1", "user3", "jalrania", "welsavio"
                RetornaTrueSeUserIsUmDosUsuariosDoElenco_FiltroConjuntos = True

        End Select


    End Function

    ''' <summary>
    ''' Returns True only when the lower-cased name equals none of five fixed names. That list holds
    ''' the four names accepted by RetornaTrueSeUserIsUmDosUsuariosDoElenco_FiltroConjuntos plus one
    ''' more, so for that extra name both functions return False. For other names the two functions
    ''' return opposite results.
    ''' </summary>
    Public Function RetornaTrueSeUserIsNotNenhumDosUsuariosDoElenco_FiltroConjunto(User As String) As Boolean

        RetornaTrueSeUserIsNotNenhumDosUsuariosDoElenco_FiltroConjunto = False

        ' Reassigning the ByVal parameter changes only the local copy; the caller's string is
        ' untouched.
        User = LCase(User)

        ' And evaluates every comparison instead of stopping at the first mismatch. The result
        ' matches AndAlso here because the comparisons have no side effects.
        If User <> "user1" And
            User <> "user3" And
            User <> "welsavio" And
            User <> "jalrania" And
            User <> "renveza" Then

            RetornaTrueSeUserIsNotNenhumDosUsuariosDoElenco_FiltroConjunto = True

        End If

    End Function

    ''' <summary>
    ''' Clears the selection: it zeroes the first 25 entries of ArrayDezLF, calls the form's
    ''' AssegnaImageDezenas, then resets the count label, QuantitaNumeriLF, CombinazioniTotaliLF and
    ''' LabelTotali.
    ''' </summary>
    Public Sub ResetarDezenas()

        For w As Byte = 0 To 24
            ArrayDezLF(w) = 0
        Next

        ' Runs only after the loop, so every slot from 0 to 24 of ArrayDezLF is already 0 when
        ' this form method is called.
        Lotofacil.AssegnaImageDezenas()
        Lotofacil.LabelNumDezenas.Text = CStr(0)
        QuantitaNumeriLF = 0
        CombinazioniTotaliLF = 0
        ' Reads the field that was just zeroed, so the label always shows 0 here.
        Lotofacil.LabelTotali.Text = CStr(CombinazioniTotaliLF)

    End Sub

    ''' <summary>
    ''' Two independent groups, Grupo1_8 and Grupo9_15, each have their own Repet array and Ativo
    ''' flag, plus a draw number and a loaded flag shared by both. Assigning one instance to another
    ''' copies the nested structures, but their Repet arrays stay shared between the copies.
    ''' </summary>
    Public Structure TipoRepeticoes2G
        Dim Grupo1_8 As TipoRepeticoes2GGrupo
        Dim Grupo9_15 As TipoRepeticoes2GGrupo
        Dim Sorteio As Integer
        Dim EstatisticaBaixada As Boolean

    End Structure

    Public Structure TipoRepeticoes2GGrupo
        Dim Repet() As Byte
        Dim Ativo As Boolean
    End Structure

    ''' <summary>
    ''' Flat counterpart of a single TipoRepeticoes2GGrupo, with its own Sorteio and
    ''' EstatisticaBaixada fields.
    ''' </summary>
    Public Structure TipoRepeticoesMP
        Dim Repet() As Byte
        Dim Sorteio As Integer
        Dim Ativo As Boolean
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Structure TipoRepeticoesB
        Dim RepetTodos() As Byte
        Dim AttivoTodos As Boolean
    End Structure

    ''' <summary>
    ''' Carries three array/flag pairs: Repet/Attivo, RepetTodosA/AttivoTodosA and
    ''' RepetTodosB/AttivoTodosB. EstatisticaBaixadaR and EstatisticaBaixadaAB are separate, so they
    ''' can be set independently. Flags in this module are spelled both Attivo and Ativo, so each
    ''' must be used exactly as declared.
    ''' </summary>
    Public Structure TipoRepeticoes
        Dim Repet() As Byte
        Dim Attivo As Boolean
        Dim EstatisticaBaixadaR As Boolean
        Dim RepetTodosA() As Byte
        Dim AttivoTodosA As Boolean
        Dim RepetTodosB() As Byte
        Dim AttivoTodosB As Boolean
        Dim EstatisticaBaixadaAB As Boolean
    End Structure

    ''' <summary>
    ''' Rep1 and Rep2 each have their own Attivo flag besides the outer Attivo, so the outer switch
    ''' and each inner one can be tested separately.
    ''' </summary>
    Public Structure TipoRepeticoesMesmaP
        Dim Attivo As Boolean
        Dim SorteioDeReferencia As Integer
        Dim Rep1 As TipoRepMesmaP
        Dim Rep2 As TipoRepMesmaP
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Structure TipoRepMesmaP
        Dim Attivo As Boolean
        Dim Rep() As Byte
    End Structure

    ''' <summary>
    ''' RepeticoesC and RepeticoesL share one layout, TipoRepeticoesLC_LC, and one reference draw
    ''' number.
    ''' </summary>
    Public Structure TipoRepeticoesLC
        Dim RepeticoesC As TipoRepeticoesLC_LC
        Dim RepeticoesL As TipoRepeticoesLC_LC
        Dim SorteioDeReferencia As Integer
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Structure TipoRepeticoesLC_LC
        Dim Repeticoes() As Byte
        Dim Attivo As Boolean
    End Structure

    ''' <summary>
    ''' Repetidos and NonRepetidos are arrays of TipoGruppoRepetidos, and each element holds its own
    ''' Attivo flag and Grupo array. Excecoes is switched by its own AtivoExcecoes flag.
    ''' </summary>
    Public Structure TipoRepeticoesGrupos
        Dim Repetidos() As TipoGruppoRepetidos
        Dim NonRepetidos() As TipoGruppoRepetidos
        Dim Ativo As Boolean
        Dim EstatisticaBaixada As Boolean
        Dim Excecoes() As Byte
        Dim AtivoExcecoes As Boolean
    End Structure

    Public Structure TipoGruppoRepetidos

        Dim Attivo As Boolean
        Dim Grupo() As Byte

    End Structure

    Public Structure TipoParesImparesConsecutivos
        Dim Attivo As Boolean
        Dim Grupos() As TipoParesImparesConsecutivosMatrice
        Dim ElGrupos As Byte
        Dim EstatisticaBaixada As Boolean
    End Structure

    ''' <summary>
    ''' ElMin and ElMax are Bytes holding 0 to 255, and nothing in the type ties them to the length
    ''' of Matrice.
    ''' </summary>
    Public Structure TipoParesImparesConsecutivosMatrice
        Dim Attivo As Boolean
        Dim Matrice() As Byte
        Dim ElMin As Byte
        Dim ElMax As Byte
    End Structure

    ''' <summary>
    ''' Five Byte fields, each limited to 0 to 255.
    ''' </summary>
    Public Structure TipoLimitadorEstatistica
        Dim Pares As Byte
        Dim Rep1 As Byte
        Dim Rep2 As Byte
        Dim NoveFora As Byte
        Dim Quadrantes As Byte
    End Structure

    Public Structure TipoLimitador
        Dim Ativo As Boolean
        Dim ArLimitador() As TipoLimitadorAr
        Dim EstatisticaBaixada As Boolean
    End Structure

    ''' <summary>
    ''' Each ArLimitador entry pairs the Integers Estatistica and Soma with a Byte ZeroUm.
    ''' </summary>
    Public Structure TipoLimitadorAr
        Dim Estatistica As Integer
        Dim Soma As Integer
        Dim ZeroUm As Byte
    End Structure

    ''' <summary>
    ''' TipoSomas2 and TipoAlgSomas share TipoGamaSomas2 for both the Gama array and the single
    ''' GamaMax, so their ranges use Integer bounds.
    ''' </summary>
    Public Structure TipoSomas2
        Dim Ativo As Boolean
        Dim Somas() As Byte
        Dim Gama() As TipoGamaSomas2
        Dim GamaMax As TipoGamaSomas2
    End Structure

    Public Structure TipoGamaSomas2
        Dim Inicio As Integer
        Dim Fim As Integer
    End Structure

    Public Structure TipoAlgSomas
        Dim Ativo As Boolean
        Dim AlgSomas() As Byte
        Dim Gama() As TipoGamaSomas2
        Dim GamaMax As TipoGamaSomas2
    End Structure

    Public Structure TipoSomaDigitos
        Dim Ativa As Boolean
        Dim Soma() As Byte
        Dim Gama() As TipoSomaGama
    End Structure

    ''' <summary>
    ''' Uses Byte bounds, 0 to 255, unlike the Integer bounds of TipoGamaSomas2. TipoSomaDigitos and
    ''' TipoSomaPares use this type.
    ''' </summary>
    Public Structure TipoSomaGama
        Dim Inicio As Byte
        Dim Fim As Byte
    End Structure

    Public Structure TipoSomaPares
        Dim Ativo As Boolean
        Dim Somas() As Byte
        Dim Gama() As TipoSomaGama
    End Structure

    ''' <summary>
    ''' Naipe, Titolo and Estat are three separately allocated arrays, and nothing in the type keeps
    ''' their lengths equal.
    ''' </summary>
    Public Structure TipoNaipes

        Dim Naipe() As Byte
        Dim Titolo() As String
        Dim Estat() As Integer
        Dim Ativa As Boolean

    End Structure

    Public Structure TipoNaipesFiltro

        Dim Titolo As String
        Dim Filtro01 As Byte
        Dim Estat As Integer

    End Structure

    ''' <summary>
    ''' Three column arrays plus an array of TipoNaipesFiltro entries, each entry carrying a title,
    ''' a Byte Filtro01 and an Integer Estat.
    ''' </summary>
    Public Structure TipoNaipesColunas

        Dim Attivo As Boolean
        Dim DezCol1() As Byte
        Dim DezCol2() As Byte
        Dim DezCol3() As Byte
        Dim Filtro() As TipoNaipesFiltro

    End Structure

    ''' <summary>
    ''' Jagged layout: Linhas is an array of TipoLinhasColunasCol, each with its own Colunas array,
    ''' so every row is allocated separately and rows can differ in length.
    ''' </summary>
    Public Structure TipoLinhasColunas
        Dim Linhas() As TipoLinhasColunasCol
        Dim Attivo As Boolean
        Dim EstatisticaBaixada As Boolean
    End Structure
    Public Structure TipoColonna
        Dim Colonna() As Byte
    End Structure
    Public Structure TipoLinhasColunasCol
        Dim Colunas() As Byte
    End Structure
    ''' <summary>
    ''' Regra holds per-entry flags with the Byte counts Pares, Impares and Igual. QuebraRegra is a
    ''' separate Byte array under the same outer Ativo.
    ''' </summary>
    Public Structure TipoRegraLinhasColunas
        Dim Regra() As TipoRegraLinhasColunasRegra
        Dim Ativo As Boolean
        Dim QuebraRegra() As Byte
    End Structure
    Public Structure TipoRegraLinhasColunasRegra
        Dim Ativo As Boolean
        Dim Pares As Byte
        Dim Impares As Byte
        Dim Igual As Byte
    End Structure
    ''' <summary>
    ''' Two sets of bounds, GruppiLiberi and GruppiDeterm, each with its own Attivo flag. Only
    ''' GruppiDeterm also carries ArrayCsn.
    ''' </summary>
    Public Structure TipoCSN
        Dim GruppiLiberi As TipoCsnGruppiLiberi
        Dim GruppiDeterm As TipoCsnGruppiDeterminati
    End Structure
    Public Structure TipoCsnGruppiLiberi
        Dim Valori() As TipoCsnValori
        Dim Attivo As Boolean
    End Structure
    Public Structure TipoCsnGruppiDeterminati
        Dim Valori() As TipoCsnValori
        Dim ArrayCsn() As Byte
        Dim Attivo As Boolean
    End Structure
    ''' <summary>
    ''' The bounds are stored as String, so a numeric comparison needs conversion first. Compared as
    ''' strings, they order by text, where "10" sorts before "9".
    ''' </summary>
    Public Structure TipoCsnValori
        Dim Inferiore As String
        Dim Superiore As String
    End Structure

    ''' <summary>
    ''' Uses an Integer matrix, unlike the Byte matrices of TipoPuloMatrice.
    ''' </summary>
    Public Structure TipoAlgarismosMatrice
        Dim Matrice() As Integer
        Dim Attivo As Boolean
    End Structure

    Public Structure TipoAlgarismos
        Dim Attivo As Boolean
        Dim Algarismo() As TipoAlgarismosMatrice
    End Structure

    Public Structure TipoPuloM
        Dim Attivo As Boolean
        Dim GruposPulo() As Byte
    End Structure

    ''' <summary>
    ''' TipoPuloInteger nests Integer matrices, while TipoPulo and TipoPulo3x5 nest TipoPuloMatrice
    ''' entries, which hold Byte matrices and their own Attivo flags.
    ''' </summary>
    Public Structure TipoPuloMatriceInteger
        Dim Matrice() As Integer
    End Structure

    Public Structure TipoPuloInteger
        Dim Pulo() As TipoPuloMatriceInteger
    End Structure

    Public Structure TipoPuloMatrice
        Dim Attivo As Boolean
        Dim Matrice() As Byte
    End Structure
    ''' <summary>
    ''' Has the same fields as TipoPulo3x5, but the two are distinct types and cannot be assigned to
    ''' each other.
    ''' </summary>
    Public Structure TipoPulo
        Dim Attivo As Boolean
        Dim Pulo() As TipoPuloMatrice
        Dim AttivoTotais As Boolean
        Dim Totais() As Byte
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Structure TipoPulo3x5
        Dim Attivo As Boolean
        Dim Pulo() As TipoPuloMatrice
        Dim AttivoTotais As Boolean
        Dim Totais() As Byte
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Structure TipoConsecDuplas

        Dim Duplas() As Byte
        Dim Ativo As Boolean
        Dim EstatisticaBaixada As Boolean

    End Structure

    ''' <summary>
    ''' This structure is also nested in TipoMaisFiltros as Sequencias.
    ''' </summary>
    Public Structure TipoConsecSequencias

        Dim Sequencias() As Byte
        Dim Ativo As Boolean
        Dim EstatisticaBaixada As Boolean

    End Structure

    Public Structure TipoConsecLimiteMassimo

        Dim Limite As Byte
        Dim Attivo As Boolean

    End Structure

    ''' <summary>
    ''' Shares Attivo, FiltroPers, NUDi and NUDf with TipoGruppoCondB, but only this type nests a
    ''' TipoMaisFiltros.
    ''' </summary>
    Public Structure TipoGruppoCond

        Dim Attivo As Boolean
        Dim FiltroPers As String
        Dim NumeriCond() As Byte
        Dim QuantitaCond() As Byte
        Dim NUDi As Integer
        Dim NUDf As Integer
        Dim MaisFiltros As TipoMaisFiltros

    End Structure

    Public Structure TipoGruppoCondB

        Dim Attivo As Boolean
        Dim FiltroPers As String
        Dim NumeriPresenti() As Byte
        Dim NumeriAssenti() As Byte
        Dim Quantita() As Byte
        Dim NUDi As Integer
        Dim NUDf As Integer

    End Structure

    Public Structure TipoGruppoCondAErros
        Dim ValorEstatistica As Integer
        Dim ValorErros As Integer
        Dim UnoZero As Byte

    End Structure

    ''' <summary>
    ''' Lista is Nothing until a New List is assigned. StringaErros is a separate field, and the
    ''' type does not derive it from Lista.
    ''' </summary>
    Public Structure TipoGruppoCondAErros1
        Dim Lista As List(Of TipoGruppoCondAErros)
        Dim StringaErros As String
        Dim Ativo As Boolean
    End Structure

    ''' <summary>
    ''' Each ListaFiltro entry carries its own ListaSorteios list, which must also be allocated
    ''' before use.
    ''' </summary>
    Public Structure TipoFiltroEstGeral
        Dim Ativa As Boolean
        Dim SorteioInicio As Integer
        Dim SorteioFim As Integer
        Dim ListaFiltro As List(Of TipoFiltroEstatisticas)
    End Structure
    Public Structure TipoFiltroEstatisticas
        Dim Quantidade As Integer
        Dim ListaSorteios As List(Of Integer)
        Dim StringaEst As String
        Dim Selecionado As Byte
    End Structure

    Public Structure TipoResultado
        Dim ResultadoLf() As Byte
        Dim Attivo As Boolean
    End Structure

    Public Structure TipoConsecutivos
        Dim Numero As Byte
        Dim Quantita() As Byte
        Dim Attivo As Boolean
    End Structure

    Public Structure TipoRegra
        Dim Attivo As Boolean
        Dim Quantita() As Byte
    End Structure

    Public Structure TipoSomas
        Dim Min As Integer
        Dim Max As Integer
        Dim Attivo As Boolean
    End Structure
    ''' <summary>
    ''' ElMin and ElMax are kept as Bytes beside the SomasEd array.
    ''' </summary>
    Public Structure TipoSomasED
        Dim Ativo As Boolean
        Dim ElMin As Byte
        Dim ElMax As Byte
        Dim SomasEd() As Byte
    End Structure
    Public Structure TipoSomasED2
        Dim Filtro01 As Byte
    End Structure

    ''' <summary>
    ''' ConcursoInicio and ConcursoFim apply to the whole set, while each TipoPontuacaoElemento has
    ''' its own Ativa, Min, Max and Pontos.
    ''' </summary>
    Public Structure TipoPontuacao
        Dim Ativa As Boolean
        Dim Pontuacao() As TipoPontuacaoElemento
        Dim ConcursoInicio As Integer
        Dim ConcursoFim As Integer

    End Structure

    Public Structure TipoPontuacaoElemento
        Dim Ativa As Boolean
        Dim Min As Integer
        Dim Max As Integer
        Dim Pontos As Integer
    End Structure

    ''' <summary>
    ''' Rect is a System.Drawing.Rectangle, which is a value type, so it is copied with the
    ''' structure rather than shared.
    ''' </summary>
    Public Structure TipoExcecoes
        Dim QualeQuantita As Integer
        Dim Quantita As Integer
        Dim Rect As Rectangle

    End Structure

    Public Structure TipoPosizione
        Dim Attivo As Boolean
        Dim Posizione() As Byte
    End Structure

    ''' <summary>
    ''' This type is reused by TipoSomas_MaisFiltros and directly by
    ''' TipoGruposPorPosicaoGrupos.FiltroSomas.
    ''' </summary>
    Public Structure TipoSomas_MaisFiltros_Soma
        Dim ValoreSomma As Integer
        Dim UnoOuZero As Byte
        Dim IncSoma As Integer
    End Structure

    Public Structure TipoSomas_MaisFiltros
        Dim Attivo As Boolean
        Dim Soma() As TipoSomas_MaisFiltros_Soma
    End Structure

    ''' <summary>
    ''' Data holds the Date type's default value until set, and Colonna needs its own allocation.
    ''' </summary>
    Public Structure TipoSorteios
        Dim Colonna() As Byte
        Dim Data As Date
        Dim Numero As Integer
        Dim Id As Integer
    End Structure

    ''' <summary>
    ''' PulosM is an array of TipoPuloM, each element with its own Attivo and GruposPulo array.
    ''' </summary>
    Public Structure TipoMaxDistanza

        Dim Attivo As Boolean
        Dim MaxD() As Byte
        Dim PulosM() As TipoPuloM
        Dim EstatisticaBaixada As Boolean

    End Structure

    Public Structure TipoGruposPorPosicao

        Dim Ativo As Boolean
        Dim Grupos() As TipoGruposPorPosicaoGrupos
        Dim Sorteio As Integer

    End Structure

    ''' <summary>
    ''' Each group nests one TipoGruposPorPosicaoDezenas and four TipoGruposPorPosicaoFiltro
    ''' instances, plus a FiltroSomas array switched by AtivarSomas.
    ''' </summary>
    Public Structure TipoGruposPorPosicaoGrupos
        Dim Posicoes() As Byte
        Dim FiltroDezenas As TipoGruposPorPosicaoDezenas
        Dim FiltroPares As TipoGruposPorPosicaoFiltro
        Dim FiltroNovefora As TipoGruposPorPosicaoFiltro
        Dim FiltroRepeticoesQP As TipoGruposPorPosicaoFiltro
        Dim FiltroRepeticoesMP As TipoGruposPorPosicaoFiltro
        Dim FiltroSomas() As TipoSomas_MaisFiltros_Soma
        Dim AtivarSomas As Boolean
        Dim Titolo As String
        Dim Ativo As Boolean
    End Structure
    Public Structure TipoGruposPorPosicaoDezenas

        Dim Dezenas() As Byte
        Dim Quantidade() As Byte
        Dim Ativo As Boolean
        Dim ApenasNasPosicoes As Boolean

    End Structure
    ''' <summary>
    ''' Same fields as TipoGruposPorPosicaoFiltro, plus a Sorteio field.
    ''' </summary>
    Public Structure TipoGruposPorPosicaoRepeticoes

        Dim Quantidade() As Byte
        Dim Ativo As Boolean
        Dim Sorteio As Integer

    End Structure
    Public Structure TipoGruposPorPosicaoFiltro
        Dim Quantidade() As Byte
        Dim Ativo As Boolean
    End Structure

    Public Structure TipoNovesFora

        Dim Attivo As Boolean
        Dim NovesF() As Byte

    End Structure

    Public Structure TipoOpostosGruposLinha
        Dim Oposto() As Integer
        Dim Attiva As Boolean
    End Structure

    ''' <summary>
    ''' SmMin, SmMax, SmMin15, SmMax15, Op15 and Op are all Bytes, limited to 0 to 255.
    ''' </summary>
    Public Structure TipoOpostosGrupos

        Dim Grupos() As TipoOpostosGruposLinha
        Dim Attivo As Boolean
        Dim SmMin As Byte
        Dim SmMax As Byte
        Dim SmMin15 As Byte
        Dim SmMax15 As Byte
        Dim Op15 As Byte
        Dim Op As Byte

    End Structure

    Public Structure TipoOpostosTotais

        Dim Totais() As Byte
        Dim Attivo As Boolean

    End Structure

    ''' <summary>
    ''' Combines the group settings and the totals, each with its own Attivo flag.
    ''' </summary>
    Public Structure TipoOpostos
        Dim Grupos As TipoOpostosGrupos
        Dim Totais As TipoOpostosTotais
    End Structure

    Public Structure TipoSanduiche

        Dim Ativa As Boolean
        Dim Filtro01() As Byte
        Dim EstatisticaBaixada As Boolean

    End Structure

    ''' <summary>
    ''' Numeros is a List of TipoNumerosQuadrantes, each wrapping an Ar Byte array, so the list and
    ''' every Ar need separate allocation.
    ''' </summary>
    Public Structure TipoQuadrantes

        Dim Ativo As Boolean
        Dim Numeros As List(Of TipoNumerosQuadrantes)
        Dim Quad() As Byte

    End Structure

    Public Structure TipoNumerosQuadrantes

        Dim Ar() As Byte

    End Structure

    Public Structure TipoQuadrantesRep

        Dim Repeticoes() As Byte
        Dim Attivo As Boolean

    End Structure

    ''' <summary>
    ''' NumFisse is stored apart from the Fisse array, so resizing Fisse does not change it.
    ''' </summary>
    Public Structure TipoFisse

        Dim Fisse() As Byte
        Dim NumFisse As Byte

    End Structure

    ''' <summary>
    ''' FormX, FormY, FormW and FormH are Integers, while ConjuntosPerPagina and GruposPerPanel are
    ''' Bytes. El is a separate Integer beside the Conjuntos array.
    ''' </summary>
    Public Structure TipoConjuntos
        Dim Attivo As Boolean
        Dim FormX As Integer
        Dim FormY As Integer
        Dim FormW As Integer
        Dim FormH As Integer
        Dim ConjuntosPerPagina As Byte
        Dim GruposPerPanel As Byte
        Dim El As Integer
        Dim Conjuntos() As TipoConjuntosArConjuntos
    End Structure

    Public Structure TipoConjuntoLimitacoes
        Dim ArQuantCol() As Byte
        Dim StringQuantQuant As String
        Dim ListLimitacoesQuantidade As List(Of Integer)
    End Structure

    ''' <summary>
    ''' Each TipoConjuntoLimitacoes in ListaLimitacoes carries its own ListLimitacoesQuantidade,
    ''' which also needs allocating.
    ''' </summary>
    Public Structure TipoConjuntoListaLimitacoes
        Dim ListaLimitacoes As List(Of TipoConjuntoLimitacoes)
        Dim Attiva As Boolean
    End Structure

    Public Structure TipoGruposConjuntos
        Dim NumeriCond() As Byte
        Dim QuantitaCond() As Byte
        Dim FiltroPers As String
        Dim AttivoNumeriCond As Boolean
        Dim Attivo As Boolean
        Dim AttivoLimite As Boolean
    End Structure

    ''' <summary>
    ''' Several settings are held twice, as a String and as a List(Of Integer):
    ''' StringaExcecoes/ListExcecoes, StringaSomasQuantidades/ListSomasQuantidades and
    ''' StringaQuantidadeDeGruposQuantidade/ListQuantidadeDeGruposQuantidade. The type itself does
    ''' not keep each pair in step.
    ''' </summary>
    Public Structure TipoConjuntosArConjuntos
        Dim Grupos() As TipoGruposConjuntos
        Dim ValoreBarra As Integer
        Dim Nome As String
        Dim StringaExcecoes As String
        Dim ListExcecoes As List(Of Integer)
        Dim El As Integer
        Dim ListSomasQuantidades As List(Of Integer)
        Dim StringaSomasQuantidades As String
        Dim AtivoSomas As Boolean
        Dim ListQuantidadeDeGruposQuantidade As List(Of Integer)
        Dim StringaQuantidadeDeGruposQuantidade As String
        Dim AtivoQuantidadesDeGrupos As Boolean
        Dim AttivaRegra As Boolean
        Dim Limitacoes As TipoConjuntoListaLimitacoes
    End Structure

    Public Structure TipoQuantidadeDezenasXLC
        Dim Ativo As Boolean
        Dim Quantidade() As Byte
    End Structure
    ''' <summary>
    ''' Grupos is an array of TipoQuantidadeDezenasXLC, each element with its own Ativo flag and
    ''' Quantidade array.
    ''' </summary>
    Public Structure TipoDezenasXLC
        Dim Ativo As Boolean
        Dim Grupos() As TipoQuantidadeDezenasXLC
        Dim EstatisticaBaixada As Boolean
    End Structure

    ''' <summary>
    ''' NumeroBase is a single Byte, while NumeriAf and Quantita are arrays. NUDi and NUDf are
    ''' Integers, as in TipoGruppoCond.
    ''' </summary>
    Public Structure TipoAfinidade
        Dim Attivo As Boolean
        Dim NumeroBase As Byte
        Dim NumeriAf() As Byte
        Dim Quantita() As Byte
        Dim NUDi As Integer
        Dim NUDf As Integer
    End Structure
    Public Structure TipoAfinidadeQuantita
        Dim Quantita() As Byte
    End Structure

    Public Structure TipoNovaEstatistica
        Dim Nome As String
        Dim Numeri() As Byte
    End Structure

    ''' <summary>
    ''' Bundles four sub-filters, each with its own Attivo flag, under one outer Attivo. It is
    ''' nested in TipoGruppoCond as MaisFiltros.
    ''' </summary>
    Public Structure TipoMaisFiltros
        Dim Attivo As Boolean
        Dim Pari As TipoPari
        Dim Repeticoes As TipoRepeticoes_MaisFiltros
        Dim Sequencias As TipoConsecSequencias
        Dim Somas As TipoSomas_MaisFiltros
    End Structure

    Public Structure TipoPari
        Dim Pari() As Byte
        Dim Attivo As Boolean
        Dim EstatisticaBaixada As Boolean
    End Structure

    Public Structure TipoRepeticoes_MaisFiltros
        Dim Attivo As Boolean
        Dim Repeticoes() As Byte
        Dim SorteioDeReferencia As Integer
    End Structure

    Public Structure TipoPulos_LCIE_Totais
        Dim Ativo As Boolean
        Dim Totais() As Byte
    End Structure

    Public Structure TipoPulos_LCIE_QuantidadeDeGrupos
        Dim Ativo As Boolean
        Dim QuantidadeDeGrupos() As Byte
    End Structure

    ''' <summary>
    ''' Each Grupos entry and Totais have their own Ativo flag beside the outer Ativo.
    ''' </summary>
    Public Structure TipoPulos_LCIE
        Dim Ativo As Boolean
        Dim Grupos() As TipoPulos_LCIE_QuantidadeDeGrupos
        Dim Totais As TipoPulos_LCIE_Totais
        Dim EstatisticaBaixada As Boolean
    End Structure

    ''' <summary>
    ''' Quantidade and ListaSorteios are separate fields, so the type does not keep the count equal
    ''' to the list size.
    ''' </summary>
    Public Structure TipoListaCombinacoesFrac
        Dim Combinacao() As Byte
        Dim ListaSorteios As List(Of Integer)
        Dim Quantidade As Integer
        Dim UltimoSorteio As Integer
    End Structure


    Public Structure TipoGrupos3x8

        Dim Grupos3x8() As TipoChaves3x8
        Dim Ativo As Boolean

    End Structure

    Public Structure TipoListaGruposPers3x8

        Dim dezenas() As TipoDezenas3x8
        Dim Titolo As String

    End Structure

    ''' <summary>
    ''' Reuses TipoChaves3x5QuantidadeDeGrupos for its Grupos array and adds Dezenas entries of
    ''' TipoDezenas3x8, each wrapping a D Byte array.
    ''' </summary>
    Public Structure TipoChaves3x8

        Dim Ativo As Boolean
        Dim Grupos() As TipoChaves3x5QuantidadeDeGrupos
        Dim Dezenas() As TipoDezenas3x8
        Dim Titolo As String
        Dim AtivarSequencia As Boolean

    End Structure

    ''' <summary>
    ''' Max is an array of TipoChaves3x5max, each element holding one Byte Qmax.
    ''' </summary>
    Public Structure TipoChaves3x5

        Dim Ativo As Boolean
        Dim Grupos() As TipoChaves3x5QuantidadeDeGrupos
        Dim Max() As TipoChaves3x5max

    End Structure

    Public Structure TipoChaves3x5max

        Dim Qmax As Byte

    End Structure
    Public Structure TipoDezenas3x8

        Dim D() As Byte

    End Structure

    Public Structure TipoChaves3x5QuantidadeDeGrupos

        Dim QuantidadeDeGrupos() As Byte
        Dim Ativo As Boolean

    End Structure

End Module
