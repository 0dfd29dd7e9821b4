''' <summary>
''' Manages the Conjuntos (sets of number groups): it hides and restores their tab page, saves and
''' loads the sets and two statistics filters to a line-based text stream, and checks draws and
''' candidate columns against those filters. Each set's active groups are reduced to one number per
''' set, and those numbers are joined with "-" into a key. For the Exce filter that number is how
''' many groups have a QuantitaCond entry of 2 at their hit count; for the Somas filter it is the
''' total of hits. The Crea routines build the key for every past draw in a range and pass it to
''' BoxFiltroEstatisticas, while the Elabora and Verifica functions compare one column's key with
''' the saved ListaFiltro entries. Saving and loading must stay in step: the loader reads exactly
''' the lines the writers emit, in the same order, with some sections present only from certain file
''' versions.
''' </summary>
Module M_Conjuntos
    ''' <summary>
    ''' Statistics filter keyed by the per-set counts from TrovaSequencia_Exce; it is filled by
    ''' CaricaFiltroEstConjuntosExce and read by the Elabora and Verifica functions below.
    ''' </summary>
    Public FiltroEstConjuntosExce As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    ''' <summary>
    ''' Same structure as the filter above, but keyed by the per-set hit sums from
    ''' TrovaSequencia_Somas.
    ''' </summary>
    Public FiltroEstConjuntosSomas As TipoFiltroEstGeral = NuovoFiltroEstGeral()
    ''' <summary>
    ''' Keeps the tab page while it is out of TabControl1 so it can be inserted again; the New
    ''' TabPage here is replaced by CopiaTabPageConjuntos.
    ''' </summary>
    Public TabPageConjuntosCopia As TabPage = New TabPage
    ''' <summary>
    ''' Copying must come before removing, because the stored reference is the only way
    ''' AddTabPageConjuntos can put the page back.
    ''' </summary>
    Public Sub InicioEventiTabControl1_TabPageConjuntos()
        CopiaTabPageConjuntos()
        RemoveTabPageConjuntos()
    End Sub

    Sub CopiaTabPageConjuntos()
        ' Looks the page up by its key; if no page has that key, the stored reference becomes
        ' Nothing.
        TabPageConjuntosCopia = Lotofacil.TabControl1.TabPages("TabPageConjuntos")

    End Sub

    Sub RemoveTabPageConjuntos()
        ' Removes the same page object that was stored, so the stored reference stays usable for
        ' re-insertion.
        Lotofacil.TabControl1.TabPages.Remove(TabPageConjuntosCopia)
    End Sub
    Sub AddTabPageConjuntos()
        ' The presence check stops a second copy of the page from being inserted when it is
        ' already shown.
        If IsNothing(Lotofacil.TabControl1.TabPages("TabPageConjuntos")) Then
            ' The page goes back at position 4 among the tabs.
            Lotofacil.TabControl1.TabPages.Insert(4, TabPageConjuntosCopia)
        End If
    End Sub
    Sub Sub_ButtonConjuntos_Click()
        ' A form that already exists is only made visible again, so its current state is kept and
        ' the registry is not read a second time.
        If ConjuntosChaves.Created Then
            ConjuntosChaves.Visible = True
            Exit Sub
        End If

        ' Settings are read from the registry before the form is first shown.
        Lotofacil.LeggeRegistroConjunto()
        ConjuntosChaves.Show()

    End Sub
    ''' <summary>
    ''' Writes the sets section. The layout is a header line and the set count, then for each set a
    ''' label line, the name, three strings and the group count. Each group adds its FiltroPers and
    ''' two digit lines. CaricaTodosFiltrosConjuntos reads the same layout back.
    ''' </summary>
    Sub SalvaTodosFiltroSConjuntos(ByVal SW As System.IO.StreamWriter)
        Dim K As Integer
        Dim MM As Integer
        Dim ST As String
        SW.WriteLine("Conjuntos")
        If Conjuntos.Conjuntos Is Nothing Then
            ' A missing array is written as count 0, which the loader reads as no sets.
            SW.WriteLine(0)
        Else
            SW.WriteLine(Conjuntos.Conjuntos.Length)
            For K = 0 To Conjuntos.Conjuntos.Length - 1
                SW.WriteLine("Conjunto " & K)
                SW.WriteLine(Conjuntos.Conjuntos(K).Nome)
                SW.WriteLine(Conjuntos.Conjuntos(K).StringaExcecoes)
                SW.WriteLine(Conjuntos.Conjuntos(K).StringaSomasQuantidades)
                SW.WriteLine(Conjuntos.Conjuntos(K).StringaQuantidadeDeGruposQuantidade)
                ' A set without groups is written with group count 0 and no group lines.
                If Conjuntos.Conjuntos(K).Grupos Is Nothing Then
                    SW.WriteLine(0)
                Else
                    SW.WriteLine(Conjuntos.Conjuntos(K).Grupos.Length)
                    For MM = 0 To Conjuntos.Conjuntos(K).Grupos.Length - 1
                        SW.WriteLine(Conjuntos.Conjuntos(K).Grupos(MM).FiltroPers)
                        ST = ""
                        ' Each NumeriCond value is written as plain digits with no separator, so
                        ' the loader can rebuild the array only when each value is one digit; for
                        ' example, flags 1,0,0,1 become "1001".
                        For Y As Byte = 0 To Conjuntos.Conjuntos(K).Grupos(MM).NumeriCond.Length - 1
                            ST = ST & Format(Conjuntos.Conjuntos(K).Grupos(MM).NumeriCond(Y), "")
                        Next
                        SW.WriteLine(ST)
                        ST = ""
                        ' QuantitaCond is flattened the same way, one character per hit count
                        ' starting from 0.
                        For Y As Byte = 0 To Conjuntos.Conjuntos(K).Grupos(MM).QuantitaCond.Length - 1
                            ST = ST & Format(Conjuntos.Conjuntos(K).Grupos(MM).QuantitaCond(Y), "")
                        Next
                        SW.WriteLine(ST)
                    Next
                End If
            Next
        End If
        ' The three trailing sections follow the sets in this order, and
        ' CaricaTodosFiltrosConjuntos reads them in the same order.
        SalvaFiltroEstConjuntosExce(SW)
        SalvaFiltroEstConjuntosSomas(SW)
        SalvaLimitacoes(SW)
    End Sub

    ''' <summary>
    ''' Builds in memory the same text the save routine writes for the sets and shows it in a
    ''' message box.
    ''' </summary>
    Sub MensagemSalvarConjuntos()
        Dim K As Integer
        Dim MM As Integer
        Dim ST As String
        Dim T As String = ""
        Try
            T = T & "Conjuntos" & vbNewLine
            ' If Conjuntos is Nothing this line throws, and the Catch adds the error text to the
            ' message in place of the dump.
            T = T & Conjuntos.Conjuntos.Length & vbNewLine
            For K = 0 To Conjuntos.Conjuntos.Length - 1
                T = T & "Conjunto " & K & vbNewLine
                T = T & Conjuntos.Conjuntos(K).Nome & vbNewLine
                T = T & Conjuntos.Conjuntos(K).StringaExcecoes & vbNewLine
                T = T & Conjuntos.Conjuntos(K).StringaSomasQuantidades & vbNewLine
                T = T & Conjuntos.Conjuntos(K).StringaQuantidadeDeGruposQuantidade & vbNewLine
                If Conjuntos.Conjuntos(K).Grupos Is Nothing Then
                    T = T & 0 & vbNewLine
                Else
                    T = T & Conjuntos.Conjuntos(K).Grupos.Length & vbNewLine
                    For MM = 0 To Conjuntos.Conjuntos(K).Grupos.Length - 1
                        T = T & Conjuntos.Conjuntos(K).Grupos(MM).FiltroPers & vbNewLine
                        ST = ""
                        For Y As Byte = 0 To Conjuntos.Conjuntos(K).Grupos(MM).NumeriCond.Length - 1
                            ST = ST & Format(Conjuntos.Conjuntos(K).Grupos(MM).NumeriCond(Y), "")
                        Next

                        T = T & ST & vbNewLine

                        ST = ""
                        For Y As Byte = 0 To Conjuntos.Conjuntos(K).Grupos(MM).QuantitaCond.Length - 1
                            ST = ST & Format(Conjuntos.Conjuntos(K).Grupos(MM).QuantitaCond(Y), "")
                        Next

                        T = T & ST & vbNewLine

                    Next
                End If
            Next
        Catch ex As Exception
            ' Any exception's message and stack trace are appended to whatever text was built so
            ' far, so the box shows the partial dump plus the error.
            T = T & ex.Message & vbNewLine & ex.StackTrace & vbNewLine
        End Try

        MsgBox(T, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Reads back the sets section written by SalvaTodosFiltroSConjuntos, then the two statistics
    ''' filters and the limits. Every line read is also passed to AdicionaSS1 and appended to SS1.
    ''' </summary>
    Sub CaricaTodosFiltrosConjuntos(ByRef SR As System.IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)
        Dim Temp As String
        Dim K As Integer
        Dim I As Integer
        ' Cleared first so that any early exit leaves no sets from a previously loaded file.
        Conjuntos.Conjuntos = Nothing

        ' The header is compared in lower case.
        Temp = LCase(SR.ReadLine)

        ' These headers mean the file has no sets section; the header line is consumed and nothing
        ' else is read here.
        If Temp = "filtros" Or Temp = "chaves" Then
            Exit Sub
        End If

        If Temp = "conjuntos" Then
            ' Sets are read only for version 74 or later, or from version 21 or 32 when the user
            ' name or SalvaParaUsuario matches particular values.
            If (VerFile >= 21 And LCase(UserName) = "welsavio") Or (VerFile >= 32 And LCase(UserName) = "jalrania") Or
                    (VerFile >= 74) Or (VerFile >= 21 And Lotofacil.SalvaParaUsuario = "paramim") Then

                ' Count of sets; with 0 the array stays Nothing.
                I = Val(SR.ReadLine)
                SS1 = SS1 & AdicionaSS1(I)
                If I > 0 Then
                    ReDim Conjuntos.Conjuntos(I - 1)
                    For I = 0 To Conjuntos.Conjuntos.Length - 1
                        ' The "Conjunto K" label line is read only to keep the stream aligned.
                        Temp = SR.ReadLine
                        SS1 = SS1 & AdicionaSS1(Temp)

                        Conjuntos.Conjuntos(I).Nome = SR.ReadLine
                        SS1 = SS1 & AdicionaSS1(Conjuntos.Conjuntos(I).Nome)

                        Conjuntos.Conjuntos(I).StringaExcecoes = SR.ReadLine
                        SS1 = SS1 & AdicionaSS1(Conjuntos.Conjuntos(I).StringaExcecoes)
                        ' Older files lack these lines, so the field keeps its default value.
                        If VerFile >= 33 Then
                            Conjuntos.Conjuntos(I).StringaSomasQuantidades = SR.ReadLine
                            SS1 = SS1 & AdicionaSS1(Conjuntos.Conjuntos(I).StringaSomasQuantidades)
                        End If
                        If VerFile >= 73 Then
                            Conjuntos.Conjuntos(I).StringaQuantidadeDeGruposQuantidade = SR.ReadLine
                            SS1 = SS1 & AdicionaSS1(Conjuntos.Conjuntos(I).StringaQuantidadeDeGruposQuantidade)

                        End If

                        ' Both lists are created empty here; only ListExcecoes is filled from the
                        ' saved string.
                        Conjuntos.Conjuntos(I).ListSomasQuantidades = New List(Of Integer)
                        Conjuntos.Conjuntos(I).ListQuantidadeDeGruposQuantidade = New List(Of Integer)
                        ' An empty exceptions string splits into one empty element, which Val
                        ' turns into 0, so ListExcecoes gets a single 0; "3,12" gives 3 and 12.
                        Dim A() As String = Conjuntos.Conjuntos(I).StringaExcecoes.Split(",")
                        Conjuntos.Conjuntos(I).ListExcecoes = New List(Of Integer)
                        For J As Integer = 0 To A.Length - 1
                            Conjuntos.Conjuntos(I).ListExcecoes.Add(Val(A(J)))
                        Next

                        K = Val(SR.ReadLine)
                        SS1 = SS1 & AdicionaSS1(K)
                        If K > 0 Then
                            ReDim Conjuntos.Conjuntos(I).Grupos(K - 1)
                            ' El holds the index of the last group.
                            Conjuntos.Conjuntos(I).El = Conjuntos.Conjuntos(I).Grupos.Length - 1
                            For J As Integer = 0 To Conjuntos.Conjuntos(I).Grupos.Length - 1
                                ' 25 flags: index 0 stands for number 1 and index 24 for number
                                ' 25, which matches the S2 + 1 mapping in the sequence builders.
                                ReDim Conjuntos.Conjuntos(I).Grupos(J).NumeriCond(24)
                                ' DezJogo + 1 entries, one per possible hit count from 0 to
                                ' DezJogo; with DezJogo 15 there are 16 entries.
                                ReDim Conjuntos.Conjuntos(I).Grupos(J).QuantitaCond(DezJogo)

                                Conjuntos.Conjuntos(I).Grupos(J).FiltroPers = SR.ReadLine
                                SS1 = SS1 & AdicionaSS1(Conjuntos.Conjuntos(I).Grupos(J).FiltroPers)

                                Temp = SR.ReadLine
                                SS1 = SS1 & AdicionaSS1(Temp)
                                ' Each flag is one character of the line, so the line needs at
                                ' least 25 characters or Chars throws.
                                For Y As Byte = 0 To Conjuntos.Conjuntos(I).Grupos(J).NumeriCond.Length - 1
                                    Conjuntos.Conjuntos(I).Grupos(J).NumeriCond(Y) = Val(Temp.Chars(Y))
                                Next

                                Temp = SR.ReadLine
                                SS1 = SS1 & AdicionaSS1(Temp)
                                ' Likewise, this line needs at least DezJogo + 1 characters.
                                For Y As Byte = 0 To Conjuntos.Conjuntos(I).Grupos(J).QuantitaCond.Length - 1
                                    Conjuntos.Conjuntos(I).Grupos(J).QuantitaCond(Y) = Val(Temp.Chars(Y))
                                Next
                            Next

                        End If

                    Next
                End If
                ' When the tab page is not shown, the loaded sets are dropped, but reading
                ' continues below so the following sections stay aligned.
                If IsNothing(Lotofacil.TabControl1.TabPages("TabPageConjuntos")) Then
                    Conjuntos.Conjuntos = Nothing
                End If
            Else
                ' When the sets are not to be read, every line up to the "filtros" header is
                ' skipped, including the filter and limits sections, and the method returns
                ' without reading those sections.
                Do
                    Temp = SR.ReadLine
                Loop While LCase(Temp) <> "filtros"

                SS1 = SS1 & AdicionaSS1(Temp)
                Exit Sub
            End If
        End If
        ' Reached after a "conjuntos" section was read, or after any other header, which by then
        ' has already been consumed.
        CaricaFiltroEstConjuntosExce(SR, VerFile, SS1)
        CaricaFiltroEstConjuntosSomas(SR, VerFile, SS1)
        CaricaLimitacoes(SR, VerFile, SS1)

        ' The line after the limits section is consumed and recorded in SS1.
        Temp = SR.ReadLine
        SS1 = SS1 & AdicionaSS1(Temp)
    End Sub

    ''' <summary>
    ''' Walks the draws from SorF down to SorI. For each draw it builds the same key as
    ''' TrovaSequencia_Exce from that draw's Colonna and hands it, with the draw number, to
    ''' BoxFiltroEstatisticas.VerificaFiltroEstGeral.
    ''' </summary>
    Sub CreaFiltroEstConjuntosExce(ByVal SorI As Integer, ByVal SorF As Integer)
        Dim SorteiosL() As TipoSorteios
        ' The statistics flag decides which draw array the indexes SorI to SorF refer to.
        If EstatisticaJalraniaAttiva = True Then
            SorteiosL = SorteiosJalrania
        Else
            SorteiosL = Sorteios
        End If
        Dim L As Integer = 0
        Dim Sequencia As String
        Dim T2 As Integer
        ' Called once before the loop; the loop then reads each group's Attivo flag.
        ConjuntosChaves.ControllaGruposConjuntosAtivos()
        For I As Integer = SorF To SorI Step -1
            ' The progress bar is set only on draw indexes that are multiples of 10, to the number
            ' of draws done so far; for example, with SorF 105 and SorI 90 it shows 5 at I = 100
            ' and 15 at I = 90.
            If I Mod 10 = 0 Then
                BoxFiltroEstatisticas.Barra.Value = L
            End If
            L = L + 1
            ' A fresh array is made for each draw; a set with no groups keeps 0 in its slot.
            Dim TArray(Conjuntos.Conjuntos.Length - 1) As Byte
            For S As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                If Not IsNothing(Conjuntos.Conjuntos(S).Grupos) Then
                    T2 = 0
                    For S1 As Integer = 0 To Conjuntos.Conjuntos(S).Grupos.Length - 1
                        If Conjuntos.Conjuntos(S).Grupos(S1).Attivo Then
                            Dim SorRichiesti As Byte = 0
                            For S2 As Byte = 0 To Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond.Length - 1
                                If Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond(S2) > 0 Then
                                    Dim S3 As Byte = S2 + 1
                                    If Array.IndexOf(SorteiosL(I).Colonna, S3) <> -1 Then
                                        SorRichiesti = SorRichiesti + 1
                                    End If
                                End If
                            Next
                            If Conjuntos.Conjuntos(S).Grupos(S1).QuantitaCond(SorRichiesti) = 2 Then
                                T2 = T2 + 1
                            End If
                        End If
                    Next
                    TArray(S) = T2
                End If
            Next

            Sequencia = String.Join("-", Array.ConvertAll(TArray, Function(n As Byte) n.ToString()))

            BoxFiltroEstatisticas.VerificaFiltroEstGeral(Sequencia, SorteiosL(I).Numero)
        Next
    End Sub

    ''' <summary>
    ''' Builds the key for one column. For each set it counts the active groups whose QuantitaCond
    ''' entry, at the number of the group's flagged numbers present in Col, equals 2, then joins the
    ''' counts with "-".
    ''' </summary>
    Function TrovaSequencia_Exce(ByVal Col() As Byte) As String
        Dim TArray(Conjuntos.Conjuntos.Length - 1) As Byte
        Dim T2 As Integer
        For S As Integer = 0 To Conjuntos.Conjuntos.Length - 1
            If Not IsNothing(Conjuntos.Conjuntos(S).Grupos) Then
                T2 = 0
                For S1 As Integer = 0 To Conjuntos.Conjuntos(S).Grupos.Length - 1
                    If Conjuntos.Conjuntos(S).Grupos(S1).Attivo Then
                        Dim SorRichiesti As Byte = 0
                        ' For example, a group flags 3, 7 and 10; a column holding 3 and 10 gives
                        ' SorRichiesti 2, and the group is counted if QuantitaCond(2) is 2.
                        For S2 As Byte = 0 To Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond.Length - 1
                            If Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond(S2) > 0 Then
                                Dim S3 As Byte = S2 + 1
                                If Array.IndexOf(Col, S3) <> -1 Then
                                    SorRichiesti = SorRichiesti + 1
                                End If
                            End If
                        Next
                        If Conjuntos.Conjuntos(S).Grupos(S1).QuantitaCond(SorRichiesti) = 2 Then
                            T2 = T2 + 1
                        End If
                    End If
                Next
                TArray(S) = T2
            End If
        Next

        ' For example, three sets with counts 1, 0 and 2 give "1-0-2".
        Return String.Join("-", Array.ConvertAll(TArray, Function(n As Byte) n.ToString()))
    End Function

    ''' <summary>
    ''' Returns False only when the checkbox is checked and the column's key matches an entry whose
    ''' Selecionado is 0; keys that are not in ListaFiltro are allowed.
    ''' </summary>
    Function ElaboraFiltroEstatisticasConjuntosExce(ByVal Col() As Byte) As Boolean
        Dim ConsenteElabora As Boolean = True
        If ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Checked Then
            Dim S1 As String = TrovaSequencia_Exce(Col)

            For K As Integer = 0 To FiltroEstConjuntosExce.ListaFiltro.Count - 1
                If FiltroEstConjuntosExce.ListaFiltro(K).StringaEst = S1 Then
                    If FiltroEstConjuntosExce.ListaFiltro(K).Selecionado = 0 Then
                        'Non consentire la elaborazione 
                        ConsenteElabora = False
                        Exit For
                    End If

                End If

            Next

        End If
        Return ConsenteElabora
    End Function

    ''' <summary>
    ''' Reports the filter's Ativa flag as it is.
    ''' </summary>
    Function ControllaFiltroEstConjuntosExce() As Boolean
        If FiltroEstConjuntosExce.Ativa Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Layout: a header, the entry count, and when the count is above 0, the Ativa flag, the start
    ''' and end draws, then one line per entry as
    ''' "Quantidade|Selecionado&amp;StringaEst&amp;draw|draw". For example, 3, 1, "1-0" with draws
    ''' 120 and 87 gives "3|1&amp;1-0&amp;120|87".
    ''' </summary>
    Sub SalvaFiltroEstConjuntosExce(ByVal SW As System.IO.StreamWriter)
        SW.WriteLine("EstConjuntosExc")
        SW.WriteLine(FiltroEstConjuntosExce.ListaFiltro.Count)
        If FiltroEstConjuntosExce.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstConjuntosExce.Ativa)
            SW.WriteLine(FiltroEstConjuntosExce.SorteioInicio)
            SW.WriteLine(FiltroEstConjuntosExce.SorteioFim)
            For K As Integer = 0 To FiltroEstConjuntosExce.ListaFiltro.Count - 1
                Dim Temp As String = ""

                Temp = Temp & FiltroEstConjuntosExce.ListaFiltro(K).Quantidade & "|"
                Temp = Temp & FiltroEstConjuntosExce.ListaFiltro(K).Selecionado & "&"
                Temp = Temp & FiltroEstConjuntosExce.ListaFiltro(K).StringaEst & "&"
                For J As Integer = 0 To FiltroEstConjuntosExce.ListaFiltro(K).ListaSorteios.Count - 1
                    Temp = Temp & FiltroEstConjuntosExce.ListaFiltro(K).ListaSorteios(J)
                    If J < FiltroEstConjuntosExce.ListaFiltro(K).ListaSorteios.Count - 1 Then
                        Temp = Temp & "|"
                    End If
                Next


                SW.WriteLine(Temp)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Starts by setting the filter and its checkbox to off and empty, so a file without this
    ''' section leaves nothing from a previous load.
    ''' </summary>
    Sub CaricaFiltroEstConjuntosExce(ByRef SR As System.IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)
        FiltroEstConjuntosExce.Ativa = False
        ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Checked = False
        ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Enabled = False
        FiltroEstConjuntosExce.SorteioInicio = -1
        FiltroEstConjuntosExce.SorteioFim = -1
        FiltroEstConjuntosExce.ListaFiltro.Clear()
        ' Files before version 70 have no such section, and nothing is read.
        If VerFile >= 70 Then
            Dim Temp As String = SR.ReadLine : SS1 = SS1 & AdicionaSS1(Temp)
            Dim L As Integer = Val(SR.ReadLine) : SS1 = SS1 & AdicionaSS1(Format(L, ""))
            If L > 0 Then
                ' The saved "True" or "False" text is converted to Boolean on assignment.
                FiltroEstConjuntosExce.Ativa = SR.ReadLine
                ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Checked = FiltroEstConjuntosExce.Ativa
                ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Enabled = True
                FiltroEstConjuntosExce.SorteioInicio = Val(SR.ReadLine)
                FiltroEstConjuntosExce.SorteioFim = Val(SR.ReadLine)

                For K As Integer = 0 To L - 1
                    Temp = SR.ReadLine
                    ' Splitting on "&" gives the counts, the key and the draw list; the key uses
                    ' "-", so it does not clash with either separator.
                    Dim ST() As String = Temp.Split("&")
                    Dim ST1() As String = ST(0).Split("|")
                    Dim TipoTemp As TipoFiltroEstatisticas
                    TipoTemp.Quantidade = Val(ST1(0))
                    TipoTemp.Selecionado = Val(ST1(1))
                    TipoTemp.StringaEst = ST(1)
                    TipoTemp.ListaSorteios = New List(Of Integer)
                    ' An empty draw list splits into one empty string, so ListaSorteios gets a
                    ' single 0.
                    Dim ST2() As String = ST(2).Split("|")
                    For J As Integer = 0 To ST2.Length - 1
                        TipoTemp.ListaSorteios.Add(Val(ST2(J)))
                    Next
                    FiltroEstConjuntosExce.ListaFiltro.Add(TipoTemp)
                Next

                ' When ControlarFiltroEst returns False, the filter just loaded is dropped and the
                ' same defaults as at entry are restored.
                If Not ControlarFiltroEst(FiltroEstConjuntosExce) Then
                    FiltroEstConjuntosExce.Ativa = False
                    ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Checked = False
                    ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Enabled = False
                    FiltroEstConjuntosExce.SorteioInicio = -1
                    FiltroEstConjuntosExce.SorteioFim = -1
                    FiltroEstConjuntosExce.ListaFiltro.Clear()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns a text saying why a draw would be blocked. It returns "" when the filter is off, or
    ''' when the key is missing or selected.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstConjuntosExce(ByVal ConcN As Integer,
                                                   ByVal ColSorteio() As Byte) As String

        Dim Frase As String = ""
        If FiltroEstConjuntosExce.Ativa Then
            ' A draw inside the start-to-end range gets only this notice, and its key is not
            ' checked.
            If ConcN >= FiltroEstConjuntosExce.SorteioInicio And
                ConcN <= FiltroEstConjuntosExce.SorteioFim Then
                Frase = "Conjuntos: Filtro Estatísticas Exceções - O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbNewLine

                Return Frase
            Else
                Dim StE As String = TrovaSequencia_Exce(ColSorteio)
                ' The loop does not stop at a match, so if several entries share the key, the last
                ' unselected one sets the message.
                For K As Integer = 0 To FiltroEstConjuntosExce.ListaFiltro.Count - 1
                    If FiltroEstConjuntosExce.ListaFiltro(K).StringaEst = StE Then
                        If FiltroEstConjuntosExce.ListaFiltro(K).Selecionado = 0 Then
                            ' The first draw in the entry's list is reported as where the
                            ' combination came out, so that list needs at least one element.
                            Dim Sor As String = Format(FiltroEstConjuntosExce.ListaFiltro(K).ListaSorteios(0), "")
                            Frase = "Conjuntos: Filtro Estatísticas Exceções - " & "Combinação " & StE & ", saiu no sorteio " & Sor & " - Combinação não selecionada." & vbNewLine
                        End If

                    End If
                Next
            End If
        End If

        Return Frase
    End Function

    ''' <summary>
    ''' The panel is usable only with 15 numbers per game; any other DezJogo also unchecks the box
    ''' and switches the filter off.
    ''' </summary>
    Sub AssegnaDaDezJogoPanelFiltroEstConjuntosExce()
        If DezJogo = 15 Then
            ConjuntosChaves.PanelFiltroEstatisticasExce.Enabled = True
        Else
            ConjuntosChaves.PanelFiltroEstatisticasExce.Enabled = False
            ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Checked = False
            FiltroEstConjuntosExce.Ativa = False
        End If
    End Sub

    ''' <summary>
    ''' An empty filter list leaves the checkbox unchecked and disabled, while the button is enabled
    ''' in every case.
    ''' </summary>
    Sub AssegnaDaEstatisticaCarregadaEstConjuntosExce()
        If FiltroEstConjuntosExce.ListaFiltro.Count = 0 Then
            ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Checked = False
            ConjuntosChaves.CbAtivarFiltroEstConjuntosExce.Enabled = False
        End If
        ConjuntosChaves.ButtonFiltroEstConjuntosExce.Enabled = True

    End Sub

    '########################################################################################

    Sub CreaFiltroEstConjuntosSomas(ByVal SorI As Integer, ByVal SorF As Integer)
        ' Same walk as CreaFiltroEstConjuntosExce, but each set's value is the total of hits over
        ' its active groups.
        Dim SorteiosL() As TipoSorteios
        If EstatisticaJalraniaAttiva = True Then
            SorteiosL = SorteiosJalrania
        Else
            SorteiosL = Sorteios
        End If
        Dim L As Integer = 0
        Dim Sequencia As String
        Dim T2 As Integer
        ' Called once before the loop, as in the Exce version, before any Attivo flag is read.
        ConjuntosChaves.ControllaGruposConjuntosAtivos()
        For I As Integer = SorF To SorI Step -1
            ' Progress is updated on the same multiples of 10 as in the Exce walk.
            If I Mod 10 = 0 Then
                BoxFiltroEstatisticas.Barra.Value = L
            End If
            L = L + 1
            Dim TArray(Conjuntos.Conjuntos.Length - 1) As Byte
            For S As Integer = 0 To Conjuntos.Conjuntos.Length - 1
                If Not IsNothing(Conjuntos.Conjuntos(S).Grupos) Then
                    T2 = 0
                    For S1 As Integer = 0 To Conjuntos.Conjuntos(S).Grupos.Length - 1
                        If Conjuntos.Conjuntos(S).Grupos(S1).Attivo Then
                            Dim SorRichiesti As Byte = 0
                            For S2 As Byte = 0 To Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond.Length - 1
                                If Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond(S2) > 0 Then
                                    Dim S3 As Byte = S2 + 1
                                    If Array.IndexOf(SorteiosL(I).Colonna, S3) <> -1 Then
                                        SorRichiesti = SorRichiesti + 1
                                    End If
                                End If
                            Next
                            ' For example, two active groups with 2 and 3 hits give 5 for that
                            ' set.
                            T2 = T2 + SorRichiesti
                        End If
                    Next
                    TArray(S) = T2
                End If
            Next

            Sequencia = String.Join("-", Array.ConvertAll(TArray, Function(n As Byte) n.ToString()))

            BoxFiltroEstatisticas.VerificaFiltroEstGeral(Sequencia, SorteiosL(I).Numero)
        Next
    End Sub

    ''' <summary>
    ''' Builds the key for one column: for each set, the sum of hits over its active groups, joined
    ''' with "-"; sums 5 and 0 give "5-0".
    ''' </summary>
    Function TrovaSequencia_Somas(ByVal Col() As Byte) As String
        Dim TArray(Conjuntos.Conjuntos.Length - 1) As Byte
        Dim T2 As Integer
        For S As Integer = 0 To Conjuntos.Conjuntos.Length - 1
            If Not IsNothing(Conjuntos.Conjuntos(S).Grupos) Then
                T2 = 0
                For S1 As Integer = 0 To Conjuntos.Conjuntos(S).Grupos.Length - 1
                    If Conjuntos.Conjuntos(S).Grupos(S1).Attivo Then
                        Dim SorRichiesti As Byte = 0
                        For S2 As Byte = 0 To Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond.Length - 1
                            If Conjuntos.Conjuntos(S).Grupos(S1).NumeriCond(S2) > 0 Then
                                Dim S3 As Byte = S2 + 1
                                If Array.IndexOf(Col, S3) <> -1 Then
                                    SorRichiesti = SorRichiesti + 1
                                End If
                            End If
                        Next
                        T2 = T2 + SorRichiesti
                    End If
                Next
                TArray(S) = T2
            End If
        Next

        Return String.Join("-", Array.ConvertAll(TArray, Function(n As Byte) n.ToString()))
    End Function

    ''' <summary>
    ''' Same rule as the Exce check, using the Somas key and its own checkbox.
    ''' </summary>
    Function ElaboraFiltroEstatisticasConjuntosSomas(ByVal Col() As Byte) As Boolean
        Dim ConsenteElabora As Boolean = True
        If ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Checked Then
            Dim S1 As String = TrovaSequencia_Somas(Col)

            For K As Integer = 0 To FiltroEstConjuntosSomas.ListaFiltro.Count - 1
                If FiltroEstConjuntosSomas.ListaFiltro(K).StringaEst = S1 Then
                    If FiltroEstConjuntosSomas.ListaFiltro(K).Selecionado = 0 Then
                        'Non consentire la elaborazione 
                        ConsenteElabora = False
                        Exit For
                    End If

                End If

            Next

        End If
        Return ConsenteElabora
    End Function

    ''' <summary>
    ''' Reports the Somas filter's Ativa flag as it is.
    ''' </summary>
    Function ControllaFiltroEstConjuntosSomas() As Boolean
        If FiltroEstConjuntosSomas.Ativa Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same line layout as SalvaFiltroEstConjuntosExce; the loader reads the header line without
    ''' comparing its text.
    ''' </summary>
    Sub SalvaFiltroEstConjuntosSomas(ByVal SW As System.IO.StreamWriter)
        SW.WriteLine("EstConjuntosExc")
        SW.WriteLine(FiltroEstConjuntosSomas.ListaFiltro.Count)
        If FiltroEstConjuntosSomas.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstConjuntosSomas.Ativa)
            SW.WriteLine(FiltroEstConjuntosSomas.SorteioInicio)
            SW.WriteLine(FiltroEstConjuntosSomas.SorteioFim)
            For K As Integer = 0 To FiltroEstConjuntosSomas.ListaFiltro.Count - 1
                Dim Temp As String = ""

                Temp = Temp & FiltroEstConjuntosSomas.ListaFiltro(K).Quantidade & "|"
                Temp = Temp & FiltroEstConjuntosSomas.ListaFiltro(K).Selecionado & "&"
                Temp = Temp & FiltroEstConjuntosSomas.ListaFiltro(K).StringaEst & "&"
                For J As Integer = 0 To FiltroEstConjuntosSomas.ListaFiltro(K).ListaSorteios.Count - 1
                    Temp = Temp & FiltroEstConjuntosSomas.ListaFiltro(K).ListaSorteios(J)
                    If J < FiltroEstConjuntosSomas.ListaFiltro(K).ListaSorteios.Count - 1 Then
                        Temp = Temp & "|"
                    End If
                Next


                SW.WriteLine(Temp)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the Exce loader; this section exists only from file version 71 onward.
    ''' </summary>
    Sub CaricaFiltroEstConjuntosSomas(ByRef SR As System.IO.StreamReader, ByVal VerFile As Integer, ByRef SS1 As String)
        FiltroEstConjuntosSomas.Ativa = False
        ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Checked = False
        ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Enabled = False
        FiltroEstConjuntosSomas.SorteioInicio = -1
        FiltroEstConjuntosSomas.SorteioFim = -1
        FiltroEstConjuntosSomas.ListaFiltro.Clear()
        If VerFile >= 71 Then
            Dim Temp As String = SR.ReadLine : SS1 = SS1 & AdicionaSS1(Temp)
            Dim L As Integer = Val(SR.ReadLine) : SS1 = SS1 & AdicionaSS1(Format(L, ""))
            If L > 0 Then
                ' The saved "True" or "False" text becomes the Boolean flag and the checkbox
                ' state.
                FiltroEstConjuntosSomas.Ativa = SR.ReadLine
                ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Checked = FiltroEstConjuntosSomas.Ativa
                ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Enabled = True
                FiltroEstConjuntosSomas.SorteioInicio = Val(SR.ReadLine)
                FiltroEstConjuntosSomas.SorteioFim = Val(SR.ReadLine)

                For K As Integer = 0 To L - 1
                    Temp = SR.ReadLine
                    Dim ST() As String = Temp.Split("&")
                    Dim ST1() As String = ST(0).Split("|")
                    Dim TipoTemp As TipoFiltroEstatisticas
                    TipoTemp.Quantidade = Val(ST1(0))
                    TipoTemp.Selecionado = Val(ST1(1))
                    TipoTemp.StringaEst = ST(1)
                    TipoTemp.ListaSorteios = New List(Of Integer)
                    ' An empty draw list gives a single 0 entry, as in the Exce loader.
                    Dim ST2() As String = ST(2).Split("|")
                    For J As Integer = 0 To ST2.Length - 1
                        TipoTemp.ListaSorteios.Add(Val(ST2(J)))
                    Next
                    FiltroEstConjuntosSomas.ListaFiltro.Add(TipoTemp)
                Next

                ' A False result from ControlarFiltroEst drops the loaded entries and restores the
                ' defaults set at entry.
                If Not ControlarFiltroEst(FiltroEstConjuntosSomas) Then
                    FiltroEstConjuntosSomas.Ativa = False
                    ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Checked = False
                    ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Enabled = False
                    FiltroEstConjuntosSomas.SorteioInicio = -1
                    FiltroEstConjuntosSomas.SorteioFim = -1
                    FiltroEstConjuntosSomas.ListaFiltro.Clear()
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same checks as VerificaFiltriFiltroEstConjuntosExce, but with the Somas key and range.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstConjuntosSomas(ByVal ConcN As Integer,
                                                   ByVal ColSorteio() As Byte) As String

        Dim Frase As String = ""
        If FiltroEstConjuntosSomas.Ativa Then
            If ConcN >= FiltroEstConjuntosSomas.SorteioInicio And
                ConcN <= FiltroEstConjuntosSomas.SorteioFim Then
                Frase = "Conjuntos: Filtro Estatísticas Somas - O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbNewLine

                Return Frase
            Else
                Dim StE As String = TrovaSequencia_Somas(ColSorteio)
                For K As Integer = 0 To FiltroEstConjuntosSomas.ListaFiltro.Count - 1
                    If FiltroEstConjuntosSomas.ListaFiltro(K).StringaEst = StE Then
                        If FiltroEstConjuntosSomas.ListaFiltro(K).Selecionado = 0 Then
                            ' Needs at least one draw in the entry's list.
                            Dim Sor As String = Format(FiltroEstConjuntosSomas.ListaFiltro(K).ListaSorteios(0), "")
                            Frase = "Conjuntos: Filtro Estatísticas Somas - " & "Combinação " & StE & ", saiu no sorteio " & Sor & " - Combinação não selecionada." & vbNewLine
                        End If

                    End If
                Next
            End If
        End If

        Return Frase
    End Function

    ''' <summary>
    ''' The Somas panel is also enabled only with 15 numbers per game, and the filter is switched
    ''' off otherwise.
    ''' </summary>
    Sub AssegnaDaDezJogoPanelFiltroEstConjuntosSomas()
        If DezJogo = 15 Then
            ConjuntosChaves.PanelFiltroEstatisticasSomas.Enabled = True
        Else
            ConjuntosChaves.PanelFiltroEstatisticasSomas.Enabled = False
            ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Checked = False
            FiltroEstConjuntosSomas.Ativa = False
        End If
    End Sub

    ''' <summary>
    ''' With no entries the checkbox is unchecked and disabled; the button is enabled either way.
    ''' </summary>
    Sub AssegnaDaEstatisticaCarregadaEstConjuntosSomas()
        If FiltroEstConjuntosSomas.ListaFiltro.Count = 0 Then
            ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Checked = False
            ConjuntosChaves.CbAtivarFiltroEstConjuntosSomas.Enabled = False
        End If
        ConjuntosChaves.ButtonFiltroEstConjuntosSomas.Enabled = True

    End Sub
End Module
