Public Class ExcluirCombinacoes
    ''' <summary>
    ''' True while Load fills the grid, so the combo handlers do not repaint a half-built grid.
    ''' </summary>
    Dim Caricamento As Boolean

    ''' <summary>
    ''' Grid layout read by M_ExcluirCombinacoes.AssegnaListaExcluir: cell "Id" holds the draw
    ''' number, cells 1 to 15 the draw's numbers in order, and "Aceitar" the tick. The cells of the
    ''' chosen columns are painted Tomato, and the ticked rows' Tomato cells become the excluded
    ''' runs. The newest draw comes first.
    ''' </summary>
    Private Sub ExcluirCombinacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DGVexcluir.Columns.Count > 0 Then Exit Sub
        Caricamento = True

        For C As Integer = 1 To 15
            CbColunaX.Items.Add(C)
            CbColunaY.Items.Add(C)
        Next

        ' A saved configuration comes back as it was; otherwise the whole draw is chosen.
        If ListaExcluir.IndexColInicio >= 0 And ListaExcluir.IndexColInicio <= 14 And
           ListaExcluir.IndexColFim >= 0 And ListaExcluir.IndexColFim <= 14 Then
            CbColunaX.SelectedIndex = ListaExcluir.IndexColInicio
            CbColunaY.SelectedIndex = ListaExcluir.IndexColFim
        Else
            CbColunaX.SelectedIndex = 0
            CbColunaY.SelectedIndex = 14
        End If

        DGVexcluir.Columns.Add("Id", "Concurso")
        DGVexcluir.Columns("Id").ReadOnly = True
        DGVexcluir.Columns("Id").Width = 60
        For C As Integer = 1 To 15
            DGVexcluir.Columns.Add("C" & C, Format(C, ""))
            DGVexcluir.Columns("C" & C).ReadOnly = True
            DGVexcluir.Columns("C" & C).Width = 38
            DGVexcluir.Columns("C" & C).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Dim Ac As New DataGridViewCheckBoxColumn
        Ac.Name = "Aceitar"
        Ac.HeaderText = "Aceitar"
        Ac.Width = 60
        DGVexcluir.Columns.Add(Ac)

        If Not IsNothing(Sorteios) Then
            For I As Integer = Sorteios.Length - 1 To 0 Step -1
                Dim Riga(16) As Object
                Riga(0) = Sorteios(I).Numero
                For C As Integer = 0 To Math.Min(Sorteios(I).Colonna.Length, 15) - 1
                    Riga(C + 1) = Sorteios(I).Colonna(C)
                Next
                Riga(16) = False
                DGVexcluir.Rows.Add(Riga)
            Next
        End If

        Caricamento = False
        ColoraColunas()
        SegnaGiaEsclusi()
    End Sub

    ''' <summary>
    ''' The caller shows the same instance again without disposing it, so the ticks are set
    ''' from the saved list each time; edits left by a Cancel do not carry over.
    ''' </summary>
    Private Sub ExcluirCombinacoes_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible And DGVexcluir.Columns.Count > 0 Then SegnaGiaEsclusi()
    End Sub

    ''' <summary>
    ''' Paints the cells of the chosen columns Tomato and the rest white.
    ''' </summary>
    Sub ColoraColunas()
        If Caricamento Then Exit Sub
        Dim X As Integer = CbColunaX.SelectedIndex + 1
        Dim Y As Integer = CbColunaY.SelectedIndex + 1
        For R As Integer = 0 To DGVexcluir.Rows.Count - 1
            For C As Integer = 1 To 15
                If C >= X And C <= Y Then
                    DGVexcluir.Rows(R).Cells(C).Style.BackColor = Color.Tomato
                Else
                    DGVexcluir.Rows(R).Cells(C).Style.BackColor = Color.White
                End If
            Next
        Next
        DGVexcluir.Invalidate()
    End Sub

    ''' <summary>
    ''' Ticks the rows whose run is already in the saved list, so reopening shows the current
    ''' filter.
    ''' </summary>
    Sub SegnaGiaEsclusi()
        If IsNothing(ListaExcluir.ListaExcluir) Then Exit Sub
        For R As Integer = 0 To DGVexcluir.Rows.Count - 1
            DGVexcluir.Rows(R).Cells("Aceitar").Value = False
            Dim Sor As Integer = CInt(DGVexcluir.Rows(R).Cells("Id").Value)
            For K As Integer = 0 To ListaExcluir.ListaExcluir.Count - 1
                If ListaExcluir.ListaExcluir(K).Sorteio = Sor AndAlso ListaExcluir.ListaExcluir(K).Colonna = CombinacaoDaRiga(R) Then
                    DGVexcluir.Rows(R).Cells("Aceitar").Value = True
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The run of row R in the chosen columns, joined with dashes, e.g. "7-8-10".
    ''' </summary>
    Function CombinacaoDaRiga(R As Integer) As String
        Dim L As New List(Of String)
        For C As Integer = CbColunaX.SelectedIndex + 1 To CbColunaY.SelectedIndex + 1
            L.Add(Format(DGVexcluir.Rows(R).Cells(C).Value, ""))
        Next
        Return String.Join("-", L.ToArray)
    End Function

    Private Sub CbColunaX_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbColunaX.SelectedIndexChanged
        ColoraColunas()
    End Sub

    Private Sub CbColunaY_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CbColunaY.SelectedIndexChanged
        ColoraColunas()
    End Sub

    ''' <summary>
    ''' The end column may not come before the start column; the dialog then stays open.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        If CbColunaY.SelectedIndex < CbColunaX.SelectedIndex Then
            MsgBox("A coluna de fim é menor que a coluna de início!", MsgBoxStyle.Exclamation)
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        ' Ends a pending edit, so a tick just clicked is in the cell value.
        DGVexcluir.EndEdit()
    End Sub
End Class
