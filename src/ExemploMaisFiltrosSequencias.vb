''' <summary>
''' Example of the "Sequências" filter of a group (MaisFiltrosForm): for the chosen draw, the
''' group numbers that were drawn, the runs they form (neighbours in the group's list both drawn,
''' counted as in MaisFiltrosForm.AssegnaValoriSequencias) and the resulting count, marked with X
''' among the counts 0 to 8; the counts selected in the filter are shown in Tomato.
''' </summary>
Public Class ExemploMaisFiltrosSequencias

    Public DezenasDoGruppo As Byte()
    Public SequenciasDoGruppo As Byte()

    Private Sub ExemploMaisFiltrosSequencias_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub ExemploMaisFiltrosSequencias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If IsNothing(DezenasDoGruppo) Then DezenasDoGruppo = New Byte() {}
        If IsNothing(SequenciasDoGruppo) Then ReDim SequenciasDoGruppo(8)
        DisegnaDezenas()
        DisegnaConsecSequencias()
        If IsNothing(Sorteios) Then Exit Sub
        ' Maximum is set before Value; setting Value raises ValueChanged, which fills the labels.
        NUDsorteios.Minimum = 1
        NUDsorteios.Maximum = Sorteios.Length
        NUDsorteios.Value = Sorteios.Length
        AssegnaValoriSequencias()
    End Sub

    Sub DisegnaDezenas()
        Dim LdX As Integer = 1
        For v As Integer = 0 To DezenasDoGruppo.Length - 1
            Dim Ld As New Label
            Ld.Name = "Ldez" & v
            Ld.Text = Format(DezenasDoGruppo(v), "00")
            Ld.TextAlign = ContentAlignment.MiddleCenter
            Ld.AutoSize = False
            Ld.BorderStyle = BorderStyle.FixedSingle
            Ld.Size = New Size(30, 30)
            Ld.Location = New Point(LdX, 1)
            Ld.BackColor = Color.MintCream
            PanelDezenas.Controls.Add(Ld)
            LdX += 32
        Next
    End Sub

    Sub DisegnaConsecSequencias()
        Dim LdX As Integer = 1
        For v As Integer = 0 To SequenciasDoGruppo.Length - 1
            Dim LT As New Label
            LT.Name = "LseqT" & v
            LT.Text = v
            LT.AutoSize = False
            LT.TextAlign = ContentAlignment.MiddleCenter
            LT.Size = New Size(40, 25)
            LT.Location = New Point(LdX, 1)
            PanelConsecSequencias.Controls.Add(LT)
            Dim L As New Label
            L.Name = "Lseq" & v
            L.AutoSize = False
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Size = New Size(40, 25)
            L.Location = New Point(LdX, 26)
            L.BorderStyle = BorderStyle.FixedSingle
            If SequenciasDoGruppo(v) > 0 Then L.BackColor = Color.Tomato Else L.BackColor = Color.Bisque
            PanelConsecSequencias.Controls.Add(L)
            LdX += 42
        Next
    End Sub

    Sub AssegnaValoriSequencias()
        If IsNothing(Sorteios) Then Exit Sub
        Dim Col As Byte() = Sorteios(NUDsorteios.Value - 1).Colonna
        LabelConcurso.Text = Sorteios(NUDsorteios.Value - 1).Numero

        For v As Integer = 0 To DezenasDoGruppo.Length - 1
            Dim Ld As Label = PanelDezenas.Controls("Ldez" & v)
            If Array.IndexOf(Col, DezenasDoGruppo(v)) <> -1 Then
                Ld.BackColor = Color.DeepSkyBlue
            Else
                Ld.BackColor = Color.MintCream
            End If
        Next

        ' A run grows while both neighbours of the group list are drawn, and closes on the first
        ' pair that is not.
        Dim Testo As String = ""
        Dim Corrente As String = ""
        Dim Totale As Integer = 0
        For y As Integer = 0 To DezenasDoGruppo.Length - 2
            Dim N1 As Byte = DezenasDoGruppo(y)
            Dim N2 As Byte = DezenasDoGruppo(y + 1)
            If Array.IndexOf(Col, N1) <> -1 And Array.IndexOf(Col, N2) <> -1 Then
                If Corrente = "" Then Corrente = Format(N1, "00")
                Corrente &= ", " & Format(N2, "00")
            ElseIf Corrente <> "" Then
                Testo &= "[" & Corrente & "]   "
                Totale += 1
                Corrente = ""
            End If
        Next
        If Corrente <> "" Then
            Testo &= "[" & Corrente & "]"
            Totale += 1
        End If
        LabelSequencias.Text = Testo
        LabelTotal.Text = Totale

        For v As Integer = 0 To SequenciasDoGruppo.Length - 1
            PanelConsecSequencias.Controls("Lseq" & v).Text = If(v = Totale, "X", "")
        Next
    End Sub

    Private Sub NUDsorteios_ValueChanged(sender As Object, e As EventArgs) Handles NUDsorteios.ValueChanged
        AssegnaValoriSequencias()
    End Sub
End Class
