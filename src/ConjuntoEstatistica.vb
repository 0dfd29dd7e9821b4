''' <summary>
''' Builds a bar chart of how the loaded draws (Sorteios) fare against the groups of the Conjuntos
''' entry chosen through Conj2, which must be set before the form loads. On load, if no draws exist
''' yet, the AssegnaSorteios dialog is shown first, and the statistics are computed only if Sorteios
''' is then set. AssegnaEstatistica counts the draws, stores one bar rectangle per count in
''' LimiteRegras and ListExcecoes, and refreshes PbG. PbG_Paint draws those stored rectangles, and
''' PbG_MouseMove hit-tests them to fill LabelDescrizione. Bar widths scale against MaxBarra, which
''' only PbG_Resize sets, so rectangles reflect the width at the time of the last computation.
''' </summary>
Public Class ConjuntoEstatistica
    ''' <summary>
    ''' One entry per distinct NumeroU value: QualeQuantita is that number of active groups,
    ''' Quantita is how many draws had it, and Rect is its bar.
    ''' </summary>
    Private ListExcecoes As New List(Of ModuleGlobale.TipoExcecoes)
    ''' <summary>
    ''' Only Quantita (draws discarded by a zero in QuantitaCond) and Rect (the top bar) are used.
    ''' </summary>
    Private LimiteRegras As ModuleGlobale.TipoExcecoes
    ''' <summary>
    ''' Layout in pixels: bar height, gap between bars, y of the first bar, y of the header text and
    ''' bottom margin.
    ''' </summary>
    Private Hbarra As Integer = 20
    Private Spa As Integer = 2
    Private SpaTop As Integer = 40
    Private PosYscritte As Integer = 20
    Private SpaBottom As Integer = 50
    ''' <summary>
    ''' Largest count of any bar; every bar width is MaxBarra times its count divided by this.
    ''' </summary>
    Private MaxV As Integer = 0
    Private Conj As Integer
    ''' <summary>
    ''' Count of active groups, used by the descriptions to derive how many groups kept the rule.
    ''' </summary>
    Private GruposAtivos As Integer
    Private PosXQuant As Integer = 20
    Private PosXbarra As Single = 80
    Private MaxBarra As Single
    ''' <summary>
    ''' Running y coordinate shared by AssegnaEstatistica and PbG_Paint.
    ''' </summary>
    Private PosY As Single
    Private Fonte As New Font("arial", 8, FontStyle.Regular)
    '                                SET
    Public WriteOnly Property Conj2 As Integer
        Set(value As Integer)
            Conj = value
        End Set
    End Property
    Private Sub ConjuntoEstatistica_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub
    Private Sub ConjuntoEstatistica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsNothing(Sorteios) Then
            AssegnaSorteios.FormArrivo = Name
            AssegnaSorteios.ShowDialog()
        End If
        If Not IsNothing(Sorteios) Then AssegnaEstatistica()
    End Sub
    Public Sub AssegnaEstatistica()
        Try
            Dim NumeroU As Integer
            Dim y As Integer
            Dim NumeriSorteio As Byte
            Dim NumeriCondizione As Byte
            Dim NumeroAppoggioInsiemi As ModuleGlobale.TipoExcecoes
            ' Resetting all totals lets the method be called again without accumulating earlier
            ' results.
            ListExcecoes.Clear()
            MaxV = 0
            LimiteRegras.Quantita = 0 'domanda
            GruposAtivos = 0
            'Primo loop serve per determinare la lista delle quantita' delle regole non rispettate
            For y = 0 To ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos.Length - 1
                If ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).Attivo Then GruposAtivos += 1
            Next
            For x = 0 To Sorteios.Length - 1 Step 1
                For y = 0 To ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos.Length - 1 Step 1
                    NumeriCondizione = 0
                    ' NumeriCond is a 0/1 mask where position z stands for number z+1; e.g. ones
                    ' at positions 0 and 4 with a Colonna holding 5 but not 1 gives
                    ' NumeriCondizione = 1.
                    For z As Byte = 0 To ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).NumeriCond.Length - 1 Step 1
                        If ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).NumeriCond(z) = 1 Then
                            NumeriSorteio = z + 1
                            If Array.IndexOf(Sorteios(x).Colonna, NumeriSorteio) <> -1 Then NumeriCondizione += 1
                        End If
                    Next
                    ' Any group, active or not, whose QuantitaCond at that count is 0 discards the
                    ' draw: it is counted in LimiteRegras and skipped without reaching
                    ' ListExcecoes.
                    If ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).QuantitaCond(NumeriCondizione) = 0 Then
                        'In pratica se in un solo gruppo prende il valore con escludi
                        LimiteRegras.Quantita += 1
                        GoTo raggruppamento 'è sempre =0 per tutti i gruppi anche qui
                    End If
                Next
                ' Second pass over active groups only: NumeroU counts those whose QuantitaCond
                ' value is not 1; e.g. values 1, 2, 1 give NumeroU = 1.
                NumeroU = 0
                For y = 0 To ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos.Length - 1 Step 1
                    If ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).Attivo Then
                        NumeriCondizione = 0
                        For z As Byte = 0 To ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).NumeriCond.Length - 1 Step 1
                            If ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).NumeriCond(z) = 1 Then
                                NumeriSorteio = z + 1
                                If Array.IndexOf(Sorteios(x).Colonna, NumeriSorteio) <> -1 Then NumeriCondizione += 1
                            End If
                        Next
                        If ModuleGlobale.Conjuntos.Conjuntos(Conj).Grupos(y).QuantitaCond(NumeriCondizione) <> 1 Then 'in IsIndize ho gia' eliminato =0
                            NumeroU += 1
                        End If
                    End If
                Next
                ' Linear search for an existing entry with the same NumeroU; the entry is rebuilt
                ' in NumeroAppoggioInsiemi and written back with Quantita one higher.
                For z = 0 To ListExcecoes.Count - 1
                    If ListExcecoes(z).QualeQuantita = NumeroU Then
                        NumeroAppoggioInsiemi.QualeQuantita = ListExcecoes(z).QualeQuantita
                        NumeroAppoggioInsiemi.Quantita = ListExcecoes(z).Quantita + 1
                        ListExcecoes(z) = NumeroAppoggioInsiemi
                        GoTo raggruppamento
                    End If
                Next
                ' First draw with this NumeroU starts a new entry with a count of 1.
                NumeroAppoggioInsiemi.QualeQuantita = NumeroU
                NumeroAppoggioInsiemi.Quantita = 1
                ListExcecoes.Add(NumeroAppoggioInsiemi)
' Both the discard branch and the found-entry branch jump here to move to the next draw.
raggruppamento:
            Next
            ' The SortListExcecoes comparer fixes the top-to-bottom order of the bars.
            ListExcecoes.Sort(New SortListExcecoes)

            For y = 0 To ListExcecoes.Count - 1 Step 1
                MaxV = Math.Max(MaxV, ListExcecoes(y).Quantita)
            Next
            ' Example: entry counts 4 and 10 with 2 discards give MaxV = 10, so with MaxBarra 350
            ' the bar for 4 is 140 px wide.
            MaxV = Math.Max(MaxV, LimiteRegras.Quantita)
            PosY = SpaTop
            ' The discard bar sits first at SpaTop and is followed by a double gap; MinimoPixel
            ' keeps a zero count visible as a 1 px bar.
            LimiteRegras.Rect = New Rectangle(PosXbarra, PosY, MinimoPixel(MaxBarra * LimiteRegras.Quantita / MaxV), Hbarra)
            PosY += Hbarra + Spa * 2
            For y = 0 To ListExcecoes.Count - 1 Step 1
                'all inverso non opposto
                NumeroAppoggioInsiemi.QualeQuantita = ListExcecoes(y).QualeQuantita
                NumeroAppoggioInsiemi.Quantita = ListExcecoes(y).Quantita
                ' The rectangle is rebuilt from the stored values and written back to the list.
                NumeroAppoggioInsiemi.Rect = New Rectangle(PosXbarra, PosY, MinimoPixel(MaxBarra * ListExcecoes(y).Quantita / MaxV), Hbarra)
                ListExcecoes(y) = NumeroAppoggioInsiemi
                PosY += Hbarra + Spa
            Next
            ' Height needed for all bars plus margins; PbG is only ever enlarged, and Refresh
            ' triggers PbG_Paint.
            Dim LungY As Single = (Hbarra + Spa) * ListExcecoes.Count + SpaTop + SpaBottom
            If LungY > PbG.Height Then PbG.Height = LungY
            PbG.Refresh()
        Catch ex As Exception
            ' Errors are reported through InviaEmailErrori instead of being rethrown.
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Widths below 1 become 1, e.g. 0.4 gives 1; all other widths are returned unchanged.
    ''' </summary>
    Public Function MinimoPixel(L As Single) As Single
        If L < 1 Then Return 1
        Return L
    End Function
    Private Sub ButtonFechar_Click(sender As Object, e As EventArgs) Handles ButtonFechar.Click
        Close()
    End Sub
    Private Sub PbG_MouseMove(sender As Object, e As MouseEventArgs) Handles PbG.MouseMove
        Try
            ' The discard bar is tested first, then the first list bar containing the pointer
            ' wins; outside every bar the hint text is restored.
            If LimiteRegras.Rect.Contains(e.X, e.Y) Then
                AssegnaDescrizioneBarraLimiteRegra()
            Else
                For x = 0 To ListExcecoes.Count - 1
                    With ListExcecoes(x)
                        If .Rect.Contains(e.X, e.Y) Then
                            AssegnaDescrizioneBarra(x)
                            Exit Sub
                        End If
                    End With
                Next
                LabelDescrizione.Text = "Para a descrição posicionar o mouse sobre uma barra."
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Sub AssegnaDescrizioneBarraLimiteRegra()
        Dim D1 As String
        Dim D2 As String
        If LimiteRegras.Quantita = 1 Then
            D1 = " sorteio foi"
        Else
            D1 = " sorteios foram"
        End If
        D2 = LimiteRegras.Quantita & D1 & " descartados por exceder os limites das regras (Em pelo menos um grupo a quantidade caiu no azul claro)"
        LabelDescrizione.Text = D2
    End Sub
    Public Sub AssegnaDescrizioneBarra(x As Integer)
        Try
            Dim D1 As String
            Dim D2 As String
            Dim D3 As String
            Dim D4 As String
            Dim D5 As String
            If ListExcecoes(x).Quantita = 1 Then
                D1 = " sorteio"
            Else
                D1 = " sorteios"
            End If
            If ListExcecoes(x).QualeQuantita = 1 Then
                D3 = " grupo"
            Else
                D3 = " grupos"
            End If
            ' Active groups minus QualeQuantita gives the groups whose value was 1; e.g. 5 active
            ' groups and an entry of 2 groups over 7 draws reads "Em 7 sorteios teve 2 grupos" and
            ' later "teve 3 grupos".
            If GruposAtivos - ListExcecoes(x).QualeQuantita = 1 Then
                D4 = " grupo"
            Else
                D4 = " grupos"
            End If
            D2 = "Em " & ListExcecoes(x).Quantita & D1 & " teve " & ListExcecoes(x).QualeQuantita & D3 & ","
            D5 = " onde a regra do filtro não foi respeitada (A quantidade caiu no verde) e consequentemente teve " & GruposAtivos - ListExcecoes(x).QualeQuantita & D4
            D2 &= D5 & " com regra respeitada (A quantidade caiu no azul)."
            LabelDescrizione.Text = D2
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Private Sub PbG_Paint(sender As Object, e As PaintEventArgs) Handles PbG.Paint
        Try
            ' Only the header text uses PosY here; bars come from the stored rectangles, with
            ' counts drawn 5 px right of each bar's end and group counts at PosXQuant.
            PosY = PosYscritte
            e.Graphics.DrawString("Grupos", Fonte, Brushes.Black, PosXQuant - 15, PosY)
            e.Graphics.DrawString("Sorteios", Fonte, Brushes.Black, PosXbarra + 5, PosY)
            e.Graphics.FillRectangle(Brushes.Tomato, LimiteRegras.Rect)
            e.Graphics.DrawRectangle(Pens.DarkOrange, LimiteRegras.Rect)
            e.Graphics.DrawString(Format(LimiteRegras.Quantita), Fonte, Brushes.Black, LimiteRegras.Rect.X + LimiteRegras.Rect.Width + 5, LimiteRegras.Rect.Y)
            For x = 0 To ListExcecoes.Count - 1
                e.Graphics.DrawString(Format(ListExcecoes(x).QualeQuantita), Fonte, Brushes.Black, PosXQuant, ListExcecoes(x).Rect.Y)
                e.Graphics.FillRectangle(Brushes.Blue, ListExcecoes(x).Rect)
                e.Graphics.DrawRectangle(Pens.DarkBlue, ListExcecoes(x).Rect)
                e.Graphics.DrawString(Format(ListExcecoes(x).Quantita), Fonte, Brushes.Black, ListExcecoes(x).Rect.X + ListExcecoes(x).Rect.Width + 5, ListExcecoes(x).Rect.Y)
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Private Sub PbG_Resize(sender As Object, e As EventArgs) Handles PbG.Resize
        Try
            ' Bars may span 70% of the control width, e.g. 500 px gives 350; existing rectangles
            ' stay as they are until AssegnaEstatistica runs again.
            MaxBarra = PbG.Width / 100 * 70
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
End Class
