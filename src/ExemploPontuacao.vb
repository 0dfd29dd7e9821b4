Imports System.Windows.Forms

Public Class ExemploPontuacao
    ''' <summary>
    ''' Releases the form together with the labels added at run time when the window closes.
    ''' </summary>
    Private Sub ExemploPontuacao_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub ExemploPontuacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The order matters. DisegnaPontuacao must create the "Lp" labels before
        ' AssegnaValoriPontuacao looks them up, and AssegnaSorteios must set the spinner range
        ' before the guard in AssegnaValoriPontuacao passes. Setting the spinner value can already
        ' raise ValueChanged, which fills the labels a first time.
        Try
            DisegnaPontuacao()
            AssegnaSorteios()
            AssegnaValoriPontuacao()
        Catch ex As Exception
            Call InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' The spinner picks a draw by its 1-based position and starts on the last draw.
    ''' </summary>
    Public Sub AssegnaSorteios()
        Me.NUDsorteios.Minimum = 1
        Me.NUDsorteios.Maximum = Sorteios.Length
        Me.NUDsorteios.Value = Sorteios.Length
    End Sub
    Public Sub DisegnaPontuacao()
        Dim IntWidth As Integer = 200
        Dim IntWidthL As Integer = 50
        Dim IntHeight As Integer = 30
        Dim IntSpace As Integer = 20
        Dim IntSpaceV As Integer = 10
        Dim IntLiberaEsterna As Integer = 1
        Dim IntLiberaSopra As Integer = 1
        ' Walks Pontuacao backwards, so the highest index is drawn at the top. Each row sits 40
        ' pixels below the previous one: with three entries, index 2 is at y 1, index 1 at 41 and
        ' index 0 at 81. Every count label is at x 221.
        For hulp As Integer = (Pontuacao.Pontuacao.Length - 1) To 0 Step -1
            Dim LblTitle As New Label
            With LblTitle
                .Text = "Quantidade de sorteios com " & Pontuacao.Pontuacao(hulp).Pontos & " pontos"
                .AutoSize = False
                .Size = New Drawing.Size(IntWidth, IntHeight)
                .Location = New Drawing.Point(IntLiberaEsterna, IntLiberaSopra)
                .TextAlign = Drawing.ContentAlignment.MiddleLeft
            End With
            PanelPontuacao.Controls.Add(LblTitle)
            Dim LblNum As New Label
            With LblNum
                ' This name ties the label to its Pontuacao index, and AssegnaValoriPontuacao
                ' finds the label by this key.
                .Name = "Lp" & hulp
                .TextAlign = Drawing.ContentAlignment.MiddleCenter
                .BorderStyle = BorderStyle.FixedSingle
                .BackColor = Color.Bisque
                .AutoSize = False
                .Size = New Drawing.Size(IntWidthL, IntHeight)
                .Location = New Drawing.Point(IntLiberaEsterna + IntWidth + IntSpace, IntLiberaSopra)
            End With
            PanelPontuacao.Controls.Add(LblNum)
            IntLiberaSopra += IntHeight + IntSpaceV
        Next
    End Sub
    Public Sub AssegnaValoriPontuacao()
        ' Does nothing until AssegnaSorteios has set the spinner range, for example when
        ' ValueChanged fires earlier.
        If NUDsorteios.Minimum = 1 And NUDsorteios.Maximum = Sorteios.Length Then
            Dim ArrayTemp(Pontuacao.Pontuacao.Length - 1) As Integer
            For hulp As Byte = 0 To ArrayTemp.Length - 1
                ArrayTemp(hulp) = 0
            Next
            ' Compares the chosen draw, Sorteios(Value - 1), with each draw whose Numero differs
            ' from the spinner value. It counts how many of the chosen draw's Colonna numbers
            ' appear in the other draw.
            For A As Integer = 0 To Sorteios.Length - 1
                If NUDsorteios.Value <> Sorteios(A).Numero Then
                    Dim PuntNr As Byte = 0
                    For B As Byte = 0 To Sorteios(NUDsorteios.Value - 1).Colonna.Length - 1
                        If Array.IndexOf(Sorteios(A).Colonna, Sorteios(NUDsorteios.Value - 1).Colonna(B)) <> -1 Then
                            PuntNr += 1
                        End If
                    Next
                    ' Only 9 or more matches are tallied, at index matches minus 9. For example,
                    ' 11 shared numbers add one to ArrayTemp(2), which is shown in label "Lp2".
                    If PuntNr >= 9 Then
                        ArrayTemp(PuntNr - 9) += 1
                    End If
                End If
            Next
            For hulp As Byte = 0 To ArrayTemp.Length - 1
                Dim LblTemp As New Label
                Dim strRicerca As String = "Lp" & hulp
                LblTemp = PanelPontuacao.Controls(strRicerca)
                LblTemp.Text = ArrayTemp(hulp)
            Next
            LabelMensagem.Text = "Ao lado pontuações do sorteio " & NUDsorteios.Value & " em comparação com todos os sorteios."
        End If
    End Sub

    Private Sub NUDsorteios_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDsorteios.ValueChanged
        ' Any exception here is discarded, without the error email that Load sends.
        Try
            AssegnaValoriPontuacao()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ButtonFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub
End Class
