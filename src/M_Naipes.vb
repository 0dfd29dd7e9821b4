' Splits the numbers into three consecutive ranges, starting from 1 to 25, and classifies each
' draw by how many of its numbers fall in each range, as a "q1.q2.q3" string. DisegnaNaipes builds
' a grid of 59 count/title label pairs in PanelNaipes. AssegnaTitoloNaipes fills the titles with
' every split whose counts add up to DezJogo, and AssegnaValoriNaipes counts past draws per split
' and attaches tooltips. Clicking a count label toggles ArNaipes.Naipe for that slot, and
' ControllaNaipes, ElaboraNaipes and VerificaFiltriNaipes then use those flags as a filter on
' combinations. SalvaNaipes and CaricaNaipes persist the inner range bounds and the flags; titles
' must exist before counting, since draws are matched to slots by title.
Imports System.IO

Module M_Naipes

    ''' <summary>
    ''' NaipeA1 and NaipeB3 hold the outer bounds. CaricaNaipes sets the inner bounds and keeps the
    ''' ranges contiguous, with B1 = A2 - 1 and A3 = B2 + 1.
    ''' </summary>
    Public NaipeA1 As Byte = 1
    Public NaipeB1 As Byte
    Public NaipeA2 As Byte
    Public NaipeB2 As Byte
    Public NaipeA3 As Byte
    Public NaipeB3 As Byte = 25

    Public Sub DisegnaNaipes()
        ' Pixel layout: W and WT are the widths of the count and title labels, H is the row
        ' height, V the vertical gap, D the gap between a count and its title, and D_GR the title
        ' width plus that gap.
        Dim W As Integer = 50
        Dim H As Integer = 20
        Dim WT As Integer = 60
        Dim D As Integer = 3
        Dim D_GR As Integer = WT + D
        Dim V As Integer = 7

        Dim LeftTab As Integer = 20
        Dim StartTopTab As Integer = 1
        Dim StartLeftTab As Integer = 1

        ' The arrow marks the split of the latest draw and stays hidden until AssegnaValoriNaipes
        ' places it. Its size and position scale by FW and FH, while the labels use fixed pixels.
        Dim BoxF As New PictureBox
        BoxF.Name = "FrecciaNa"
        BoxF.Image = My.Resources.freccia
        BoxF.Size = New Size(16 * FW, 20 * FH)
        BoxF.SizeMode = PictureBoxSizeMode.CenterImage
        BoxF.BorderStyle = BorderStyle.None
        BoxF.Cursor = Cursors.Hand
        BoxF.Location = New Point(1 * FW, StartTopTab * FH)
        AddHandler BoxF.Click, AddressOf Lotofacil.BoxEst_Click
        BoxF.Visible = False
        Lotofacil.PanelNaipes.Controls.Add(BoxF)

        For I As Byte = 0 To 58
            Dim LblNaipe As New Label
            LblNaipe.Name = "Naipe" & I
            LblNaipe.AccessibleName = I
            LblNaipe.Size = New Drawing.Size(W, H)

            LblNaipe.Location = New Point(LeftTab, StartTopTab)
            LblNaipe.TextAlign = ContentAlignment.MiddleCenter
            LblNaipe.AutoSize = False
            LblNaipe.BorderStyle = BorderStyle.FixedSingle

            LblNaipe.Cursor = Cursors.Hand
            AddHandler LblNaipe.Click, AddressOf Naipes_Click
            Lotofacil.PanelNaipes.Controls.Add(LblNaipe)

            Dim LblTitolo As New Label
            LblTitolo.Name = "NaipeT" & I
            LblTitolo.AccessibleName = I

            LblTitolo.Size = New Drawing.Size(WT, H)
            LblTitolo.Location = New Point(LeftTab + W + D, StartTopTab)
            LblTitolo.TextAlign = ContentAlignment.MiddleLeft
            LblTitolo.AutoSize = False
            Lotofacil.PanelNaipes.Controls.Add(LblTitolo)

            ' Each row moves down H + V = 27 pixels.
            StartTopTab = StartTopTab + (H + V)

            ' After every tenth label (I = 9, 19, ...) a new column starts at the top. Label 10
            ' goes to left 20 + 50 + 63 = 133, top 1, and its title to 186; that title ends at
            ' 246, where the third column begins.
            If (I + 1) Mod 10 = 0 Then
                LeftTab = LeftTab + W + D_GR
                StartTopTab = StartLeftTab
            End If
        Next

        ' Titles are filled and unused slots hidden first, then the selection colours are painted
        ' from ArNaipes.Naipe.
        AssegnaTitoloNaipes()
        AssegnaNaipes()

    End Sub

    Public Sub Naipes_Click(sender As Object, e As EventArgs)
        Dim N As Byte = Val(sender.AccessibleName)
        Dim IndiceNaipes As Integer
        Dim StringaEstratti As String
        Dim StringaBranco As String

        ' While a statistics window is open, a click does not change the selection. It lists the
        ' draws in BoxEstatisticas.Lista whose statistic string equals this slot's title.
        If BoxEstatisticas.Created Or BoxEstatisticasSorteios.Created Then
            StringaEstratti = Format(ArNaipes.Titolo(N), "")

            StringaBranco = ""
            For IndiceNaipes = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(IndiceNaipes).Estatistica = StringaEstratti Then
                    StringaBranco = StringaBranco & BoxEstatisticas.Lista(IndiceNaipes).Sorteio & vbCrLf
                End If
            Next

            BoxEstatisticasSorteios.StringaSorteios = StringaBranco
            BoxEstatisticasSorteios.Show()
        Else
            ' Otherwise the click toggles the slot's flag between 0 and 1. Tomato marks selected
            ' and Bisque unselected, the same colours AssegnaNaipes uses. The bounds check skips
            ' indices past the flag array.
            If N < ArNaipes.Naipe.Length Then
                If ArNaipes.Naipe(N) = 0 Then
                    ArNaipes.Naipe(N) = 1
                    sender.BackColor = Drawing.Color.Tomato
                Else
                    ArNaipes.Naipe(N) = 0
                    sender.BackColor = Drawing.Color.Bisque
                End If
            End If
            SistemaModificatoLF = True
        End If
        ' Runs after either branch.
        M_ControllaNaipesGrupos()
    End Sub

    Public Sub AssegnaValoriNaipes()
        Dim Tr1 As String
        Dim Tr2 As String

        Dim PosTrovato As Byte
        Dim QtNaipe1 As Byte
        Dim QtNaipe2 As Byte
        Dim QtNaipe3 As Byte

        If IsNothing(Sorteios) Then Exit Sub

        ' Clears every count, colour and statistic. The hover handlers are removed here and added
        ' again at the end, so repeated calls do not stack them.
        For I As Byte = 0 To 58
            Dim L As New Label
            L = Lotofacil.PanelNaipes.Controls("Naipe" & I)
            L.Text = ""
            L.ForeColor = Color.Black
            RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelNaipes_MouseEnter
            RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelNaipes_MouseLeave
            ArNaipes.Estat(I) = 0
        Next

        ' Splits are counted only when DezJogo is 15; otherwise the counts stay blank and the
        ' arrow is hidden.
        If DezJogo <> 15 Then
            Dim F As New PictureBox
            F = Lotofacil.PanelNaipes.Controls("FrecciaNa")
            F.Visible = False
            Exit Sub
        End If

        Tr1 = "Naipes dos ultimos " & Lotofacil.UltimosConc & " concursos." + vbCrLf & vbCrLf

        Tr2 = ""
        ' Only draws accepted by AssegnaNumeroSorteioBenete are counted. With ranges 1-8, 9-17 and
        ' 18-25, a draw holding 5, 6 and 4 numbers in them gives "5.6.4", and that slot's Estat is
        ' incremented.
        For I As Integer = 0 To Sorteios.Length - 1
            If AssegnaNumeroSorteioBenete(Sorteios(I).Numero) Then
                QtNaipe1 = 0
                For K1 = NaipeA1 To NaipeB1
                    If Array.IndexOf(Sorteios(I).Colonna, K1) <> -1 Then
                        QtNaipe1 += 1
                    End If
                Next

                QtNaipe2 = 0
                For K1 = NaipeA2 To NaipeB2
                    If Array.IndexOf(Sorteios(I).Colonna, K1) <> -1 Then
                        QtNaipe2 += 1
                    End If
                Next

                QtNaipe3 = 0
                For K1 = NaipeA3 To NaipeB3
                    If Array.IndexOf(Sorteios(I).Colonna, K1) <> -1 Then
                        QtNaipe3 += 1
                    End If
                Next

                Dim StrNaipe As String = Format(QtNaipe1, "") & "." & Format(QtNaipe2, "") & "." & Format(QtNaipe3, "")

                ' PosTrovato ends up as the slot of the last accepted draw whose split matched a
                ' title. If none matched, it stays at its default of 0.
                For K1 As Byte = 0 To ArNaipes.Titolo.Length - 1
                    If StrNaipe = ArNaipes.Titolo(K1) Then
                        ArNaipes.Estat(K1) += 1
                        PosTrovato = K1
                        Exit For
                    End If
                Next

                ' Red marks the split of the array's final draw, but only when that draw was
                ' accepted.
                If I = Sorteios.Length - 1 Then
                    Dim L As New Label
                    L = Lotofacil.PanelNaipes.Controls("Naipe" & PosTrovato)
                    L.ForeColor = Color.Red
                End If

                ' Only the last UltimosConc draws of the array enter the recent list, as padded
                ' "number - split|" entries.
                If I + Lotofacil.UltimosConc >= Sorteios.Length Then
                    Tr2 = Tr2 & Format(Sorteios(I).Numero, "").PadLeft(4, " ") & " -   " & Format(StrNaipe, "").PadLeft(2, " ") & "|"
                End If
            End If
        Next

        ' RemoveEmptyEntries drops the empty piece after the final "|". The backward loop puts the
        ' newest draw first.
        Dim S = Tr2.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
        For K1 As Integer = S.Length - 1 To 0 Step -1
            Tr1 = Tr1 & S(K1) & vbCrLf
        Next

        Dim LB As New Label
        LB = Lotofacil.PanelNaipes.Controls("Naipe" & PosTrovato)

        Dim F1 As New PictureBox
        F1 = Lotofacil.PanelNaipes.Controls("FrecciaNa")
        F1.AccessibleDescription = "Naipes"
        ' The arrow sits 19 pixels to the left of the latest split's count label.
        F1.Location = New Point(LB.Location.X - 19, LB.Location.Y)
        F1.Visible = True

        For I As Byte = 0 To ArNaipes.Estat.Length - 1
            Dim L As New Label
            L = Lotofacil.PanelNaipes.Controls("Naipe" & I)
            ' Slots without a title show nothing. The text is set before ScriveToolTipTextNaipes
            ' runs, because that function reads it back from the label.
            If ArNaipes.Titolo(I) = "" Then
                L.Text = ""
            Else
                L.Text = ArNaipes.Estat(I)
            End If
            L.AccessibleDescription = ScriveToolTipTextNaipes(I)
            AddHandler L.MouseEnter, AddressOf MouseSopraLabelNaipes_MouseEnter
            AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelNaipes_MouseLeave
        Next

        Lotofacil.LLnaipes.Enabled = True

    End Sub

    ''' <summary>
    ''' Returns "Naipes@" followed by "contest*split|" for every draw, e.g.
    ''' "Naipes@1500*5.6.4|1501*4.6.5|". Draws come from SorteiosJalrania when that statistic is
    ''' active, else from Sorteios, with no filter.
    ''' </summary>
    Public Function CreaBoxEstatisticaNaipes() As String
        Dim Tr1 As String = "Naipes"
        Dim Tr2 As String = ""
        Dim StrNaipe As String

        Dim QtNaipe1 As Byte
        Dim QtNaipe2 As Byte
        Dim QtNaipe3 As Byte

        Dim ArResult As TipoSorteios()

        If EstatisticaJalraniaAttiva = True Then
            ArResult = SorteiosJalrania
        Else
            ArResult = Sorteios
        End If

        ' No lookup in ArNaipes.Titolo happens here, so a draw whose split has no slot still
        ' appears in the returned string.
        For I As Integer = 0 To ArResult.Length - 1
            QtNaipe1 = 0
            For K1 = NaipeA1 To NaipeB1
                If Array.IndexOf(ArResult(I).Colonna, K1) <> -1 Then
                    QtNaipe1 += 1
                End If
            Next

            QtNaipe2 = 0
            For K1 = NaipeA2 To NaipeB2
                If Array.IndexOf(ArResult(I).Colonna, K1) <> -1 Then
                    QtNaipe2 += 1
                End If
            Next

            QtNaipe3 = 0
            For K1 = NaipeA3 To NaipeB3
                If Array.IndexOf(ArResult(I).Colonna, K1) <> -1 Then
                    QtNaipe3 += 1
                End If
            Next

            StrNaipe = Format(QtNaipe1, "") & "." & Format(QtNaipe2, "") & "." & Format(QtNaipe3, "")
            Tr2 = Tr2 & Format(ArResult(I).Numero, "") & "*" & Format(StrNaipe, "") & "|"
        Next

        Return Tr1 & "@" & Tr2
    End Function

    ''' <summary>
    ''' Same as AssegnaValoriNaipes but over SorteiosJalrania. Here the arrow's description holds
    ''' the list of recent splits.
    ''' </summary>
    Public Sub AssegnaValoriNaipes_Jalrania()
        Dim Tr1 As String
        Dim Tr2 As String

        Dim PosTrovato As Byte
        Dim QtNaipe1 As Byte
        Dim QtNaipe2 As Byte
        Dim QtNaipe3 As Byte

        If IsNothing(SorteiosJalrania) Then Exit Sub

        For I As Byte = 0 To 58
            Dim L As New Label
            L = Lotofacil.PanelNaipes.Controls("Naipe" & I)
            L.Text = ""
            L.ForeColor = Color.Black
            RemoveHandler L.MouseEnter, AddressOf MouseSopraLabelNaipes_MouseEnter
            RemoveHandler L.MouseLeave, AddressOf MouseEsceDaLabelNaipes_MouseLeave
            ArNaipes.Estat(I) = 0
        Next

        If DezJogo <> 15 Then
            Dim F As New PictureBox
            F = Lotofacil.PanelNaipes.Controls("FrecciaNa")
            F.Visible = False
            Exit Sub
        End If

        Tr1 = "Naipes dos ultimos " & Lotofacil.UltimosConc & " concursos." + vbCrLf & vbCrLf

        Tr2 = ""
        ' Follows AssegnaValoriNaipes step by step; only the draw array and the arrow's
        ' description differ.
        For I As Integer = 0 To SorteiosJalrania.Length - 1
            If AssegnaNumeroSorteioBenete(SorteiosJalrania(I).Numero) Then
                QtNaipe1 = 0
                For K1 = NaipeA1 To NaipeB1
                    If Array.IndexOf(SorteiosJalrania(I).Colonna, K1) <> -1 Then
                        QtNaipe1 += 1
                    End If
                Next

                QtNaipe2 = 0
                For K1 = NaipeA2 To NaipeB2
                    If Array.IndexOf(SorteiosJalrania(I).Colonna, K1) <> -1 Then
                        QtNaipe2 += 1
                    End If
                Next

                QtNaipe3 = 0
                For K1 = NaipeA3 To NaipeB3
                    If Array.IndexOf(SorteiosJalrania(I).Colonna, K1) <> -1 Then
                        QtNaipe3 += 1
                    End If
                Next

                Dim StrNaipe As String = Format(QtNaipe1, "") & "." & Format(QtNaipe2, "") & "." & Format(QtNaipe3, "")

                For K1 As Byte = 0 To ArNaipes.Titolo.Length - 1
                    If StrNaipe = ArNaipes.Titolo(K1) Then
                        ArNaipes.Estat(K1) += 1
                        PosTrovato = K1
                        Exit For
                    End If
                Next

                ' The red mark depends on the last element of SorteiosJalrania, not of Sorteios.
                If I = SorteiosJalrania.Length - 1 Then
                    Dim L As New Label
                    L = Lotofacil.PanelNaipes.Controls("Naipe" & PosTrovato)
                    L.ForeColor = Color.Red
                End If

                If I + Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                    Tr2 = Tr2 & Format(SorteiosJalrania(I).Numero, "").PadLeft(4, " ") & " -   " & Format(StrNaipe, "").PadLeft(2, " ") & "|"
                End If
            End If
        Next

        ' Produces the header followed by recent splits with the newest first, one per line; this
        ' becomes the arrow's description.
        Dim S = Tr2.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
        For K1 As Integer = S.Length - 1 To 0 Step -1
            Tr1 = Tr1 & S(K1) & vbCrLf
        Next

        Dim LB As New Label
        LB = Lotofacil.PanelNaipes.Controls("Naipe" & PosTrovato)

        Dim F1 As New PictureBox
        F1 = Lotofacil.PanelNaipes.Controls("FrecciaNa")
        F1.AccessibleDescription = Tr1
        F1.Location = New Point(LB.Location.X - 19, LB.Location.Y)
        F1.Visible = True

        For I As Byte = 0 To ArNaipes.Estat.Length - 1
            Dim L As New Label
            L = Lotofacil.PanelNaipes.Controls("Naipe" & I)
            If ArNaipes.Titolo(I) = "" Then
                L.Text = ""
            Else
                L.Text = ArNaipes.Estat(I)
            End If
            L.AccessibleDescription = ScriveToolTipTextNaipes(I)
            AddHandler L.MouseEnter, AddressOf MouseSopraLabelNaipes_MouseEnter
            AddHandler L.MouseLeave, AddressOf MouseEsceDaLabelNaipes_MouseLeave
        Next

        Lotofacil.LLnaipes.Enabled = True

    End Sub
    Public Sub MouseEsceDaLabelNaipes_MouseLeave(sender As Object, e As EventArgs)
        Lotofacil.LabelDescrizioneNaipes.Text = ""
    End Sub

    ''' <summary>
    ''' Finds the count label by the index in AccessibleName and shows the description
    ''' AssegnaValoriNaipes stored on it. Any exception is passed to InviaEmailErrori instead of
    ''' propagating.
    ''' </summary>
    Public Sub MouseSopraLabelNaipes_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim N As Byte = Val(sender.AccessibleName)
            Dim L As New Label
            L = Lotofacil.PanelNaipes.Controls("Naipe" & N)
            Lotofacil.LabelDescrizioneNaipes.Text = L.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a Portuguese tooltip from the count label's text and the title label's text. Blank
    ''' count text returns "". For example, count "3" and title "5.6.4" give "Em 3 concursos ... foi
    ''' 5.6.4". A count of 1 uses the singular "concurso", and 0 uses the "Em nenhum concurso"
    ''' wording.
    ''' </summary>
    Public Function ScriveToolTipTextNaipes(C As Byte) As String
        Dim ToolTipText As String = ""
        Dim L As New Label
        L = Lotofacil.PanelNaipes.Controls("Naipe" & C)
        If Trim(L.Text) = "" Then Return ""
        Dim qt As Integer = Val(L.Text)
        Dim LT As New Label
        LT = Lotofacil.PanelNaipes.Controls("NaipeT" & C)
        Dim st1 = If(qt = 1, "concurso", "concursos")
        If qt = 0 Then
            ToolTipText = "   Em nenhum concurso a combinação de quantidade de dezenas nos três naipes foi " & LT.Text
        Else
            ToolTipText = "   Em " & L.Text & " " & st1 & " a combinação de quantidades de dezenas nos três naipes foi " & LT.Text
        End If
        Return ToolTipText
    End Function

    ''' <summary>
    ''' Paints each slot's count label from its flag: 0 gives Bisque and anything else gives Tomato.
    ''' </summary>
    Public Sub AssegnaNaipes()
        For I As Byte = 0 To 58
            Dim L As New Label
            L = Lotofacil.PanelNaipes.Controls("Naipe" & I)
            If ArNaipes.Naipe(I) = 0 Then
                L.BackColor = Drawing.Color.Bisque
            Else
                L.BackColor = Drawing.Color.Tomato
            End If
        Next
    End Sub

    Public Sub AssegnaTitoloNaipes()
        Try
            Dim QT As Integer

            ' Stops at the first missing title label. Before DisegnaNaipes has built the panel,
            ' nothing past this point runs.
            For I As Byte = 0 To 58
                Dim L As New Label
                L = Lotofacil.PanelNaipes.Controls("NaipeT" & I)
                If IsNothing(L) Then Exit Sub
                L.Text = ""
                ArNaipes.Titolo(I) = ""
            Next

            QT = 0
            ' Each count runs from 0 to the size of its range. Every triple that adds up to
            ' DezJogo takes the next slot, ordered by Q1, then Q2, then Q3. With ranges 1-8, 9-17
            ' and 18-25 and DezJogo 15, Q1 = 0 allows only Q2 = 7, 8 and 9 (Q3 at most 8), so
            ' slots 0-2 become "0.7.8", "0.8.7" and "0.9.6".
            For Q1 As Byte = 0 To NaipeB1 - NaipeA1 + 1
                For Q2 As Byte = 0 To NaipeB2 - NaipeA2 + 1
                    For Q3 As Byte = 0 To NaipeB3 - NaipeA3 + 1
                        If Q1 + Q2 + Q3 = DezJogo Then
                            ArNaipes.Titolo(QT) = Format(Q1, "") & "." & Format(Q2, "") & "." & Format(Q3, "")

                            Dim L As New Label
                            L = Lotofacil.PanelNaipes.Controls("NaipeT" & QT)
                            L.Text = Format(Q1, "") & "." & Format(Q2, "") & "." & Format(Q3, "")
                            QT = QT + 1
                        End If
                    Next
                Next
            Next
            ' Shows count labels only for the QT slots that received a title.
            For I As Byte = 0 To 58
                Dim L As New Label
                L = Lotofacil.PanelNaipes.Controls("Naipe" & I)
                If I < QT Then
                    L.Visible = True
                Else
                    L.Visible = False
                    L.Text = ""
                End If
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    Public Function ControllaNaipes() As Boolean
        ' ArNaipes.Ativa becomes True when at least one slot is selected. ElaboraNaipes and
        ' VerificaFiltriNaipes filter nothing unless it is set.
        Dim Risp As Boolean = False
        ArNaipes.Ativa = False
        For I As Byte = 0 To ArNaipes.Naipe.Length - 1
            If ArNaipes.Naipe(I) = 1 Then
                ArNaipes.Ativa = True
                Risp = True
                Exit For
            End If
        Next
        Return Risp
    End Function

    Public Function ElaboraNaipes(Col() As Byte) As Boolean
        ' Returns True when the filter is inactive, or when the combination's split matches a
        ' selected slot. It returns False when the split matches an unselected slot. A split that
        ' matches no slot leaves P True. For example, a combination giving "4.6.5" is rejected if
        ' that slot's flag is 0.
        Dim P As Boolean = True
        If ArNaipes.Ativa Then
            Dim W As Byte
            Dim WT As Byte

            W = 0
            For K1 = NaipeA1 To NaipeB1
                If Array.IndexOf(Col, K1) <> -1 Then
                    W = W + 1
                End If
            Next

            WT = 0
            For K1 = NaipeA2 To NaipeB2
                If Array.IndexOf(Col, K1) <> -1 Then
                    WT = WT + 1
                End If
            Next

            Dim WX As Byte
            WX = 0
            For K1 = NaipeA3 To NaipeB3
                If Array.IndexOf(Col, K1) <> -1 Then
                    WX = WX + 1
                End If
            Next

            Dim Gr As String = Format(W, "") & "." & Format(WT, "") & "." & Format(WX, "")

            For KS As Byte = 0 To ArNaipes.Titolo.Length - 1
                If Gr = ArNaipes.Titolo(KS) Then
                    If ArNaipes.Naipe(KS) = 1 Then
                        P = True
                        Exit For
                    Else
                        P = False
                        Exit For
                    End If
                End If
            Next
        End If
        Return P
    End Function

    Public Sub CaricaNaipes(ByRef SR As StreamReader, ByVal verFile As Integer, ByRef SS1 As String)
        ' Only files of version 40 or later contain this section. Older files clear every flag
        ' instead.
        If verFile >= 40 Then
            ' This first read discards the "Naipes" header that SalvaNaipes writes; the next line
            ' holds "A2-B2".
            Dim Riga As String = SR.ReadLine
            Riga = SR.ReadLine
            Dim ST() As String = Riga.Split("-")
            Lotofacil.NudNaipeA2.Value = Val(ST(0))
            Lotofacil.NudNaipeB2.Value = Val(ST(1))
            ' The other bounds come from the two numeric boxes, so the ranges stay contiguous. For
            ' example, "9-17" yields 1-8, 9-17 and 18-25.
            NaipeB1 = Lotofacil.NudNaipeA2.Value - 1
            Lotofacil.LabelNaipeB1.Text = NaipeB1

            NaipeA2 = Lotofacil.NudNaipeA2.Value
            NaipeB2 = Lotofacil.NudNaipeB2.Value

            NaipeA3 = Lotofacil.NudNaipeB2.Value + 1
            Lotofacil.LabelNaipeA3.Text = NaipeA3

            Riga = SR.ReadLine
            ' One flag per character, in slot order. This works because SalvaNaipes writes each
            ' flag as a single digit.
            For I As Byte = 0 To Riga.Length - 1
                ArNaipes.Naipe(I) = Val(Riga(I))
            Next
        Else
            For I As Byte = 0 To ArNaipes.Naipe.Length - 1
                ArNaipes.Naipe(I) = 0
            Next
        End If
        ' Titles must be rebuilt first, because AssegnaValoriNaipes matches draws against them.
        AssegnaTitoloNaipes()
        AssegnaValoriNaipes()
        AssegnaNaipes()
    End Sub
    Public Sub SalvaNaipes(ByVal SW As StreamWriter)
        ' Writes the section CaricaNaipes reads back: the header, the "A2-B2" bounds taken from
        ' the numeric boxes, then every flag as one digit, as in "Naipes", "9-17", "0010".
        SW.WriteLine("Naipes")
        SW.WriteLine(Lotofacil.NudNaipeA2.Value & "-" & Lotofacil.NudNaipeB2.Value)
        Dim Str As String = ""
        For I As Byte = 0 To ArNaipes.Naipe.Length - 1
            Str = Str & Format(ArNaipes.Naipe(I), "")
        Next
        SW.WriteLine(Str)
    End Sub
    Public Function VerificaFiltriNaipes(ByVal ColSorteio() As Byte) As String
        ' When the filter is active, returns a line for a slot whose title equals this draw's
        ' split but is not selected. The line gives how many slots are selected and the split that
        ' came out. Otherwise it returns an empty result.
        Dim Tr2 As String = ""

        If ArNaipes.Ativa Then
            Dim W As Byte
            Dim WT As Byte
            Dim WX As Byte
            Dim Tr As String

            W = 0
            For K1 = NaipeA1 To NaipeB1
                If Array.IndexOf(ColSorteio, K1) <> -1 Then
                    W = W + 1
                End If
            Next

            WT = 0
            For K1 = NaipeA2 To NaipeB2
                If Array.IndexOf(ColSorteio, K1) <> -1 Then
                    WT = WT + 1
                End If
            Next

            WX = 0
            For K1 = NaipeA3 To NaipeB3
                If Array.IndexOf(ColSorteio, K1) <> -1 Then
                    WX = WX + 1
                End If
            Next

            Tr = Format(W, "") & "." & Format(WT, "") & "." & Format(WX, "")

            For KS As Byte = 0 To ArNaipes.Titolo.Length - 1
                If Tr = ArNaipes.Titolo(KS) AndAlso ArNaipes.Naipe(KS) = 0 Then
                    Tr2 = Tr2 & "Naipes - Selecionados " & VerificaFiltri.QuantidadeNaipes(ArNaipes.Naipe) & " - No sorteio saiu " & Tr & vbCrLf
                End If
            Next
        End If
        Return Tr2
    End Function

End Module
