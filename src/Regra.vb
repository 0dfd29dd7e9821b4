''' <summary>
''' Lets the user choose, by clicking numbered boxes, which counts of exceptions among the active
''' draw positions the rule accepts. On load it copies RegraPosizione.Quantita into a working array,
''' builds one header label and one clickable box per entry, greys out counts above the number of
''' active positions, and fills each box with how many draws in Sorteios had that count. Clicks
''' change only the working array. ButtonOk writes it back, shows the chosen counts on Lotofacil and
''' asks Lotofacil to recheck the rule.
''' </summary>
Public Class Regra

    ''' <summary>
    ''' Read once by FormClosing to cancel a close, then cleared, so only one close attempt is
    ''' blocked per setting.
    ''' </summary>
    Private Ecancel As Boolean
    Private Sub Regra_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        e.Cancel = Ecancel
        Ecancel = False
    End Sub

    Private Sub Regra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call M_PosicoesSorteios.ControllaPosizioni()
        ' Must run before DisegnaQuantidade, which sizes the row of boxes from ArQuantita, and the
        ' two later steps need the boxes to exist.
        AssegnaAr()
        DisegnaQuantidade()
        AssegnaQuantidade()
        AssegnaValoriRegra()

    End Sub
    ''' <summary>
    ''' Working copy of RegraPosizione.Quantita, one 0/1 flag per exception count, where 1 means
    ''' selected.
    ''' </summary>
    Private ArQuantita As Byte()

    Public Sub AssegnaAr()
        ReDim ArQuantita(0 To RegraPosizione.Quantita.Length - 1)
        For I As Byte = 0 To RegraPosizione.Quantita.Length - 1
            ArQuantita(I) = RegraPosizione.Quantita(I)
        Next I
    End Sub

    ''' <summary>
    ''' Fills boxes L0 to L15, which must all exist in PanelQuantidade, with how many draws had each
    ''' exception count.
    ''' </summary>
    Public Sub AssegnaValoriRegra()

        If IsNothing(Sorteios) Then
            Return
        End If

        Dim Np As Byte

        Dim AR(15) As Integer
        For I As Integer = 0 To Sorteios.Length - 1
            Np = 0
            For J As Byte = 0 To Sorteios(I).Colonna.Length - 1
                If Posizione(J).Attivo Then
                    ' An exception is an active position J where the entry indexed by the draw's
                    ' one-based Colonna value minus one is zero.
                    If Posizione(J).Posizione(Sorteios(I).Colonna(J) - 1) = 0 Then
                        Np += 1
                    End If
                End If
            Next J
            ' Np never exceeds Colonna.Length, so a draw with 4 exceptions adds one to AR(4).
            AR(Np) += 1
        Next I
        For I As Byte = 0 To AR.Length - 1
            Dim L1 As New Label
            L1 = PanelQuantidade.Controls("L" & CStr(I))
            L1.Text = AR(I)
            ' Stores the tooltip text on the box, and MouseSopraLabelRegra_MouseEnter later reads
            ' it back for the description label.
            L1.AccessibleDescription = ScriveToolTipTextRegra(I, Val(L1.Text))
            AddHandler L1.MouseEnter, AddressOf MouseSopraLabelRegra_MouseEnter
            AddHandler L1.MouseLeave, AddressOf MouseEsceDaLabelRegra_MouseLeave
        Next I

        ButtonEstatistica.Enabled = False

    End Sub

    Public Function ScriveToolTipTextRegra(ByVal X As Byte, ByVal V As Integer) As String
        Dim S1 As String = ""
        Dim Conc As String
        If V = 1 Then
            Conc = "concurso"
        Else
            Conc = "concursos"
        End If

        Dim Exc As String
        If X = 1 Then
            Exc = " exceção"
        Else
            Exc = " exceções"
        End If

        ' With V = 1 and X = 2 this gives "   Em 1 concurso teve 2 exceções ...", and with V = 0
        ' the "nenhum concurso" form is used.
        If V > 0 Then
            S1 = "   Em " & V & " " & Conc & " teve " & X & Exc & " entre as ""Posições nos sorteios"" selecionadas"
        Else
            S1 = "   Em nenhum concurso teve " & X & Exc & " entre as ""Posições nos sorteios"" selecionadas"
        End If

        Return S1

    End Function

    Public Sub MouseEsceDaLabelRegra_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Me.LabelDescrizioneRegra.Text = ""
    End Sub

    Public Sub MouseSopraLabelRegra_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)

        ' AccessibleName holds the box index set in DisegnaQuantidade, which is used to find the
        ' matching L box.
        Dim x As Byte = Val(sender.AccessibleName)
        Dim L1 As New Label
        L1 = PanelQuantidade.Controls("L" & CStr(x))
        LabelDescrizioneRegra.Text = L1.AccessibleDescription
    End Sub


    Public Sub DisegnaQuantidade()
        Dim Top As Integer = 1
        Dim Top1 As Integer = 25
        Dim Left As Integer = 1
        Dim Top2 As Integer = Top + Top1
        Dim WidtL As Integer = 35
        Dim HeiL As Integer = 25
        Dim Gap As Integer = 2


        ' Each index gets a header Lt showing the number at Top 1, with the box L below it at Top
        ' 26, so box 2 sits at Left 1 + 2 × 37 = 75.
        For I As Integer = 0 To ArQuantita.Length - 1
            Dim LT As New Label
            LT.Name = "Lt" & I
            LT.Text = I
            LT.Size = New Size(WidtL, Top1)
            LT.Location = New Point(Left, Top)
            LT.AutoSize = False
            LT.BorderStyle = BorderStyle.None
            LT.BackColor = Color.Transparent
            LT.TextAlign = ContentAlignment.MiddleCenter
            Me.PanelQuantidade.Controls.Add(LT)
            Dim L As New Label
            L.Name = "L" & I
            L.AccessibleName = I
            L.Size = New Size(WidtL, HeiL)
            L.Location = New Point(Left, Top2)
            L.AutoSize = False
            L.BorderStyle = BorderStyle.FixedSingle
            L.BackColor = Color.LightGray

            L.TextAlign = ContentAlignment.MiddleCenter
            AddHandler L.Click, AddressOf LPosizione_Click
            Me.PanelQuantidade.Controls.Add(L)
            Left += WidtL + Gap
        Next I
    End Sub

    Public Sub LPosizione_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' LightGray marks a count that AssegnaQuantidade disabled, so clicks on it change nothing.
        If sender.BackColor = Color.LightGray Then
            Return
        End If
        Dim Pos As Byte = Val(sender.AccessibleName)

        If ArQuantita(Pos) = 0 Then
            ArQuantita(Pos) = 1
            sender.BackColor = Color.Tomato
        Else
            ArQuantita(Pos) = 0
            sender.BackColor = Color.Bisque
        End If
    End Sub


    Public Sub AssegnaQuantidade()

        Dim Np As Byte = 0

        For I As Byte = 0 To Posizione.Length - 1
            If Posizione(I).Attivo Then
                Np += 1
            End If
        Next I

        For I As Byte = 0 To ArQuantita.Length - 1
            Dim Lx As New Label
            Lx = PanelQuantidade.Controls("L" & CStr(I))
            ' A count is selectable only up to the number of active positions. For example, 3
            ' active positions enable boxes 0 to 3, and no active position disables every box.
            If (Np >= I) And Np <> 0 Then
                If ArQuantita(I) = 1 Then
                    Lx.BackColor = Color.Tomato
                Else
                    Lx.BackColor = Color.Bisque
                End If
                Lx.Cursor = Cursors.Hand
            Else
                Lx.BackColor = Color.LightGray
                ' Disabled counts are also deselected, so ButtonOk cannot save a count the
                ' positions cannot reach.
                ArQuantita(I) = 0
                Lx.Cursor = Cursors.Default
            End If
        Next I

    End Sub

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOk.Click

        Lotofacil.LabelRegra.Text = ""
        For I As Byte = 0 To ArQuantita.Length - 1
            ' The working array is copied back element by element at the same indexes, and the
            ' chosen indexes are joined in order, for example "0,2,".
            RegraPosizione.Quantita(I) = ArQuantita(I)
            If ArQuantita(I) = 1 Then
                Lotofacil.LabelRegra.Text += I & ","
            End If
        Next I
        If Lotofacil.LabelRegra.Text <> "" Then
            ' Drops the trailing comma, so "0,2," becomes "0,2".
            Lotofacil.LabelRegra.Text = Mid(Lotofacil.LabelRegra.Text, 1, Lotofacil.LabelRegra.Text.Length - 1)
        End If

        Lotofacil.ToolTipLabelRegra.SetToolTip(Lotofacil.LabelRegra, Lotofacil.LabelRegra.Text)
        Lotofacil.ControllaRegraPosizioni()

    End Sub

    Private Sub ButtonEstatistica_Click(sender As Object, e As EventArgs) Handles ButtonEstatistica.Click
        ' Passes this form's name so AssegnaSorteios can tell which form opened it.
        AssegnaSorteios.FormArrivo = Me.Name
        AssegnaSorteios.Show()
    End Sub

End Class
