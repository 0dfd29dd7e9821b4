Public Class GruposPorPosicao
    ''' <summary>
    ''' Index of the group in GruposPPosicao.Grupos, used for the title.
    ''' </summary>
    Public ProG As Integer

    ''' <summary>
    ''' Working copy of the group. The arrays are copied on set, so Cancel leaves the caller's
    ''' group as it was; the caller reads the edited values back after OK.
    ''' </summary>
    Dim Gruppo As TipoGruposPorPosicaoGrupos

    Friend Property GruposP As TipoGruposPorPosicaoGrupos
        Get
            Return Gruppo
        End Get
        Set(value As TipoGruposPorPosicaoGrupos)
            Gruppo = value
            Gruppo.Posicoes = CopiaAr(value.Posicoes)
            Gruppo.FiltroDezenas.Dezenas = CopiaAr(value.FiltroDezenas.Dezenas)
            Gruppo.FiltroDezenas.Quantidade = CopiaAr(value.FiltroDezenas.Quantidade)
            Gruppo.FiltroPares.Quantidade = CopiaAr(value.FiltroPares.Quantidade)
            Gruppo.FiltroNovefora.Quantidade = CopiaAr(value.FiltroNovefora.Quantidade)
            Gruppo.FiltroRepeticoesQP.Quantidade = CopiaAr(value.FiltroRepeticoesQP.Quantidade)
            Gruppo.FiltroRepeticoesMP.Quantidade = CopiaAr(value.FiltroRepeticoesMP.Quantidade)
            If Not IsNothing(value.FiltroSomas) Then Gruppo.FiltroSomas = CType(value.FiltroSomas.Clone, TipoSomas_MaisFiltros_Soma())
        End Set
    End Property

    Shared Function CopiaAr(Ar As Byte()) As Byte()
        If IsNothing(Ar) Then Return Nothing
        Return CType(Ar.Clone, Byte())
    End Function

    ''' <summary>
    ''' Positions of the group, 0-based, e.g. {0,1,2} for the first three.
    ''' </summary>
    Dim Posizioni As New List(Of Integer)

    ''' <summary>
    ''' ProG and GruposP must be set before the dialog is shown. Each filter is a row of cells:
    ''' Tomato is a selected value, Bisque an unselected one.
    ''' </summary>
    Private Sub GruposPorPosicao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Posizioni.Clear()
        Dim NCol As Integer = DezJogo
        If Not IsNothing(Sorteios) Then NCol = Sorteios(Sorteios.Length - 1).Colonna.Length
        For P As Integer = 0 To Math.Min(Gruppo.Posicoes.Length, NCol) - 1
            If Gruppo.Posicoes(P) = 1 Then Posizioni.Add(P)
        Next

        LabelTitolo.Text = "Grupo " & ProG + 1 & If(String.IsNullOrEmpty(Gruppo.Titolo), "", " - " & Gruppo.Titolo)
        LabelPosicoes.Text = "Posições: " & String.Join(", ", Posizioni.ConvertAll(Function(p As Integer) Format(p + 1, "")).ToArray)
        CbApenasNasPosicoes.Checked = Gruppo.FiltroDezenas.ApenasNasPosicoes

        Dim NP As Integer = Posizioni.Count
        Dim Y As Integer = 5
        DisegnaStriscia("Dezenas", Gruppo.FiltroDezenas.Dezenas, 0, Gruppo.FiltroDezenas.Dezenas.Length - 1, 1, Nothing, Y)
        DisegnaStriscia("Quantidade de dezenas selecionadas nas posições", Gruppo.FiltroDezenas.Quantidade, 0, Math.Min(NP, Gruppo.FiltroDezenas.Quantidade.Length - 1), 0, Nothing, Y)
        DisegnaStriscia("Quantidade de dezenas pares", Gruppo.FiltroPares.Quantidade, 0, Math.Min(NP, Gruppo.FiltroPares.Quantidade.Length - 1), 0, ContaPares(), Y)
        DisegnaStriscia("Noves fora da soma das posições", Gruppo.FiltroNovefora.Quantidade, 0, Gruppo.FiltroNovefora.Quantidade.Length - 1, 0, ContaNovefora(), Y)
        DisegnaStriscia("Repetições em qualquer posição do grupo (concurso de referência)", Gruppo.FiltroRepeticoesQP.Quantidade, 0, Math.Min(NP, Gruppo.FiltroRepeticoesQP.Quantidade.Length - 1), 0, Nothing, Y)
        DisegnaStriscia("Repetições na mesma posição (concurso de referência)", Gruppo.FiltroRepeticoesMP.Quantidade, 0, Math.Min(NP, Gruppo.FiltroRepeticoesMP.Quantidade.Length - 1), 0, Nothing, Y)

        PreparaSomas()
        DisegnaSomas(Y)
    End Sub

    ''' <summary>
    ''' Draws one filter: a title, then rows of up to 20 cells for the slots Primo to Ultimo of Ar.
    ''' Each cell shows the value (slot + Base) above it and, when Conta is given, the number of
    ''' draws that had that value.
    ''' </summary>
    Sub DisegnaStriscia(Titolo As String, Ar As Byte(), Primo As Integer, Ultimo As Integer, Base As Integer, Conta() As Integer, ByRef Y As Integer)
        Dim LT As New Label
        LT.Text = Titolo
        LT.AutoSize = True
        LT.Font = New Font(PanelFiltros.Font, FontStyle.Bold)
        LT.Location = New Point(5, Y)
        PanelFiltros.Controls.Add(LT)
        Y += 20

        Dim X As Integer = 5
        Dim N As Integer = 0
        For K As Integer = Primo To Ultimo
            If N > 0 And N Mod 20 = 0 Then
                X = 5
                Y += 45
            End If
            Dim Lv As New Label
            Lv.Text = K + Base
            Lv.Size = New Size(38, 18)
            Lv.Location = New Point(X, Y)
            Lv.TextAlign = ContentAlignment.MiddleCenter
            PanelFiltros.Controls.Add(Lv)

            Dim L As New Label
            L.Tag = New Object() {Ar, K}
            If Not IsNothing(Conta) AndAlso K <= Conta.Length - 1 Then L.Text = Conta(K)
            L.Size = New Size(38, 22)
            L.Location = New Point(X, Y + 18)
            L.BorderStyle = BorderStyle.FixedSingle
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Cursor = Cursors.Hand
            L.BackColor = If(Ar(K) = 1, Color.Tomato, Color.Bisque)
            AddHandler L.Click, AddressOf LCella_Click
            PanelFiltros.Controls.Add(L)

            X += 40
            N += 1
        Next
        Y += 50
    End Sub

    Sub LCella_Click(sender As Object, e As EventArgs)
        Dim T() As Object = sender.Tag
        Dim Ar As Byte() = T(0)
        Dim K As Integer = T(1)
        If Ar(K) = 1 Then
            Ar(K) = 0
            sender.BackColor = Color.Bisque
        Else
            Ar(K) = 1
            sender.BackColor = Color.Tomato
        End If
    End Sub

    ''' <summary>
    ''' Per count of even numbers in the group's positions, the number of draws with it.
    ''' </summary>
    Function ContaPares() As Integer()
        Dim Conta(Gruppo.FiltroPares.Quantidade.Length - 1) As Integer
        If IsNothing(Sorteios) Then Return Conta
        For I As Integer = 0 To Sorteios.Length - 1
            Dim Np As Integer = 0
            For Each P As Integer In Posizioni
                If Sorteios(I).Colonna(P) Mod 2 = 0 Then Np += 1
            Next
            If Np <= Conta.Length - 1 Then Conta(Np) += 1
        Next
        Return Conta
    End Function

    ''' <summary>
    ''' Per digit sum (noves fora) of the sum of the group's positions, the number of draws with
    ''' it, computed as ElaboraGruposPorPosicao does.
    ''' </summary>
    Function ContaNovefora() As Integer()
        Dim Conta(Gruppo.FiltroNovefora.Quantidade.Length - 1) As Integer
        If IsNothing(Sorteios) Then Return Conta
        For I As Integer = 0 To Sorteios.Length - 1
            Dim S As String = Format(SommaPosizioni(Sorteios(I).Colonna), "")
            Dim Lv As Integer = 0
            For C As Integer = 0 To S.Length - 1
                Lv += CInt(Val(S(C)))
            Next
            If Lv >= 9 Then Lv = Leva9(Lv)
            If Lv <= Conta.Length - 1 Then Conta(Lv) += 1
        Next
        Return Conta
    End Function

    Function SommaPosizioni(Col As Byte()) As Integer
        Dim S As Integer = 0
        For Each P As Integer In Posizioni
            S += Col(P)
        Next
        Return S
    End Function

    ''' <summary>
    ''' Builds one FiltroSomas entry for every sum the group's positions can give: position p
    ''' (0-based) of a sorted game of 15 out of 25 holds p + 1 to p + 11. IncSoma is the number of
    ''' draws with that sum, and a sum already in the group keeps its selection.
    ''' </summary>
    Sub PreparaSomas()
        Dim SMin As Integer = 0, SMax As Integer = 0
        For Each P As Integer In Posizioni
            SMin += P + 1
            SMax += P + 1 + (25 - DezJogo)
        Next
        Dim Nuove(SMax - SMin) As TipoSomas_MaisFiltros_Soma
        For K As Integer = 0 To Nuove.Length - 1
            Nuove(K).ValoreSomma = SMin + K
            Nuove(K).UnoOuZero = 0
            Nuove(K).IncSoma = 0
            If Not IsNothing(Gruppo.FiltroSomas) Then
                For Each V As TipoSomas_MaisFiltros_Soma In Gruppo.FiltroSomas
                    If V.ValoreSomma = Nuove(K).ValoreSomma Then Nuove(K).UnoOuZero = V.UnoOuZero
                Next
            End If
        Next
        If Not IsNothing(Sorteios) Then
            For I As Integer = 0 To Sorteios.Length - 1
                Dim S As Integer = SommaPosizioni(Sorteios(I).Colonna)
                If S >= SMin And S <= SMax Then Nuove(S - SMin).IncSoma += 1
            Next
        End If
        Gruppo.FiltroSomas = Nuove
    End Sub

    Sub DisegnaSomas(ByRef Y As Integer)
        Dim LT As New Label
        LT.Text = "Somas das posições"
        LT.AutoSize = True
        LT.Font = New Font(PanelFiltros.Font, FontStyle.Bold)
        LT.Location = New Point(5, Y)
        PanelFiltros.Controls.Add(LT)
        Y += 20

        Dim X As Integer = 5
        For K As Integer = 0 To Gruppo.FiltroSomas.Length - 1
            If K > 0 And K Mod 20 = 0 Then
                X = 5
                Y += 45
            End If
            Dim Lv As New Label
            Lv.Text = Gruppo.FiltroSomas(K).ValoreSomma
            Lv.Size = New Size(38, 18)
            Lv.Location = New Point(X, Y)
            Lv.TextAlign = ContentAlignment.MiddleCenter
            PanelFiltros.Controls.Add(Lv)

            Dim L As New Label
            L.AccessibleName = K
            L.Text = Gruppo.FiltroSomas(K).IncSoma
            L.Size = New Size(38, 22)
            L.Location = New Point(X, Y + 18)
            L.BorderStyle = BorderStyle.FixedSingle
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Cursor = Cursors.Hand
            L.BackColor = If(Gruppo.FiltroSomas(K).UnoOuZero = 1, Color.Tomato, Color.Bisque)
            AddHandler L.Click, AddressOf LSomma_Click
            PanelFiltros.Controls.Add(L)
            X += 40
        Next
        Y += 50
    End Sub

    Sub LSomma_Click(sender As Object, e As EventArgs)
        Dim K As Integer = Val(sender.AccessibleName)
        If Gruppo.FiltroSomas(K).UnoOuZero = 1 Then
            Gruppo.FiltroSomas(K).UnoOuZero = 0
            sender.BackColor = Color.Bisque
        Else
            Gruppo.FiltroSomas(K).UnoOuZero = 1
            sender.BackColor = Color.Tomato
        End If
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Gruppo.FiltroDezenas.ApenasNasPosicoes = CbApenasNasPosicoes.Checked
        SistemaModificatoLF = True
    End Sub
End Class
