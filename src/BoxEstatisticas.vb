''' <summary>
''' Statistics box opened from a filter's arrow (Lotofacil.BoxEst_Click, which fills Lista and
''' the title). It lists the draws with their value, newest first as Lista comes. While it is
''' open, a click on one of the filter's values lists in BoxEstatisticasSorteios the draws of
''' Lista whose Estatistica equals that value.
''' </summary>
Public Class BoxEstatisticas

    Public Lista As New List(Of Lotofacil.TipoBoxEstatisticas)

    Private Sub BoxEstatisticas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The draw list belongs to this box: it closes with it.
        If BoxEstatisticasSorteios.Created Then BoxEstatisticasSorteios.Close()
        MyBase.Dispose()
    End Sub

    Private Sub BoxEstatisticas_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Testo As New System.Text.StringBuilder
        If Not IsNothing(Lista) Then
            For Each Voce In Lista
                Testo.Append(Format(Voce.Sorteio, "").PadLeft(4, " "c) & " -   " & Voce.Estatistica & vbCrLf)
            Next
        End If
        TextBoxEstatisticas.Text = Testo.ToString
        TextBoxEstatisticas.SelectionStart = 0
        TextBoxEstatisticas.SelectionLength = 0

        Me.Location = New Drawing.Point(Me.MousePosition)
        If Me.MousePosition.Y + Me.Size.Height > My.Computer.Screen.WorkingArea.Height Then
            Me.Location = New Drawing.Point(Me.Location.X, Me.Location.Y - Me.Size.Height)
        End If
    End Sub
End Class
