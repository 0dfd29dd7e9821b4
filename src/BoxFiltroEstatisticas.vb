''' <summary>
''' A form that lets the user choose a range of draws with NudInicio and NudFim, builds the shared
''' ListaFiltrosEstGeral.ListaFiltro for the filter named in NomeFiltro over that range, and shows
''' one grid row per option: first draw, tick, count and option string. Load fits the range controls
''' through AssegnaNudSorteios and defers CreaTabella to a single Timer1 tick; only after that does
''' Inizio let range edits be clamped and written back to the shared SorteioInicio and SorteioFim.
''' VerificaFiltroEstGeral is the public routine that adds one draw's option string to the shared
''' list. A refresh through LLatualizar snapshots the ticks into ListaCopia, clears the list and the
''' grid, and rebuilds, so ticks survive for option strings that reappear. Grid rows keep their list
''' index in the header cell, and the context-menu handlers use it to reach the matching record
''' after sorting.
''' </summary>
Public Class BoxFiltroEstatisticas
    ' Dichiarazioni variabili a livello modulo
    '========================================================================
    Private NomeFiltro As String
    ''' <summary>
    ''' Set only after the first CreaTabella succeeds in Timer1_Tick, so the values that
    ''' AssegnaNudSorteios assigns during Load are not clamped or flagged as user changes.
    ''' </summary>
    Private Inizio As Boolean = False                                   ' Variabile usata per attivare l'event 'Nud ValueChanged, la variabile si attiva ( = True ) quando la tabella DataGridView è completamente composta.
    ''' <summary>
    ''' Cleared by LLatualizar after a rebuild; ButtonConfirmar_Click reads it to decide whether to
    ''' ask before closing.
    ''' </summary>
    Private SorteioMudado As Boolean = False                            ' Variabile usata per attivare l'avviso di chiusura, la variabile si attiva ( = True ) quando i valori dei NumericUpDown vengono cambiati.
    ''' <summary>
    ''' Set when the user cancels the confirmation in ButtonConfirmar_Click; FormClosing consumes it
    ''' once and resets it, so the next close attempt goes through.
    ''' </summary>
    Private InterrompiClosing As Boolean = False                        ' Se l'utente mudanca o SorteioInicio o il SorteioFim e non aggiorna filtro, questo prima di uscire genera un warning.
    ''' <summary>
    ''' Holds one option's string and its tick, kept across a rebuild of the shared list.
    ''' </summary>
    Public Structure TipoListaCopia                                     ' Creo una lista per salvare se le option Estatistcas erano atttive o no, questo perche quando si aggiorna un filtro la unica option che cambia e in caso di option aggiunta o sottratta
        Public StringaEst As String
        Public Selecionado As Boolean
    End Structure
    ''' <summary>
    ''' Empty until the first refresh; while it is empty, CreaTabella keeps the Selecionado values
    ''' the generator produced.
    ''' </summary>
    Private ListaCopia As New List(Of TipoListaCopia)
    ''' <summary>
    ''' Derived in CreaTabella from the number of "-"-separated parts in the first option string;
    ''' for example, "2-5-9" gives 3.
    ''' </summary>
    Private NumerosNaSequencia As Byte                                  ' Contine il numero di numeri da estrarre della FRM Pesquisar Sequencia ( vedere LinkLabel1_LinkClicked() ). 
    '========================================================================

    Public Property PropertyNomeFiltro() As String
        Set(Value As String)
            ' Must be set before the form loads, because Load uses it for the title and
            ' CreaTabella uses it to choose the generator.
            NomeFiltro = Value
        End Set
        Get
            Return NomeFiltro
        End Get
    End Property


    ''' <summary>
    ''' The companion BoxEstatisticasSorteios form is closed on every close attempt, even when this
    ''' close is cancelled, because the Close call runs whatever e.Cancel holds.
    ''' </summary>
    Private Sub BoxFiltroEstatisticas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Questo codice fa in modo che la FRM non chiude se la variabile viene attivata.
        If InterrompiClosing Then e.Cancel = True : InterrompiClosing = False
        My.Forms.BoxEstatisticasSorteios.Close()
    End Sub


    ''' <summary>
    ''' The range is fitted synchronously here; the table build is left to the timer so that the
    ''' window can appear first.
    ''' </summary>
    Private Sub BoxFiltroEstatisticas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "TelriLix - (Filtro: " & NomeFiltro & ")"

        ' Must run before CreaTabella, which reads NudInicio and NudFim for both the generator
        ' range and the progress bar maximum.
        Call AssegnaNudSorteios()

        Timer1.Start()           ' Attiva il TImer che genera la Tabella per non bloccare la apertura della FRM.
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped first so the tick fires only once; the timer serves as a one-shot deferral after
        ' Load.
        Timer1.Stop()

        ' If CreaTabella throws, for example because ListaFiltro(0) does not exist when no option
        ' was produced, the message is shown and Inizio stays False, so later range edits are
        ' neither clamped nor saved.
        Try
            Call CreaTabella()
            Inizio = True                       ' Questa variabile libera l'event 'Nud ValueChanged, innanzi non fare niente.
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Accumulates one draw into the shared list. A new StringaEst gets a record with Quantidade 1
    ''' and ListaSorteios holding NumSorteio, and an existing one gets Quantidade incremented and
    ''' the draw appended. For example, calls with ("1-2", 5), ("3-4", 6) and ("1-2", 9) leave two
    ''' records, where "1-2" has Quantidade 2 and draws 5 and 9.
    ''' </summary>
    Public Sub VerificaFiltroEstGeral(StringaEst As String, NumSorteio As Integer)
        ' Questa Sub verifica se si tratta di una nuova sequenza da aggiungere o se deve aggiornare solo la quantita e sorteio.

        ' Questo struttura serve a aggiungere una Option nuova
        Dim RegistroTipo As TipoFiltroEstatisticas

        ' With an empty list the search loop has nothing to scan, so the first record is added
        ' directly.
        If ListaFiltrosEstGeral.ListaFiltro.Count = 0 Then
            ' Se ListaFiltro.Count = 0 aggiunge la prima option
            RegistroTipo.StringaEst = StringaEst
            RegistroTipo.ListaSorteios = New List(Of Integer)
            RegistroTipo.ListaSorteios.Add(NumSorteio)
            RegistroTipo.Quantidade = 1
            RegistroTipo.Selecionado = 0
            ListaFiltrosEstGeral.ListaFiltro.Add(RegistroTipo)
            Exit Sub
        End If

        ' Verifico se option esiste gia, in caso quantidade += 1, altrimenti aggiunge la option.
        For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
            ' Cerco nella lista di filtro estatisticas se la option è gia presente, in caso si aggiorno solo la quantita ( +=1 ) del distanza
            ' altrimenti genera la option corrispondente.
            If ListaFiltrosEstGeral.ListaFiltro(n).StringaEst = StringaEst Then
                ' Se la option esiste solo quatidade += 1
                ' la Sub viene chiusa con "Exit Sub"
                Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(n)
                Registro.Quantidade += 1
                ' The tick is reset on every hit; CreaTabella reapplies saved ticks from
                ' ListaCopia after generation.
                Registro.Selecionado = 0
                Registro.ListaSorteios.Add(NumSorteio)
                ListaFiltrosEstGeral.ListaFiltro(n) = Registro
                Exit Sub
            End If
        Next

        ' Se la option NON esiste AGGIUNGE
        RegistroTipo.StringaEst = StringaEst
        RegistroTipo.Quantidade = 1
        RegistroTipo.Selecionado = 0
        RegistroTipo.ListaSorteios = New List(Of Integer)
        RegistroTipo.ListaSorteios.Add(NumSorteio)
        ListaFiltrosEstGeral.ListaFiltro.Add(RegistroTipo)
    End Sub


    ''' <summary>
    ''' Returns the saved tick for StringaEst from the snapshot, using the first match. Strings
    ''' absent from the snapshot, such as options new to a changed range, come back False.
    ''' </summary>
    Public Function AssegnaSelecionado(StringaEst As String) As Boolean
        Dim Selecionado As Boolean = False

        For n = 0 To ListaCopia.Count - 1
            If ListaCopia(n).StringaEst = StringaEst Then
                Selecionado = ListaCopia(n).Selecionado
                Exit For
            End If
        Next
        Return Selecionado
    End Function


    ''' <summary>
    ''' Any earlier snapshot is discarded. The numeric Selecionado goes through CBool, so 0 becomes
    ''' False and any nonzero value becomes True.
    ''' </summary>
    Public Sub AssegnaListaCopia()
        ' Questa Sub copia le Option presenti nel struttura Public attuale al struttura local
        ListaCopia.Clear()

        For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
            Dim RegistroTipo As TipoListaCopia

            RegistroTipo.StringaEst = ListaFiltrosEstGeral.ListaFiltro(n).StringaEst
            RegistroTipo.Selecionado = CBool(ListaFiltrosEstGeral.ListaFiltro(n).Selecionado)
            ListaCopia.Add(RegistroTipo)
        Next
    End Sub


    ''' <summary>
    ''' Fits both controls to the current draw array, restores the saved range, then writes the
    ''' effective values back so that the shared SorteioInicio and SorteioFim match the controls.
    ''' With 3000 draws, NudFim allows up to 3000 and NudInicio up to 2999, and a saved SorteioFim
    ''' of 3200 becomes 3000.
    ''' </summary>
    Public Sub AssegnaNudSorteios()
        ' EstatisticaJalraniaAttiva chooses which draw array sizes the range.
        If EstatisticaJalraniaAttiva Then
            NudFim.Maximum = SorteiosJalrania.Length
            NudInicio.Maximum = SorteiosJalrania.Length - 1

        Else
            NudFim.Maximum = Sorteios.Length
            NudInicio.Maximum = Sorteios.Length - 1
        End If

        ' -1 means no start draw has been saved yet. A saved start above the new maximum resets to
        ' 1, for example when switching to SorteiosJalrania with fewer draws.
        If ListaFiltrosEstGeral.SorteioInicio = -1 Then
            NudInicio.Value = 1
        Else
            If ListaFiltrosEstGeral.SorteioInicio > NudInicio.Maximum Then
                NudInicio.Value = 1
            Else
                NudInicio.Value = ListaFiltrosEstGeral.SorteioInicio
            End If
        End If
        ' Written back so that a reset start replaces an out-of-range saved value.
        ListaFiltrosEstGeral.SorteioInicio = NudInicio.Value


        ' -1 selects the last draw, and a saved end above the new maximum is clamped to it.
        If ListaFiltrosEstGeral.SorteioFim = -1 Then
            NudFim.Value = NudFim.Maximum
        Else
            If ListaFiltrosEstGeral.SorteioFim > NudFim.Maximum Then
                NudFim.Value = NudFim.Maximum
            Else
                NudFim.Value = ListaFiltrosEstGeral.SorteioFim
            End If
        End If
        ListaFiltrosEstGeral.SorteioFim = NudFim.Value

    End Sub


    ''' <summary>
    ''' Keeps the start strictly below the end: with Fim at 100, a start of 100 becomes 99. The
    ''' reassignment raises this handler again, which now finds the rule holding and only stores. An
    ''' exception from the reassignment is ignored, and the current value is still stored.
    ''' </summary>
    Private Sub NudInicio_ValueChanged(sender As Object, e As EventArgs) Handles NudInicio.ValueChanged
        If Inizio Then
            Try
                If CBool(NudInicio.Value >= NudFim.Value) Then NudInicio.Value = NudFim.Value - 1
            Catch ex As Exception

            End Try
            ListaFiltrosEstGeral.SorteioInicio = NudInicio.Value
            SorteioMudado = True
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the start rule: with Inicio at 50, an end of 40 becomes 51.
    ''' </summary>
    Private Sub NudFim_ValueChanged(sender As Object, e As EventArgs) Handles NudFim.ValueChanged
        If Inizio Then
            Try
                If CBool(NudFim.Value <= NudInicio.Value) Then NudFim.Value = NudInicio.Value + 1
            Catch ex As Exception
            End Try
            ' sender is NudFim here; its value is read late-bound.
            ListaFiltrosEstGeral.SorteioFim = sender.value
            SorteioMudado = True
        End If
    End Sub


    ''' <summary>
    ''' Clicking an option string in column 3 gathers that option's draw numbers, one per line. The
    ''' header row, index -1, is excluded.
    ''' </summary>
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.ColumnIndex = 3 And e.RowIndex >= 0 Then

            Dim StringaSorteios As String = ""
            Dim StringaEst As String = DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value

            For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
                If ListaFiltrosEstGeral.ListaFiltro(n).StringaEst = StringaEst Then
                    For s = 0 To ListaFiltrosEstGeral.ListaFiltro(n).ListaSorteios.Count - 1
                        StringaSorteios &= ListaFiltrosEstGeral.ListaFiltro(n).ListaSorteios(s) & vbNewLine
                    Next
                    Exit For
                End If

            Next

            ' An already open BoxEstatisticasSorteios gets its label replaced; otherwise the text
            ' is handed over through its StringaSorteios property and the form is shown.
            If Application.OpenForms.OfType(Of BoxEstatisticasSorteios).Count > 0 Then
                My.Forms.BoxEstatisticasSorteios.LabelSorteios.Text = StringaSorteios
            Else
                My.Forms.BoxEstatisticasSorteios.StringaSorteios = StringaSorteios
                My.Forms.BoxEstatisticasSorteios.Show()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Column 1 holds the tick. During the click the cell's Value still holds the old state, so
    ''' EditedFormattedValue is copied into Value to commit the new one, which is then stored as 1
    ''' or 0 in the record matched by the column 3 string.
    ''' </summary>
    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            Dim StringaEst As String = DGV.Rows(e.RowIndex).Cells(3).Value

            For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
                If ListaFiltrosEstGeral.ListaFiltro(n).StringaEst = StringaEst Then
                    Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(n)
                    DGV.Rows(e.RowIndex).Cells(1).Value = CBool(DGV.Rows(e.RowIndex).Cells(1).EditedFormattedValue)
                    If CBool(DGV.Rows(e.RowIndex).Cells(1).Value) Then
                        Registro.Selecionado = 1
                    Else
                        Registro.Selecionado = 0
                    End If
                    ListaFiltrosEstGeral.ListaFiltro(n) = Registro
                    Exit For
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Shows a hand cursor over the clickable columns 1 and 3, and for data rows puts a per-column
    ''' hint in LabelDescrizione.
    ''' </summary>
    Private Sub DGV_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseEnter
        If (e.ColumnIndex = 3 Or e.ColumnIndex = 1) And e.RowIndex >= 0 Then
            DGV.Cursor = Cursors.Hand
        Else
            DGV.Cursor = Cursors.Default
        End If

        If e.RowIndex >= 0 Then
            If e.ColumnIndex = 0 Or e.ColumnIndex = 2 Then
                LabelDescrizione.Text = "Clicar na intestação da coluna para ordenar."
            ElseIf e.ColumnIndex = 1 Then
                LabelDescrizione.Text = "Clicar e arrastar para selecionar uma gama de opções, clicar com botão direto do mouse para selecionar ou desselecionar a gama de opções."
            ElseIf e.ColumnIndex = 3 Then
                LabelDescrizione.Text = "Clicar na estatística para visualizar os sorteios onde aquela estatística saiu."
            End If
        End If
    End Sub


    ''' <summary>
    ''' Leaving any cell resets both the cursor and the hint.
    ''' </summary>
    Private Sub DGV_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseLeave
        DGV.Cursor = Cursors.Default
        LabelDescrizione.Text = ""
    End Sub


    ''' <summary>
    ''' The order matters: the ticks are snapshotted first because clearing ListaFiltro erases them,
    ''' and only an empty list makes CreaTabella run the generator again for the current range.
    ''' </summary>
    Private Sub LLatualizar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLatualizar.LinkClicked
        ' Questa Sub serve a copiare nella lista local le selecionados dell'attuale struttura Public
        Call AssegnaListaCopia()

        ' Clear gli struttura
        ListaFiltrosEstGeral.ListaFiltro.Clear()
        DGV.Rows.Clear()

        Call CreaTabella()
        SorteioMudado = False
    End Sub


    ''' <summary>
    ''' Runs the generator chosen by NomeFiltro only when the shared list is empty; a name matching
    ''' no case leaves the list untouched. The controls hold 1-based draw numbers that are passed as
    ''' 0-based, so draws 1 to 3000 become 0 to 2999. Saved ticks are then reapplied, and one grid
    ''' row is added per record.
    ''' </summary>
    Public Sub CreaTabella()
        If ListaFiltrosEstGeral.ListaFiltro.Count = 0 Then
            ' Questo serve solo a attivare la barra di progressione.
            Barra.Maximum = (NudFim.Maximum - 1) - (NudInicio.Value - 1)
            Barra.Visible = True

            Select Case NomeFiltro
                Case "Quantidade de algarismos"
                    Call My.Forms.Lotofacil.CreaFiltroEstAlgarismos(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Distância"
                    Call My.Forms.Lotofacil.CreaFiltroEstDistancia(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Pulos Posição"
                    Call My.Forms.Lotofacil.CreaFiltroEstPupoPosicao(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Opostos"
                    Call M_SomaOpostos.CreaFiltroEstOpostos(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Regras Linhas"
                    Call My.Forms.Lotofacil.CreaFiltroEstRegrasL(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Regras Colunas"
                    Call My.Forms.Lotofacil.CreaFiltroEstRegrasC(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Consecutivos"
                    Call My.Forms.Lotofacil.CreaFiltroEstConsecutivos(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Noves fora"
                    Call M_NoveFora.CreaFiltroEstNovefora(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Pares"
                    Call M_Pares.CreaFiltroEstPares(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Repetições"
                    Call M_Repeticoes.CreaFiltroEstRepeticoes(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Grupos de 10"
                    Call M_Grupos10.CreaFiltroEstGrupos10(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Espelho"
                    Call M_Espelho.CreaFiltroEstEspelho(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Duques"
                    Call M_Duques.CreaFiltroEstDuques(NudInicio.Value - 1, NudFim.Value - 1)
                Case "DuquesGeral"
                    Call M_Duques.CreaFiltroEstDuquesGeral(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Trios"
                    Call M_Trios.CreaFiltroEstTrios(NudInicio.Value - 1, NudFim.Value - 1)
                Case "TriosGeral"
                    Call M_Trios.CreaFiltroEstTriosGeral(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Dezenas por Linhas"
                    Call M_DezenasXLinhas.CreaFiltroEstDezenasXLinhas(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Dezenas por Colunas"
                    Call M_DezenasXColunas.CreaFiltroEstDezenasXColunas(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Linhas/Colunas"
                    Call M_LinhasColunas.CreaFiltroEstLinhasColunas(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Conjuntos Exceções"
                    Call M_Conjuntos.CreaFiltroEstConjuntosExce(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Conjuntos Somas"
                    Call M_Conjuntos.CreaFiltroEstConjuntosSomas(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Repetições Grupos A"
                    Call M_Repeticoes_Grupos_A.CreaFiltroEstRepeticoesGruposA(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Repetições Grupos B"
                    Call M_Repeticoes_Grupos_B.CreaFiltroEstRepeticoesGruposB(NudInicio.Value - 1, NudFim.Value - 1)
                Case "Pontuação nova"
                    Call M_Pontuacao50.CreaFiltroEstPontuacao50(NudInicio.Value - 1, NudFim.Value - 1)
            End Select
        End If


        ' ListaCopia is non-empty only after a refresh; options missing from it end up unticked.
        If ListaCopia.Count > 0 Then
            ' Assegna a ogni option Estatistica il suo Selecionado.
            For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
                Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(n)
                ' A ticked option is stored here as 255, the value CByte gives for True, while the
                ' click handlers store 1; both read as True through CBool in AssegnaListaCopia.
                Registro.Selecionado = CByte(AssegnaSelecionado(Registro.StringaEst))
                ListaFiltrosEstGeral.ListaFiltro(n) = Registro
            Next
        End If

        Barra.Visible = False

        ' Questa parte serve a definire il numero di numeri di ogni option Estatistica
        Dim Array = ListaFiltrosEstGeral.ListaFiltro(0).StringaEst.Split("-")
        NumerosNaSequencia = Array.Length

        ' Arruola ListaFiltrosEstGeral sula DGV
        For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
            ' The header cell holds list index n as text; the MenuContest handlers parse it back
            ' with Val to reach the right record after the grid is sorted or reordered.
            Dim Tabelle As New DataGridViewRow
            Tabelle.CreateCells(DGV)
            ' Crea Header Cell
            Tabelle.HeaderCell.Value = CStr(n)

            ' Column 0 shows the first draw recorded for the option, or 0 when there is none.
            If ListaFiltrosEstGeral.ListaFiltro(n).ListaSorteios.Count > 0 Then
                Tabelle.Cells(0).Value = ListaFiltrosEstGeral.ListaFiltro(n).ListaSorteios(0)
            Else
                Tabelle.Cells(0).Value = 0
            End If

            Tabelle.Cells(1).Value = ListaFiltrosEstGeral.ListaFiltro(n).Selecionado
            Tabelle.Cells(2).Value = ListaFiltrosEstGeral.ListaFiltro(n).Quantidade
            Tabelle.Cells(3).Value = ListaFiltrosEstGeral.ListaFiltro(n).StringaEst
            DGV.Rows.Add(Tabelle)
        Next

        ' Sorts by the column named Sorteio, descending; the header indices keep each row linked
        ' to ListaFiltro.
        DGV.Sort(DGV.Columns("Sorteio"), System.ComponentModel.ListSortDirection.Descending)
        LabelLinhas.Text = ListaFiltrosEstGeral.ListaFiltro.Count & " Linhas"
    End Sub


    ''' <summary>
    ''' Ticks the grid and the shared list together so that the two stay in step.
    ''' </summary>
    Private Sub LLtodos_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLtodos.LinkClicked
        ' Seleciona todas as check box Ativar
        For Each chk As DataGridViewRow In DGV.Rows
            chk.Cells(1).Value = True
        Next

        ' Seleciona todas as check box Ativar nel struttura Public
        For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
            Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(n)
            Registro.Selecionado = 1
            ListaFiltrosEstGeral.ListaFiltro(n) = Registro
        Next
    End Sub


    ''' <summary>
    ''' Unticks both the grid and the shared list, mirroring LLtodos.
    ''' </summary>
    Private Sub LLnenhum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLnenhum.LinkClicked
        ' Desselecionada todas as check box Ativar
        For Each chk As DataGridViewRow In DGV.Rows
            chk.Cells(1).Value = False
        Next

        ' Desselecionada todas as check box Ativar nel struttura Public
        For n = 0 To ListaFiltrosEstGeral.ListaFiltro.Count - 1
            Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(n)
            Registro.Selecionado = 0
            ListaFiltrosEstGeral.ListaFiltro(n) = Registro
        Next
    End Sub


    ''' <summary>
    ''' Acts only on rows whose tick cell is in the current selection, setting 1 in both the cell
    ''' and the record found by the header index.
    ''' </summary>
    Private Sub MenuContest_SelTodos_Click(sender As Object, e As EventArgs) Handles MenuContest_SelTodos.Click
        ' Seleciona todas as check box Ativar
        For n = 0 To DGV.Rows.Count - 1
            If DGV.Rows(n).Cells(1).Selected Then
                DGV.Rows(n).Cells(1).Value = 1
                Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(CInt(Val(DGV.Rows(n).HeaderCell.Value)))
                Registro.Selecionado = 1
                ListaFiltrosEstGeral.ListaFiltro(CInt(Val(DGV.Rows(n).HeaderCell.Value))) = Registro
            End If
        Next

        NudInicio.Focus()
    End Sub


    ''' <summary>
    ''' Same selection rule as MenuContest_SelTodos_Click, storing False in the cell and 0 in the
    ''' record.
    ''' </summary>
    Private Sub MenuContest_DesselTodos_Click(sender As Object, e As EventArgs) Handles MenuContest_DesselTodos.Click
        ' Desselecionada todas as check box Ativar
        For n = 0 To DGV.Rows.Count - 1
            If DGV.Rows(n).Cells(1).Selected Then
                DGV.Rows(n).Cells(1).Value = False
                Dim Registro As TipoFiltroEstatisticas = ListaFiltrosEstGeral.ListaFiltro(CInt(Val(DGV.Rows(n).HeaderCell.Value)))
                Registro.Selecionado = 0
                ListaFiltrosEstGeral.ListaFiltro(CInt(Val(DGV.Rows(n).HeaderCell.Value))) = Registro
            End If
        Next

        NudInicio.Focus()
    End Sub


    ''' <summary>
    ''' If the range changed without a refresh, asks for confirmation. Cancel sets
    ''' InterrompiClosing, so the next FormClosing cancels itself once. OK replaces NomeFiltro with
    ''' "ok", which can be read through PropertyNomeFiltro.
    ''' </summary>
    Private Sub ButtonConfirmar_Click(sender As Object, e As EventArgs) Handles ButtonConfirmar.Click
        ' Questo codice verifica prima di chiudere se il SorteioInicio o SorteioFim sono stati mudados e se i filtri erano aggiornato.

        If SorteioMudado Then
            If MsgBox("Depois de mudar um sorteio de Inicio ou Fim o filtro precisa ser atualizado novamente, clicando no botão ""Atualizar filtro""!" & vbNewLine & vbNewLine &
                   "Continuar?", MsgBoxStyle.Information + vbOKCancel) = MsgBoxResult.Cancel Then InterrompiClosing = True : Exit Sub
            InterrompiClosing = False
            NomeFiltro = "ok"
        End If
    End Sub

    ''' <summary>
    ''' Gets a pattern from PesquisarSequencia, such as "3-*-12", where "*" matches any value in
    ''' that position and trailing positions may be left out. Rows whose option string matches
    ''' position by position are moved to the top of the grid and become the only selected rows. A
    ''' pattern with more parts than NumerosNaSequencia is rejected.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        My.Forms.PesquisarSequencia.ProNomeFiltro = NomeFiltro

        If My.Forms.PesquisarSequencia.ShowDialog = DialogResult.OK Then
            Dim StrSeq As String = My.Forms.PesquisarSequencia.ProSequencia
            LabelSequencia.Text = StrSeq
            ' Intercepto il sorteio che ha le stesse Option
            Dim Encontrados() As DataGridViewRow = Nothing
            If Trim(StrSeq) <> "" Then
                Dim Array = StrSeq.Split(New String() {"-"}, StringSplitOptions.RemoveEmptyEntries)
                If Not IsNothing(Array) Then
                    If Array.Length <> 0 Then
                        If NumerosNaSequencia < Array.Length Then
                            MsgBox("A sequência digitada não está formatada corretamente!", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                        Dim n As Integer = 0
                        ' Selecionado
                        For Each row As DataGridViewRow In DGV.Rows.Cast(Of DataGridViewRow).ToList()

                            Dim Numeros = CStr(row.Cells("Estatistica").Value).Split("-")
                            For s As Byte = 0 To Array.Length - 1
                                ' The comparison is by string on trimmed pattern parts, so "03"
                                ' does not match "3"; the first mismatch jumps to Legenda and
                                ' skips the row.
                                If Trim(Array(s)) <> Numeros(s) And Trim(Array(s)) <> "*" Then GoTo Legenda
                            Next

                            ' The array grows by one slot for each match and keeps the order in
                            ' which rows were found.
                            ReDim Preserve Encontrados(n)
                            Encontrados(n) = row
                            DGV.Rows.Remove(row)
                            n += 1

Legenda:
                        Next

                    End If
                End If
            End If

            ' Found rows go back in at index 0 in the order they were found.
            If Not IsNothing(Encontrados) Then DGV.Rows.InsertRange(0, Encontrados)

            ' Selects the first Encontrados.Length rows, which are the reinserted matches, and
            ' deselects the rest; with a blank pattern or no match, every row ends up deselected.
            For n = 0 To DGV.Rows.Count - 1
                If Not IsNothing(Encontrados) Then
                    If n <= Encontrados.Length - 1 Then
                        DGV.Rows(n).Selected = True
                    Else
                        DGV.Rows(n).Selected = False
                    End If
                Else
                    DGV.Rows(n).Selected = False
                End If
            Next
        End If
    End Sub


End Class
