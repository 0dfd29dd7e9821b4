''' <summary>
''' Lets the user choose the base for the statistics: either only the draws that pass the Chaves
''' filter groups, or all draws. Each link rebuilds SorteiosJalrania through one of two generators,
''' sets the shared flag EstatisticaJalraniaAttiva, and then moves the PbBola marker beside the
''' chosen link. On load, the marker is placed from whatever value the flag already holds.
''' </summary>
Public Class EstatisticaDaFiltro
    Private Sub EstatisticaDaFiltro_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        PosizionaBola()
    End Sub

    Private Sub LLdaFiltros_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLdaFiltros.LinkClicked
        ' A filter base needs at least one Chaves group, so this path runs only when GruppoCondLF
        ' is not Nothing. Otherwise nothing is regenerated and the flag keeps its previous value.
        If Not IsNothing(GruppoCondLF) Then
            GerarDaFiltro()
            ' The flag is set to True even if GerarDaFiltro returned early or found no passing
            ' draw.
            EstatisticaJalraniaAttiva = True
            PosizionaBola()
        Else
            MsgBox("Criar pelo menos um grupo no filtro Chaves!", vbExclamation)
        End If
    End Sub

    Private Sub LLdaSorteios_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LLdaSorteios.LinkClicked
        GerarDasorteios()
        EstatisticaJalraniaAttiva = False
        PosizionaBola()
    End Sub

    Public Sub PosizionaBola()
        ' Y 141 marks the filter link row and Y 181 marks the all-draws row, while X stays at 250.
        If EstatisticaJalraniaAttiva Then
            Me.PbBola.Location = New System.Drawing.Point(250, 141)
        Else
            Me.PbBola.Location = New System.Drawing.Point(250, 181)
        End If
    End Sub
    ''' <summary>
    ''' Statistics base from the filters: only the draws that pass the Chaves groups (GruppoCondLF)
    ''' go into SorteiosJalrania, then every statistic is recomputed over them.
    ''' </summary>
    Private Sub GerarDaFiltro()
        ' With no draws loaded, it returns before touching the cursor or SorteiosJalrania.
        If IsNothing(Sorteios) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim Lista As New List(Of TipoSorteios)
            For i As Integer = 0 To Sorteios.Length - 1
                ' Draws keep their original order, and a draw is kept when ElaboraChaves returns
                ' True for its Colonna.
                If M_Chaves.ElaboraChaves(Sorteios(i).Colonna) Then Lista.Add(Sorteios(i))
            Next
            ' When the list is empty, SorteiosJalrania becomes Nothing and the statistics are not
            ' recomputed.
            If Lista.Count = 0 Then
                SorteiosJalrania = Nothing
                MsgBox("Nenhum sorteio passa pelos filtros Chaves.", vbExclamation)
            Else
                SorteiosJalrania = Lista.ToArray
                RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil_Jalrania()
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Statistics base from all the draws: SorteiosJalrania becomes a copy of Sorteios and every
    ''' statistic is recomputed over it.
    ''' </summary>
    Private Sub GerarDasorteios()
        If IsNothing(Sorteios) Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Clone gives a new array, so replacing entries in SorteiosJalrania leaves Sorteios
            ' unchanged.
            SorteiosJalrania = CType(Sorteios.Clone, TipoSorteios())
            RiAssegnaStatisticheE_Filtri_Solo_Form_Lotofacil_Jalrania()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
