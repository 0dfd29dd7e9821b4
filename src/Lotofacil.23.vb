' Builds gap statistics for the Lotofacil form and uses them to filter combinations, where a gap
' is the count of numbers left out between two consecutive drawn numbers. The AssegnaValori
' methods walk an array of draws and accumulate counts in the text of labels named LMax{n} and
' LgPulo{gap}_{count}. They write a summary of recent draws into the arrow picture's
' AccessibleDescription and attach hover text that the mouse handlers copy into
' LabelDescrizioneMaxDistancia. Selection state lives in MaxDistanza.MaxD and each
' PulosM(J).GruposPulo, and AssegnaMaxDistanza repaints the labels from it. ControllaMaxDistancia
' must run before ElaboraMaxDistancia, because it sets the Attivo flags that ElaboraMaxDistancia
' reads.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints both grids from the selection arrays, one LMax label per MaxD entry and one LgPulo
    ''' cell per GruposPulo entry. Labels are found by their built names, so each name must exist in
    ''' its panel or the colour assignment fails.
    ''' </summary>
    Public Sub AssegnaMaxDistanza()
        Dim Distanza As Byte = MaxDistanza.MaxD.Length - 1
        For J As Byte = 0 To Distanza
            Dim L1 As New Label
            L1 = PanelMaxDistancia.Controls("LMax" & Format(J))
            If MaxDistanza.MaxD(J) > 0 Then
                L1.BackColor = System.Drawing.Color.Tomato
            Else
                L1.BackColor = System.Drawing.Color.Bisque
            End If
            Dim D As Byte = MaxDistanza.PulosM(J).GruposPulo.Length - 1
            For K As Byte = 0 To D
                Dim L2 As New Label
                L2 = PanelPuloMassimoDx.Controls("LgPulo" & J & "_" & K)
                ' A group cell is live only when its distance is selected and K is within the
                ' MaxDP bound for the current DezJogo row. For example, DezJogo 15 reads row 0 and
                ' DezJogo 16 reads row 1.
                If MaxDistanza.MaxD(J) > 0 And MaxDP(DezJogo - 15, J) >= K Then
                    If MaxDistanza.PulosM(J).GruposPulo(K) > 0 Then
                        L2.BackColor = System.Drawing.Color.Tomato
                    Else
                        L2.BackColor = System.Drawing.Color.Bisque
                    End If
                    L2.Cursor = Cursors.Hand
                Else
                    L2.BackColor = System.Drawing.Color.LightGray
                    L2.Cursor = Cursors.Default
                    ' Clearing the flag of a greyed cell keeps a hidden selection from making
                    ' PulosM(J).Attivo true in ControllaMaxDistancia.
                    MaxDistanza.PulosM(J).GruposPulo(K) = 0
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same statistic as AssegnaValoriMaxDistanza but over SorteiosJalrania, without the wait form,
    ''' and without enabling LLExemploDistancia or setting EstatisticaBaixada.
    ''' </summary>
    Public Sub AssegnaValoriMaxDistanza_Jalrania()
        Try
            If Not IsNothing(SorteiosJalrania) Then
                ' The header lists gap lengths 0 to PulosM.Length-1, each padded to width 4 like
                ' the per-draw counts appended later, so the columns line up.
                Dim StringaDistanza As String = "Distancia máxima dos ultimos " & UltimosConc & " concursos." & vbNewLine
                StringaDistanza &= "Distancia máxima -> Quantidades de grupos de pulos" & vbNewLine & vbNewLine
                StringaDistanza &= "        Pulos "
                Dim MD As Byte = MaxDistanza.PulosM.Length - 1
                For J As Byte = 0 To MD
                    StringaDistanza &= Format(J, "").PadLeft(4, " ")
                Next
                StringaDistanza &= vbNewLine & vbNewLine
                Dim StringaOrdenata As String = ""
                Dim ND As Byte = MaxDistanza.MaxD.Length - 1
                ' Counts are accumulated in label Text, so every cell is blanked first; otherwise
                ' a second run would add onto the previous totals.
                For J As Byte = 0 To ND
                    Dim L As New Label
                    L = PanelMaxDistancia.Controls("LMax" & Format(J))
                    L.Text = ""
                    L.ForeColor = Color.Black
                    Dim MP As Byte = MaxDistanza.PulosM(J).GruposPulo.Length - 1
                    For M1 As Byte = 0 To MP
                        Dim LP As New Label
                        LP = PanelPuloMassimoDx.Controls("LgPulo" & J & "_" & M1)
                        LP.Text = ""
                        LP.ForeColor = Color.Black
                    Next
                Next
                Dim MaxDistanzaEffettiva As Byte
                For J As Integer = 0 To SorteiosJalrania.Length - 1
                    ' Only draws for which AssegnaNumeroSorteioBenete returns True are counted,
                    ' listed or used for the arrow.
                    If AssegnaNumeroSorteioBenete(SorteiosJalrania(J).Numero) Then
                        ' PuloDistanza(g) counts gaps of g missing numbers between consecutive
                        ' drawn numbers; 15 of 25 numbers leave at most 10 missing, hence indices
                        ' 0 to 10. For example, 3 followed by 7 is a gap of 3 (4, 5, 6). Colonna
                        ' must be ascending. Numbers before the first or after the last drawn
                        ' number are not counted.
                        Dim PuloDistanza(10) As Byte
                        MaxDistanzaEffettiva = 0
                        For J2 As Byte = 0 To SorteiosJalrania(J).Colonna.Length - 2
                            MaxDistanzaEffettiva = Math.Max(MaxDistanzaEffettiva, SorteiosJalrania(J).Colonna(J2 + 1) - 1 - SorteiosJalrania(J).Colonna(J2))
                            PuloDistanza(SorteiosJalrania(J).Colonna(J2 + 1) - SorteiosJalrania(J).Colonna(J2) - 1) += 1
                        Next
                        ' Marks the recent window; with 100 draws and UltimosConc 10, only J from
                        ' 90 to 99 adds a row.
                        If J + UltimosConc >= SorteiosJalrania.Length Then
                            StringaOrdenata &= Format(SorteiosJalrania(J).Numero, "").PadLeft(4, " ") & " -   " & MaxDistanzaEffettiva & " -> "
                        End If
                        Dim LM As New Label
                        LM = PanelMaxDistancia.Controls("LMax" & Format(MaxDistanzaEffettiva))
                        ' The LMax label indexed by this draw's largest gap is updated.
                        ' ScriveToolTipTextMaxDistancia later reads its text back as a number of
                        ' draws.
                        LM.Text = M_Pares.AssegnaValoreLabel(LM.Text)
                        Dim MP As Byte = PuloDistanza.Length - 1
                        For M1 As Byte = 0 To MP
                            Dim LPMD As New Label
                            ' Row is the gap length and column is how many gaps of that length the
                            ' draw had; two gaps of 1 update LgPulo1_2. The cells of the newest
                            ' draw are painted red.
                            LPMD = PanelPuloMassimoDx.Controls("LgPulo" & M1 & "_" & PuloDistanza(M1))
                            LPMD.Text = M_Pares.AssegnaValoreLabel(LPMD.Text)
                            If J = SorteiosJalrania.Length - 1 Then LPMD.ForeColor = Color.Red
                        Next
                        If J + UltimosConc >= SorteiosJalrania.Length Then
                            For K As Byte = 0 To PuloDistanza.Length - 1
                                StringaOrdenata &= Format(PuloDistanza(K), "").PadLeft(4, " ")
                            Next
                            StringaOrdenata &= "|"
                        End If
                    End If
                Next
                ' Rows were joined with "|" from oldest to newest, so walking the split array
                ' backwards puts the newest draw first.
                Dim D() As String = StringaOrdenata.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
                Dim P1 As Integer = D.Length - 1
                For J As Integer = P1 To 0 Step -1
                    StringaDistanza &= D(J) & vbNewLine
                Next
                Dim Freccia As New PictureBox
                Freccia = PanelMaxDistancia.Controls("FrecciaDistancia")
                Freccia.AccessibleDescription = StringaDistanza
                Freccia.Visible = True
                Dim LB As New Label
                ' MaxDistanzaEffettiva still holds the value of the last counted draw, so the
                ' arrow moves beside that draw's distance label, which is painted red.
                LB = PanelMaxDistancia.Controls("LMax" & Format(MaxDistanzaEffettiva))
                LB.ForeColor = Color.Red
                Freccia.Location = New Point(Freccia.Location.X, LB.Location.Y)
                For J As Byte = 0 To MaxDistanza.MaxD.Length - 1
                    Dim L2 As New Label
                    L2 = PanelMaxDistancia.Controls("LMax" & Format(J))
                    L2.AccessibleDescription = ScriveToolTipTextMaxDistancia(L2)
                    AddHandler L2.MouseEnter, AddressOf MouseSopraLabelMaxDistanza_MouseEnter
                    AddHandler L2.MouseLeave, AddressOf MouseEsceDaLabelMaxDistanza_MouseLeave
                    For K1 As Byte = 0 To MaxDistanza.PulosM(J).GruposPulo.Length - 1
                        ' Hover text is attached only to group cells within the MaxDP row 0 bound,
                        ' while AssegnaMaxDistanza tests the DezJogo row.
                        If MaxDP(0, J) >= K1 Then
                            Dim L3 As New Label
                            L3 = PanelPuloMassimoDx.Controls("LgPulo" & J & "_" & K1)
                            L3.AccessibleDescription = ScriveToolTipTextMaxDistanciaPulo(L3, J, K1)
                            AddHandler L3.MouseEnter, AddressOf MouseSopraLabelMaxDistanzaPulo_MouseEnter
                            AddHandler L3.MouseLeave, AddressOf MouseEsceDaLabelMaxDistanzaPulo_MouseLeave
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same work as AssegnaValoriMaxDistanza_Jalrania, but over Sorteios, with a wait
    ''' form, and it marks the statistic as loaded when done.
    ''' </summary>
    Public Sub AssegnaValoriMaxDistanza()
        Try
            If Not IsNothing(Sorteios) Then
                ' DoEvents lets the wait form paint before the long loop blocks the UI thread.
                FormAguardar.Show()
                Application.DoEvents()
                Dim StringaDistanza As String = "Distancia máxima dos ultimos " & UltimosConc & " concursos." & vbNewLine
                StringaDistanza &= "Distancia máxima -> Quantidades de grupos de pulos" & vbNewLine & vbNewLine
                StringaDistanza &= "        Pulos "
                Dim MD As Byte = MaxDistanza.PulosM.Length - 1
                For J As Byte = 0 To MD
                    StringaDistanza &= Format(J, "").PadLeft(4, " ")
                Next
                StringaDistanza &= vbNewLine & vbNewLine
                Dim StringaOrdenata As String = ""
                Dim ND As Byte = MaxDistanza.MaxD.Length - 1
                For J As Byte = 0 To ND
                    Dim L As New Label
                    L = PanelMaxDistancia.Controls("LMax" & Format(J))
                    L.Text = ""
                    L.ForeColor = Color.Black
                    Dim MP As Byte = MaxDistanza.PulosM(J).GruposPulo.Length - 1
                    For M1 As Byte = 0 To MP
                        Dim LP As New Label
                        LP = PanelPuloMassimoDx.Controls("LgPulo" & J & "_" & M1)
                        LP.Text = ""
                        LP.ForeColor = Color.Black
                    Next
                Next
                Dim MaxDistanzaEffettiva As Byte
                For J As Integer = 0 To Sorteios.Length - 1
                    ' Gap counting below follows the same steps as in the Jalrania method, with
                    ' the same ascending-Colonna requirement.
                    If AssegnaNumeroSorteioBenete(Sorteios(J).Numero) Then
                        Dim PuloDistanza(10) As Byte
                        MaxDistanzaEffettiva = 0
                        For J2 As Byte = 0 To Sorteios(J).Colonna.Length - 2
                            MaxDistanzaEffettiva = Math.Max(MaxDistanzaEffettiva, Sorteios(J).Colonna(J2 + 1) - 1 - Sorteios(J).Colonna(J2))
                            PuloDistanza(Sorteios(J).Colonna(J2 + 1) - Sorteios(J).Colonna(J2) - 1) += 1
                        Next
                        If J + UltimosConc >= Sorteios.Length Then
                            StringaOrdenata &= Format(Sorteios(J).Numero, "").PadLeft(4, " ") & " -   " & MaxDistanzaEffettiva & " -> "
                        End If
                        Dim LM As New Label
                        LM = PanelMaxDistancia.Controls("LMax" & Format(MaxDistanzaEffettiva))
                        LM.Text = M_Pares.AssegnaValoreLabel(LM.Text)
                        Dim MP As Byte = PuloDistanza.Length - 1
                        For M1 As Byte = 0 To MP
                            Dim LPMD As New Label
                            LPMD = PanelPuloMassimoDx.Controls("LgPulo" & M1 & "_" & PuloDistanza(M1))
                            LPMD.Text = M_Pares.AssegnaValoreLabel(LPMD.Text)
                            If J = Sorteios.Length - 1 Then LPMD.ForeColor = Color.Red
                        Next
                        If J + UltimosConc >= Sorteios.Length Then
                            For K As Byte = 0 To PuloDistanza.Length - 1
                                StringaOrdenata &= Format(PuloDistanza(K), "").PadLeft(4, " ")
                            Next
                            StringaOrdenata &= "|"
                        End If
                    End If
                Next
                Dim D() As String = StringaOrdenata.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
                Dim P1 As Integer = D.Length - 1
                For J As Integer = P1 To 0 Step -1
                    StringaDistanza &= D(J) & vbNewLine
                Next
                Dim Freccia As New PictureBox
                Freccia = PanelMaxDistancia.Controls("FrecciaDistancia")
                Freccia.AccessibleDescription = StringaDistanza
                Freccia.Visible = True
                Dim LB As New Label
                LB = PanelMaxDistancia.Controls("LMax" & Format(MaxDistanzaEffettiva))
                LB.ForeColor = Color.Red
                Freccia.Location = New Point(Freccia.Location.X, LB.Location.Y)
                For J As Byte = 0 To MaxDistanza.MaxD.Length - 1
                    Dim L2 As New Label
                    L2 = PanelMaxDistancia.Controls("LMax" & Format(J))
                    L2.AccessibleDescription = ScriveToolTipTextMaxDistancia(L2)
                    AddHandler L2.MouseEnter, AddressOf MouseSopraLabelMaxDistanza_MouseEnter
                    AddHandler L2.MouseLeave, AddressOf MouseEsceDaLabelMaxDistanza_MouseLeave
                    For K1 As Byte = 0 To MaxDistanza.PulosM(J).GruposPulo.Length - 1
                        If MaxDP(0, J) >= K1 Then
                            Dim L3 As New Label
                            L3 = PanelPuloMassimoDx.Controls("LgPulo" & J & "_" & K1)
                            L3.AccessibleDescription = ScriveToolTipTextMaxDistanciaPulo(L3, J, K1)
                            AddHandler L3.MouseEnter, AddressOf MouseSopraLabelMaxDistanzaPulo_MouseEnter
                            AddHandler L3.MouseLeave, AddressOf MouseEsceDaLabelMaxDistanzaPulo_MouseLeave
                        End If
                    Next
                Next
                ' These are set only after every label and handler is in place, so the example
                ' link and the EstatisticaBaixada flag signal a finished statistic.
                LLExemploDistancia.Enabled = True
                MaxDistanza.EstatisticaBaixada = True
                FormAguardar.Dispose()
            End If
        Catch ex As Exception
            ' The wait form is disposed on failure as well, so it does not stay open after the
            ' error is reported.
            InviaEmailErrori(ex, "", False) : FormAguardar.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Counts, for each draw in SorteiosN, the longest run of consecutive missing numbers in 1 to
    ''' 25, including runs before the first and after the last drawn number. It uses neither the
    ''' recent window, nor the filter, nor the group grid.
    ''' </summary>
    Public Sub AssegnaValoriMaxDistanzaSoltaza()
        Try
            'Assegno distanza massima a Tutti i sorteios
            If Not IsNothing(SorteiosN) Then
                For J As Byte = 0 To MaxDistanza.MaxD.Length - 1
                    Dim L As New Label
                    L = PanelMaxDistancia.Controls("LMax" & Format(J))
                    L.Text = ""
                Next
                For J As Integer = 0 To SorteiosN.Length - 1
                    Dim MD, DM, D1 As Byte
                    MD = 0
                    DM = 0
                    ' DM counts the current run of absent numbers, and a drawn K closes it into
                    ' MD. If the draw starts at 4, DM is 3 when K reaches 4.
                    For K As Byte = 1 To 25
                        Dim Pos As Integer = Array.IndexOf(SorteiosN(J).Colonna, K)
                        If Pos = -1 Then
                            DM += 1
                        Else
                            D1 = K
                            MD = Math.Max(MD, DM)
                            DM = 0
                        End If
                    Next
                    ' The trailing run never meets a drawn number inside the loop; if the last
                    ' drawn number is 22, 25 - 22 = 3 covers 23, 24 and 25.
                    MD = Math.Max(MD, 25 - D1)
                    Dim L As New Label
                    ' This label index is the longest run of missing numbers; a run of 4 goes to
                    ' LMax4.
                    L = PanelMaxDistancia.Controls("LMax" & Format(MD))
                    L.Text = M_Pares.AssegnaValoreLabel(L.Text)
                Next
                ' Tooltips are rebuilt after counting, because they quote each label's final text.
                For J As Byte = 0 To MaxDistanza.MaxD.Length - 1
                    Dim L2 As New Label
                    L2 = PanelMaxDistancia.Controls("LMax" & Format(J))
                    L2.AccessibleDescription = ScriveToolTipTextMaxDistancia(L2)
                    AddHandler L2.MouseEnter, AddressOf MouseSopraLabelMaxDistanza_MouseEnter
                    AddHandler L2.MouseLeave, AddressOf MouseEsceDaLabelMaxDistanza_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Sub MouseEsceDaLabelMaxDistanzaPulo_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneMaxDistancia.Text = ""
    End Sub
    Public Sub MouseSopraLabelMaxDistanzaPulo_MouseEnter(sender As Object, e As EventArgs)
        ' The text shown is the AccessibleDescription set on the label by the ScriveToolTip
        ' functions; sender is read late-bound.
        LabelDescrizioneMaxDistancia.Text = sender.AccessibleDescription
    End Sub
    ''' <summary>
    ''' Callers pass the gap length as D and the group count as G, and L's text is the number of
    ''' draws. Text "7" with D 2 and G 3 gives "   Em 7 concursos teve 3 grupos de 2 espaços".
    ''' </summary>
    Public Function ScriveToolTipTextMaxDistanciaPulo(L As Label, D As Byte, G As Byte) As String
        Dim StringaTool As String = ""
        Dim J As Integer = 0
        ' Blank text counts as zero and selects the "Em nenhum concurso" wording.
        If Trim(L.Text) <> "" Then
            J = Val(L.Text)
        Else
            J = 0
        End If
        Dim Stringa1 As String
        If J = 1 Then
            Stringa1 = "concurso"
        Else
            Stringa1 = "concursos"
        End If
        Dim Stringa2 As String
        If D = 1 Then
            Stringa2 = " espaço"
        Else
            Stringa2 = " espaços"
        End If
        Dim StringaGruppo As String
        If G = 1 Then
            StringaGruppo = " grupo"
        Else
            StringaGruppo = " grupos"
        End If
        If J > 0 Then
            StringaTool = "   Em " & J & " " & Stringa1 & " teve " & G & StringaGruppo & " de " & D & Stringa2
        Else
            StringaTool = "   Em nenhum concurso teve " & G & StringaGruppo & " de " & D & Stringa2
        End If
        Return StringaTool
    End Function
    Public Sub MouseEsceDaLabelMaxDistanza_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneMaxDistancia.Text = ""
    End Sub
    Public Sub MouseSopraLabelMaxDistanza_MouseEnter(sender As Object, e As EventArgs)
        LabelDescrizioneMaxDistancia.Text = sender.AccessibleDescription
    End Sub
    ''' <summary>
    ''' The distance comes from L.AccessibleName and the draw count from L.Text. Text "1" and name
    ''' "4" give "   Em 1 concurso a distância máxima entre as dezenas foi de 4 espaços".
    ''' </summary>
    Public Function ScriveToolTipTextMaxDistancia(L As Label) As String
        Dim StringaTool As String = ""
        Dim J As Integer = 0
        If Trim(L.Text) <> "" Then
            J = Val(L.Text)
        Else
            J = 0
        End If
        Dim Stringa1 As String
        If J = 1 Then
            Stringa1 = "concurso"
        Else
            Stringa1 = "concursos"
        End If
        Dim Stringa2 As String
        If Val(L.AccessibleName) = 1 Then
            Stringa2 = " espaço"
        Else
            Stringa2 = " espaços"
        End If
        If J > 0 Then
            StringaTool = "   Em " & J & " " & Stringa1 & " a distância máxima entre as dezenas foi de " & L.AccessibleName & Stringa2
        Else
            StringaTool = "   Em nenhum concurso a distância máxima entre as dezenas foi de " & L.AccessibleName & Stringa2
        End If
        Return StringaTool
    End Function
    ''' <summary>
    ''' A combination passes only if every gap length it contains has MaxD = 1. Where
    ''' PulosM(J).Attivo is set, the number of gaps of length J must also have its GruposPulo slot
    ''' selected. Col must be ascending, like a draw's Colonna.
    ''' </summary>
    Public Function ElaboraMaxDistancia(Col() As Byte) As Boolean
        Dim EsitoMax As Boolean = True
        Dim MaxP As Byte = 0
        Dim PuloDistanza() As Byte
        For J As Byte = 0 To Col.Length - 2
            Dim PuloP As Byte = Col(J + 1) - 1 - Col(J)
            MaxP = Math.Max(MaxP, PuloP)
        Next
        ' Uses the same gap histogram as the statistic, so a combination is judged against the
        ' same 0 to 10 buckets that fill the grid.
        ReDim PuloDistanza(10)
        For J As Byte = 0 To Col.Length - 2
            PuloDistanza(Col(J + 1) - Col(J) - 1) += 1
        Next
        For J As Byte = 0 To PuloDistanza.Length - 1
            If MaxDistanza.MaxD(J) = 0 And PuloDistanza(J) > 0 Then
                EsitoMax = False
                Exit For
            ElseIf MaxDistanza.MaxD(J) = 1 AndAlso MaxDistanza.PulosM(J).Attivo AndAlso MaxDistanza.PulosM(J).GruposPulo(PuloDistanza(J)) = 0 Then
                EsitoMax = False
                Exit For
            End If
        Next
        Return EsitoMax
    End Function
    ''' <summary>
    ''' Rebuilds the Attivo flags from the current selection and returns whether any distance is
    ''' selected.
    ''' </summary>
    Public Function ControllaMaxDistancia() As Boolean
        Dim Esito As Boolean = False
        MaxDistanza.Attivo = False
        For J As Byte = 0 To MaxDistanza.MaxD.Length - 1
            If MaxDistanza.MaxD(J) = 1 Then
                MaxDistanza.Attivo = True
                Esito = True
                MaxDistanza.PulosM(J).Attivo = False
                ' A distance's group filter is active only if at least one of its group flags
                ' equals 1; otherwise only MaxD is checked.
                For K As Byte = 0 To MaxDistanza.PulosM(J).GruposPulo.Length - 1
                    If MaxDistanza.PulosM(J).GruposPulo(K) = 1 Then
                        MaxDistanza.PulosM(J).Attivo = True
                        Exit For
                    End If
                Next
            Else
                MaxDistanza.PulosM(J).Attivo = False
            End If
        Next
        Return Esito
    End Function
    Private Sub LLExemploDistancia_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLExemploDistancia.LinkClicked
        ' Shown modally; the link is enabled by AssegnaValoriMaxDistanza once the statistic is
        ' complete.
        ExemploDistancia.ShowDialog()
    End Sub
End Class
