Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region "STATISTICHE REGRE COLONNE"

    ''' <summary>
    ''' Resets the filter and its checkbox before reading anything, so a file older than version 55,
    ''' a zero count or a failed check all leave the filter off and empty. The layout read is: one
    ''' text line, the combination count, then, only when the count is above zero, the active flag,
    ''' the start index, the end index and one line per combination. A combination line such as
    ''' "12|1&amp;P-I-=-P-I&amp;5|9|30" gives Quantidade 12, Selecionado 1, StringaEst "P-I-=-P-I"
    ''' and ListaSorteios {5, 9, 30}.
    ''' </summary>
    Public Sub CaricaFiltroEstRegrasC(ByRef SR As System.IO.StreamReader, VerFile As Integer, ByRef SS1 As String)
        FiltroEstRegrasC.Ativa = False 'Attiva/ No se esta activa el filtro
        CbAtivarFiltroEstRegrasC.Checked = False
        CbAtivarFiltroEstRegrasC.Enabled = False 'Abilita lo checkBox
        FiltroEstRegrasC.SorteioInicio = -1 'Sorteio Inicio (rappresenta l'indenta del sorteio e non il numero)
        FiltroEstRegrasC.SorteioFim = -1 'Sorteio fim  (rappresenta l'indenta del sorteio e non il numero)
        FiltroEstRegrasC.ListaFiltro.Clear() 'Lista delle combinazioni
        ' Both values read here are passed through AdicionaSS1 and appended to SS1 as well as
        ' being used.
        If VerFile >= 55 Then
            'Colonne
            Dim TempS1 As String = SR.ReadLine
            SS1 += AdicionaSS1(TempS1)
            Dim quanteCombinacao As Integer = Val(SR.ReadLine)
            SS1 += AdicionaSS1(Format(quanteCombinacao))
            If quanteCombinacao > 0 Then
                FiltroEstRegrasC.Ativa = CBool(SR.ReadLine)
                CbAtivarFiltroEstRegrasC.Checked = FiltroEstRegrasC.Ativa
                CbAtivarFiltroEstRegrasC.Enabled = (True)
                FiltroEstRegrasC.SorteioInicio = Val(SR.ReadLine)
                FiltroEstRegrasC.SorteioFim = Val(SR.ReadLine)
                ' T is a structure that is reused for every line, so ListaSorteios gets a new list
                ' on each pass; otherwise every entry added to ListaFiltro would share the same
                ' list.
                Dim T As TipoFiltroEstatisticas
                For x = 0 To quanteCombinacao - 1
                    TempS1 = SR.ReadLine
                    Dim S() As String = (TempS1.Split("&"))
                    Dim T2() As String = S(0).Split("|")
                    T.Quantidade = Val(T2(0))
                    T.Selecionado = Val(T2(1))
                    T.StringaEst = S(1)
                    T.ListaSorteios = New List(Of Integer)
                    Dim SS() As String = S(2).Split("|")
                    For y = 0 To SS.Length - 1
                        T.ListaSorteios.Add(Val(SS(y)))
                    Next
                    FiltroEstRegrasC.ListaFiltro.Add(T)
                Next
                ' If ControlarFiltroEst rejects the loaded data, the same reset as at the start is
                ' repeated, so a partly valid filter is never left active.
                If ControlarFiltroEst(FiltroEstRegrasC) = False Then
                    FiltroEstRegrasC.Ativa = False 'Attiva/ No se esta activa el filtro
                    CbAtivarFiltroEstRegrasC.Checked = False
                    CbAtivarFiltroEstRegrasC.Enabled = False 'Abilita lo checkBox
                    FiltroEstRegrasC.SorteioInicio = -1 'Sorteio Inicio (rappresenta l'indenta del sorteio e non il numero)
                    FiltroEstRegrasC.SorteioFim = -1 'Sorteio fim  (rappresenta l'indenta del sorteio e non il numero)
                    FiltroEstRegrasC.ListaFiltro.Clear() 'Lista delle combinazioni
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns an empty string when the draw passes, or a Portuguese message explaining why it is
    ''' rejected. Nothing is checked when the filter is off.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstRegrasC(ConcN As Integer, ColSorteio() As Byte) As String
        Dim S As String = ""
        If FiltroEstRegrasC.Ativa = True Then 'Attiva/ No se esta activa el filtro
            ' ConcN is compared with the stored start and end indices, not with draw numbers. Any
            ' value inside that range is rejected straight away, before the pattern is built.
            If ConcN >= FiltroEstRegrasC.SorteioInicio And ConcN <= FiltroEstRegrasC.SorteioFim Then
                S = "Filtro Estatísticas Regras Colunas: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
                Return S
            Else
                Dim StringaEstatistiche As String = ""
                Dim par, ind As Byte
                ' Row y holds column y of the grid, the numbers y+1, y+6, y+11, y+16 and y+21. Row
                ' y is read for each index of RegraColunas.Regra, so Regra is expected to have
                ' exactly five entries.
                Dim numeriColonne(,) As Byte = {{1, 6, 11, 16, 21}, {2, 7, 12, 17, 22}, {3, 8, 13, 18, 23}, {4, 9, 14, 19, 24}, {5, 10, 15, 20, 25}}
                For y As Byte = 0 To RegraColunas.Regra.Length - 1
                    par = 0
                    ind = 0
                    For x = 0 To 4
                        ' For example, column 0 with 1, 6 and 16 drawn gives par 2 (6, 16) and ind
                        ' 1 (1), so that column writes "P".
                        If Array.IndexOf(ColSorteio, numeriColonne(y, x)) <> -1 Then 'Numero sorteado Par? Impar? -1 non estratto
                            If numeriColonne(y, x) Mod 2 = 0 Then
                                par = par + 1
                            Else
                                ind = ind + 1
                            End If
                        End If
                    Next
                    If par > ind Then 'Pares > Impares
                        StringaEstatistiche += "P"
                    ElseIf par < ind Then 'Pares < Impares
                        StringaEstatistiche += "I"
                    Else 'Pares = Impares
                        StringaEstatistiche += "="
                    End If
                    ' The dash goes only between columns, so a finished pattern looks like
                    ' "P-I-=-P-I", the same form stored in StringaEst.
                    If y < RegraColunas.Regra.Length - 1 Then StringaEstatistiche += "-"
                Next
                ' The loop does not stop at the first match, so if several entries carry the same
                ' pattern, the message comes from the last unselected one. That message names the
                ' first draw in its ListaSorteios.
                For i As Integer = 0 To FiltroEstRegrasC.ListaFiltro.Count - 1 'Alla salita, controlla che la combinazione esiste
                    If StringaEstatistiche = FiltroEstRegrasC.ListaFiltro(i).StringaEst Then
                        If FiltroEstRegrasC.ListaFiltro(i).Selecionado = 0 Then 'Non Stato selezionato nell'elaborazione
                            Dim stringaSorteio = Format(FiltroEstRegrasC.ListaFiltro(i).ListaSorteios(0))
                            S = "Filtro Estatísticas Regras Colunas: Combinação " & StringaEstatistiche & ", saiu no sorteio " & stringaSorteio & " - Combinação não selecionada." & vbCrLf
                        End If
                    End If
                Next
            End If
        End If
        Return S
    End Function

    ''' <summary>
    ''' The column statistics filter is offered only for 15-number games. For any other size, the
    ''' group is disabled and the filter is switched off in both the checkbox and the data.
    ''' </summary>
    Sub AssegnaDaDezJogoGbFiltroEstRegrasC()
        If DezJogo = 15 Then
            GbFiltroEstRegrasC.Enabled = True
        Else
            GbFiltroEstRegrasC.Enabled = False
            CbAtivarFiltroEstRegrasC.Checked = False
            FiltroEstRegrasC.Ativa = False
        End If
    End Sub
    ''' <summary>
    ''' The button stays enabled even when there are no combinations; only the activation checkbox
    ''' depends on the list not being empty.
    ''' </summary>
    Sub AssegnaDaEstatisticaCarregadaEstRegrasC()
        If FiltroEstRegrasC.ListaFiltro.Count = 0 Then
            CbAtivarFiltroEstRegrasC.Checked = False
            CbAtivarFiltroEstRegrasC.Enabled = False
        End If
        ButtonFiltroEstRegrasC.Enabled = True
    End Sub
    ''' <summary>
    ''' Builds two labels for each possible break count z: a caption showing z and, H units below
    ''' it, a bordered value label named "Lqlc" plus z. Its AccessibleName holds z so that handlers
    ''' can get the index back. Each pair moves W+IX = 60 units to the right, so z = 0, 1, 2 start
    ''' at X = 1, 61, 121, and every size and position is scaled by FW and FH.
    ''' </summary>
    Sub DisegnaQuebraColunas()
        Dim X As Integer = 1
        Dim Y As Integer = 1
        Dim W As Integer = 40
        Dim H As Integer = 20
        Dim IX As Integer = 20
        For z As Byte = 0 To RegraColunas.QuebraRegra.Length - 1
            Dim Lab As New Label
            Lab.Text = z
            Lab.TextAlign = ContentAlignment.MiddleCenter
            Lab.AutoSize = False
            Lab.Size = New Size(W * FW, H * FH)
            Lab.Location = New Point(X * FW, Y * FH)
            PanelQuebraColunas.Controls.Add(Lab)
            Dim Lab2 As New Label
            Lab2.Name = "Lqlc" & Format(z)
            Lab2.AccessibleName = Format(z)
            Lab2.TextAlign = ContentAlignment.MiddleCenter
            Lab2.BorderStyle = BorderStyle.FixedSingle
            Lab2.AutoSize = False
            Lab2.Size = New Size(W * FW, H * FH)
            Lab2.Location = New Point(X * FW, (Y + H) * FH)
            PanelQuebraColunas.Controls.Add(Lab2)
            X += (W + IX)
        Next
    End Sub
    ''' <summary>
    ''' Q is the number of columns that have at least one flag set, so the break counts 0 to Q are
    ''' possible and only those labels become clickable. With Q = 3, labels 0 to 3 are coloured and
    ''' the rest are grey. Handlers are removed before they are added so that repeated calls do not
    ''' attach a second Click handler.
    ''' </summary>
    Sub AssegnaQuebraColunas()
        Dim Q As Byte = AttivaLabelQuebraColunas()
        For z As Byte = 0 To RegraColunas.QuebraRegra.Length - 1
            Dim Lab As New Label
            Lab = PanelQuebraColunas.Controls("Lqlc" & Format(z))
            RemoveHandler Lab.Click, AddressOf LabQuebraColunas_Click
            If Q = 0 Or z > Q Then
                Lab.BackColor = Color.LightGray
                Lab.Cursor = Cursors.Default
            Else
                If RegraColunas.QuebraRegra(z) = 0 Then
                    Lab.BackColor = Color.Bisque
                Else
                    Lab.BackColor = Color.Tomato
                End If
                AddHandler Lab.Click, AddressOf LabQuebraColunas_Click
                Lab.Cursor = Cursors.Hand
            End If
        Next
        ' This has to come after the colouring, because AssegnaValoriQuebraColunas uses the
        ' LightGray colour to decide which labels to leave blank.
        AssegnaValoriQuebraColunas()
    End Sub
    ''' <summary>
    ''' Counts the columns with at least one of Pares, Impares or Igual equal to 1. The count is
    ''' used both as the highest active label index and as a test for whether any rule exists.
    ''' </summary>
    Public Function AttivaLabelQuebraColunas() As Byte
        Dim Quanti As Byte = 0
        For y As Byte = 0 To RegraColunas.Regra.Length - 1
            If RegraColunas.Regra(y).Pares = 1 Or RegraColunas.Regra(y).Impares = 1 Or RegraColunas.Regra(y).Igual = 1 Then
                Quanti += 1
            End If
        Next
        Return Quanti
    End Function
    ''' <summary>
    ''' Sets the per-column and overall Ativo flags again from the three parity flags. It must be
    ''' run before ElaboraRegraColunas, which reads only the Ativo flags.
    ''' </summary>
    Public Function ControllaRegraColunas() As Boolean
        Dim ok As Boolean = False
        RegraColunas.Ativo = False
        For y As Byte = 0 To RegraColunas.Regra.Length - 1
            RegraColunas.Regra(y).Ativo = False
            If RegraColunas.Regra(y).Pares = 1 Or RegraColunas.Regra(y).Impares = 1 Or RegraColunas.Regra(y).Igual = 1 Then
                RegraColunas.Regra(y).Ativo = True
                RegraColunas.Ativo = True
                ok = True
            End If
        Next
        Return ok
    End Function

    ''' <summary>
    ''' Builds a histogram over SorteiosJalrania: each draw adds one to the slot equal to the number
    ''' of active columns whose parity result is not allowed by that column's flags. Label texts are
    ''' then set from that histogram.
    ''' </summary>
    Public Sub AssegnaValoriQuebraColunas_Jalrania()
        'Ricerca dei dati
        If IsNothing(SorteiosJalrania) = False Then
            Dim NumeroSorteio(RegraColunas.QuebraRegra.Length - 1) As Integer
            Dim numeriColonne(,) As Byte = {{1, 6, 11, 16, 21}, {2, 7, 12, 17, 22}, {3, 8, 13, 18, 23}, {4, 9, 14, 19, 24}, {5, 10, 15, 20, 25}}
            If AttivaLabelQuebraColunas() <> 0 Then
                Dim par, ind, numeroIgual As Integer
                ' Every draw in SorteiosJalrania is counted, with no range and no draw filter.
                For i = 0 To SorteiosJalrania.Length - 1
                    numeroIgual = 0
                    For y As Byte = 0 To RegraColunas.Regra.Length - 1
                        If RegraColunas.Regra(y).Pares = 1 Or RegraColunas.Regra(y).Impares = 1 Or RegraColunas.Regra(y).Igual = 1 Then
                            par = 0
                            ind = 0
                            For x = 0 To 4
                                If Array.IndexOf(SorteiosJalrania(i).Colonna, numeriColonne(y, x)) <> -1 Then
                                    If numeriColonne(y, x) Mod 2 = 0 Then
                                        par = par + 1
                                    Else
                                        ind = ind + 1
                                    End If
                                End If
                            Next
                            ' A column counts as broken when its result (more even, more odd, or
                            ' equal) is one whose flag is 0. For example, a column with only Pares
                            ' = 1 that comes out with par 1 and ind 2 adds one.
                            If par > ind And RegraColunas.Regra(y).Pares = 0 Then
                                numeroIgual += 1
                            ElseIf par < ind And RegraColunas.Regra(y).Impares = 0 Then
                                numeroIgual += 1
                            ElseIf par = ind And RegraColunas.Regra(y).Igual = 0 Then
                                numeroIgual += 1
                            End If
                        End If
                    Next
                    NumeroSorteio(numeroIgual) += 1
                Next
            End If

            For z As Byte = 0 To RegraColunas.QuebraRegra.Length - 1
                Dim Lab As New Label
                Lab = PanelQuebraColunas.Controls("Lqlc" & Format(z))
                RemoveHandler Lab.MouseEnter, AddressOf MouseSopraLabelQuebraRegrasColunas_MouseEnter
                RemoveHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelQuebraRegraColunas_MouseLeave
                ' Grey labels are the inactive break counts set by AssegnaQuebraColunas, so they
                ' show no number. The hover handlers are attached only to labels that show a
                ' count.
                If Lab.BackColor = Color.LightGray Then
                    Lab.Text = ""
                Else
                    Lab.Text = NumeroSorteio(z)
                    Lab.AccessibleDescription = ScriveToolTipTextQuebraRegraColunas(Lab, z)
                    AddHandler Lab.MouseEnter, AddressOf MouseSopraLabelQuebraRegrasColunas_MouseEnter
                    AddHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelQuebraRegraColunas_MouseLeave
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Works like AssegnaValoriQuebraColunas_Jalrania, but only over the draws from NUDregraInicio
    ''' to NUDregraFim. Only draws for which AssegnaNumeroSorteioBenete returns True are counted.
    ''' </summary>
    Public Sub AssegnaValoriQuebraColunas()
        'Ricerca dei dati
        If IsNothing(Sorteios) = False Then
            Dim NumeroSorteio(RegraColunas.QuebraRegra.Length - 1) As Integer
            Dim numeriColonne(,) As Byte = {{1, 6, 11, 16, 21}, {2, 7, 12, 17, 22}, {3, 8, 13, 18, 23}, {4, 9, 14, 19, 24}, {5, 10, 15, 20, 25}}
            If AttivaLabelQuebraColunas() <> 0 Then
                Dim par, ind, numeroIgual As Integer
                ' The up-down values are 1-based positions, so one is subtracted from each to get
                ' indices into Sorteios. The end of the range is included.
                For i As Integer = CInt(NUDregraInicio.Value - 1) To CInt(NUDregraFim.Value - 1)
                    If AssegnaNumeroSorteioBenete(Sorteios(i).Numero) = True Then
                        numeroIgual = 0
                        For y As Byte = 0 To RegraColunas.Regra.Length - 1
                            If RegraColunas.Regra(y).Pares = 1 Or RegraColunas.Regra(y).Impares = 1 Or RegraColunas.Regra(y).Igual = 1 Then
                                par = 0
                                ind = 0
                                For x = 0 To 4
                                    If Array.IndexOf(Sorteios(i).Colonna, numeriColonne(y, x)) <> -1 Then
                                        If numeriColonne(y, x) Mod 2 = 0 Then
                                            par = par + 1
                                        Else
                                            ind = ind + 1
                                        End If
                                    End If
                                Next
                                If par > ind And RegraColunas.Regra(y).Pares = 0 Then
                                    numeroIgual += 1
                                ElseIf par < ind And RegraColunas.Regra(y).Impares = 0 Then
                                    numeroIgual += 1
                                ElseIf par = ind And RegraColunas.Regra(y).Igual = 0 Then
                                    numeroIgual += 1
                                End If
                            End If
                        Next
                        NumeroSorteio(numeroIgual) += 1
                    End If
                Next
            End If

            For z As Byte = 0 To RegraColunas.QuebraRegra.Length - 1
                Dim Lab As New Label
                Lab = PanelQuebraColunas.Controls("Lqlc" & Format(z))
                RemoveHandler Lab.MouseEnter, AddressOf MouseSopraLabelQuebraRegrasColunas_MouseEnter
                RemoveHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelQuebraRegraColunas_MouseLeave
                If Lab.BackColor = Color.LightGray Then
                    Lab.Text = ""
                Else
                    Lab.Text = NumeroSorteio(z)
                    Lab.AccessibleDescription = ScriveToolTipTextQuebraRegraColunas(Lab, z)
                    AddHandler Lab.MouseEnter, AddressOf MouseSopraLabelQuebraRegrasColunas_MouseEnter
                    AddHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelQuebraRegraColunas_MouseLeave
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds the hover text from the count shown on the label and its break index, using singular
    ''' or plural as needed. For example, text "1" with x = 2 gives "Em 1 concurso a regra não foi
    ''' respeitada em 2 colunas". Blank text or "0" counts as zero.
    ''' </summary>
    Public Function ScriveToolTipTextQuebraRegraColunas(L As Label, x As Byte) As String
        Dim Va1 As Integer
        If Trim(L.Text) = "" Or L.Text = "0" Then
            Va1 = 0
        Else
            Va1 = Val(L.Text)
        End If
        Dim s1, s2 As String
        If Va1 = 1 Then s1 = " concurso" Else s1 = " concursos"
        If x = 1 Then s2 = " coluna" Else s2 = " colunas"
        Return "Em " & Va1 & s1 & " a regra não foi respeitada em " & Format(x) & s2
    End Function
    Public Sub MouseEsceDaLabelQuebraRegraColunas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneRegraLinhas.Text = ""
        LabelDescrizioneRegraLinhas2.Text = ""
    End Sub
    ''' <summary>
    ''' Uses the sender's AccessibleName to find its "Lqlc" label and copies the description stored
    ''' on it into both description labels. MouseLeave clears the same two labels.
    ''' </summary>
    Public Sub MouseSopraLabelQuebraRegrasColunas_MouseEnter(sender As Object, e As EventArgs)
        Dim X As Byte = Val(sender.AccessibleName)
        Dim Lab As New Label
        Lab = PanelQuebraColunas.Controls("Lqlc" & Format(X))
        LabelDescrizioneRegraLinhas.Text = Lab.AccessibleDescription
        LabelDescrizioneRegraLinhas2.Text = Lab.AccessibleDescription
    End Sub
    ''' <summary>
    ''' Switches the chosen break count between accepted (1, Tomato) and not accepted (0, Bisque);
    ''' any value above zero is treated as accepted and switches back to 0. It then marks the system
    ''' as modified.
    ''' </summary>
    Public Sub LabQuebraColunas_Click(sender As Object, e As EventArgs)
        Dim n As Byte = sender.AccessibleName
        If RegraColunas.QuebraRegra(n) > 0 Then
            RegraColunas.QuebraRegra(n) = 0
            sender.BackColor = Color.Bisque
        Else
            RegraColunas.QuebraRegra(n) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Returns True when the combination should be kept. With no active column rule, every
    ''' combination passes. Otherwise the combination passes only if the number of broken active
    ''' columns is a break count marked 1 in QuebraRegra.
    ''' </summary>
    Public Function ElaboraRegraColunas(Colonna As Byte()) As Boolean
        If RegraColunas.Ativo = True Then 'Attivo solo se si deve ricercare
            ElaboraRegraColunas = False
            ' numeroIgual starts at zero, as VB does for any local Integer, and it indexes
            ' QuebraRegra directly. With five columns it ranges from 0 to 5.
            Dim par, ind, numeroIgual As Integer
            Dim numeriColonne(,) As Byte = {{1, 6, 11, 16, 21}, {2, 7, 12, 17, 22}, {3, 8, 13, 18, 23}, {4, 9, 14, 19, 24}, {5, 10, 15, 20, 25}}
            For y = 0 To RegraColunas.Regra.Length - 1
                'ricerca
                If RegraColunas.Regra(y).Ativo = True Then
                    par = 0
                    ind = 0
                    For x As Byte = 0 To 4
                        If Array.IndexOf(Colonna, numeriColonne(y, x)) <> -1 Then 'Numero sorteado Par? Impar? -1 non estratto
                            If numeriColonne(y, x) Mod 2 = 0 Then
                                par = par + 1
                            Else
                                ind = ind + 1
                            End If
                        End If
                    Next
                    If par > ind And RegraColunas.Regra(y).Pares = 0 Then
                        numeroIgual += 1
                    ElseIf par < ind And RegraColunas.Regra(y).Impares = 0 Then
                        numeroIgual += 1
                    ElseIf par = ind And RegraColunas.Regra(y).Igual = 0 Then
                        numeroIgual += 1
                    End If
                End If
            Next
            'contrallo se in questa quebra si devo prendere il numero
            If RegraColunas.QuebraRegra(numeroIgual) = 1 Then ElaboraRegraColunas = True
        Else
            ElaboraRegraColunas = True
        End If
    End Function

#End Region

    Private Sub LinkLabelLimparPosizione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimparPosizione.LinkClicked
        Sub_LinkLabelLimparPosizione_LinkClicked()
    End Sub

    Private Sub ButtonPosicoesAuto_Click(sender As Object, e As EventArgs) Handles ButtonPosicoesAuto.Click
        NaipesAuto.Show()
    End Sub

    ''' <summary>
    ''' The rule exceptions dialog opens only when ControllaPosizioni finds active positions. It is
    ''' shown modally and disposed when it closes, so each click gets a new instance.
    ''' </summary>
    Private Sub ButtonRegras_Click(sender As Object, e As EventArgs) Handles ButtonRegras.Click
        If Not ControllaPosizioni() Then
            MsgBox("Não têm posições ativas para incluir em ""Exceções às Regras"".", MsgBoxStyle.Information)
        Else
            Regra.ShowDialog()
            Regra.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first position whose Quantita is 1. The overall Attivo flag is cleared first,
    ''' so it stays False when no position is selected.
    ''' </summary>
    Public Function ControllaRegraPosizioni() As Boolean
        Dim ok As Boolean = False 'Non ci sono regole attive
        RegraPosizione.Attivo = False 'inizializza a false, tanto deve trovare almeno un true
        For y As Byte = 0 To RegraPosizione.Quantita.Length - 1
            If RegraPosizione.Quantita(y) = 1 Then
                RegraPosizione.Attivo = True
                ok = True
                Exit For
            End If
        Next
        Return ok
    End Function
    ''' <summary>
    ''' Lists the indices whose Quantita is 1, separated by commas, and removes the trailing comma.
    ''' For example, positions 2 and 5 give "2,5," and then "2,5". The tooltip repeats the text,
    ''' which may be too long to show in full.
    ''' </summary>
    Public Sub AssegnaLabelRegraPosizioni()
        LabelRegra.Text = ""
        For y As Byte = 0 To RegraPosizione.Quantita.Length - 1
            If RegraPosizione.Quantita(y) = 1 Then LabelRegra.Text += y & ","
        Next
        If LabelRegra.Text <> "" Then LabelRegra.Text = Mid(LabelRegra.Text, 1, LabelRegra.Text.Length - 1)
        ToolTipLabelRegra.SetToolTip(LabelRegra, LabelRegra.Text) 'Nome Label checkbox
    End Sub

    Private Sub ButtonFiltroEstGrupos10_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstGrupos10.Click
        ButtonFiltroEstGrupos10_Click_Sub()
    End Sub

    Private Sub CbAtivarFiltroEstGrupos10_Click(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstGrupos10.Click
        FiltroEstGrupos10.Ativa = sender.Checked 'Attiva/ No se esta activa el filtro
    End Sub
    Private Sub CbAtivarFiltroEstGrupos10_CheckedChanged_1(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstGrupos10.CheckedChanged
        M_ControllaFiltroEstGrupos10()
    End Sub
    Private Sub NUDgrupos10_ValueChanged(sender As Object, e As EventArgs) Handles NUDgrupos10.ValueChanged
        AssegnaValoriGrupos10()
    End Sub

    Private Sub ButtonFiltroEstRepeticoes_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstRepeticoes.Click
        ButtonFiltroEstRepeticoes_Click_Sub()
    End Sub
    ''' <summary>
    ''' CheckedChanged also runs when code sets Checked, so loading or resetting the checkbox
    ''' updates the filter flag as well.
    ''' </summary>
    Private Sub CbAtivarFiltroEstRepeticoes_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstRepeticoes.CheckedChanged
        FiltroEstRepeticoes.Ativa = sender.Checked 'Attiva/ No se esta activa el filtro
        M_ControllaRepeticoes()
    End Sub

    ''' <summary>
    ''' Limits the reference draw to the range from 1 to the number of the last loaded draw. Maximum
    ''' is set before Value, so the new value is checked against the current range.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferenciaRepeticoes2G()
        'Assegnazione dei valori al NUD Numero Sorteio
        If IsNothing(Sorteios) = False Then
            NUDsorteioDeReferenciaRepeticoes2G.Minimum = 1
            NUDsorteioDeReferenciaRepeticoes2G.Maximum = Sorteios(Sorteios.Length - 1).Numero
            ' A stored value of 0 means no reference draw has been chosen yet. The last draw
            ' becomes the default and is stored so that later calls restore it.
            If SorteioDeReferenciaRep2G = 0 Then
                NUDsorteioDeReferenciaRepeticoes2G.Value = Sorteios(Sorteios.Length - 1).Numero
                SorteioDeReferenciaRep2G = Sorteios(Sorteios.Length - 1).Numero
            Else
                NUDsorteioDeReferenciaRepeticoes2G.Value = SorteioDeReferenciaRep2G
            End If
            PanelNumSorteioRepeticoes2G.Enabled = True
        End If
    End Sub
    Private Sub LLexemploRepeticoes2G_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploRepeticoes2G.LinkClicked
        ExemploRepeticoes2G.ShowDialog()
    End Sub
End Class
