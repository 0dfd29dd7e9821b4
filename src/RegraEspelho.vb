''' <summary>
''' Lets the user choose which counts of exception rows the mirror rule allows. The form works on a
''' local copy of the shared M_Espelho.RegraEspelhoAr.Quantita array, and only ButtonOk_Click writes
''' that copy back. On load it takes the copy and draws a header and a box for each count. It then
''' enables the boxes up to the number of active filters and, when Sorteios is set, fills each box
''' with how many draws had that many exceptions. Clicking an enabled box toggles its entry between
''' 0 and 1, and hovering over a box shows a prepared description. The load order matters because
''' later steps size themselves from the copy and find boxes by the name "L" plus index.
''' </summary>
Public Class RegraEspelho

    Dim ArQuantita() As Byte

    Private Sub RegraEspelho_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This runs first because DisegnaQuantidade and AssegnaQuantidade size themselves from
        ' ArQuantita, and the later steps find boxes by the names DisegnaQuantidade gives them.
        AssegnaAr()
        DisegnaQuantidade()
        AssegnaQuantidade()
        AssegnaValoriRegra()

    End Sub

    Sub AssegnaAr()

        ' The copy is made element by element, so toggles change only this form's array until OK
        ' is pressed.
        ReDim ArQuantita(M_Espelho.RegraEspelhoAr.Quantita.Length - 1)
        For I As Byte = 0 To M_Espelho.RegraEspelhoAr.Quantita.Length - 1
            ArQuantita(I) = M_Espelho.RegraEspelhoAr.Quantita(I)
        Next

    End Sub

    Sub AssegnaValoriRegra()

        If IsNothing(Sorteios) = False Then

            Dim ConcExceZero(11) As Integer

            For I As Integer = 0 To Sorteios.Length - 1

                Dim ArExce(10) As Byte


                ' For each column F of the draw, this finds the first row C of Espelho.MatrizV
                ' whose entry at F equals the draw's value and credits that row; Exit For stops
                ' one value being counted in two rows.
                For F As Byte = 0 To Sorteios(I).Colonna.Length - 1
                    For C As Byte = 0 To Espelho.MatrizV.Length - 1
                        If Sorteios(I).Colonna(F) = Espelho.MatrizV(C).MatrizH(F) Then
                            ArExce(C) += 1
                            Exit For
                        End If
                    Next
                Next


                ' PC counts the active filters whose UnoOuZero result for that row's count is 0;
                ' e.g. two such filters give PC = 2, so ConcExceZero(2) grows by one.
                Dim PC As Byte = 0
                For Y As Byte = 0 To M_Espelho.Espelho.Filtro.Length - 1
                    If M_Espelho.Espelho.Filtro(Y).Ativa = True Then
                        If M_Espelho.Espelho.Filtro(Y).UnoOuZero(ArExce(Y)) = 0 Then
                            PC += 1
                        End If
                    End If
                Next

                ConcExceZero(PC) += 1

            Next

            ' This writes each tally into boxes L0 to L11 and stores the hover text in
            ' AccessibleDescription, where MouseSopraLabelRegra_MouseEnter reads it.
            For K As Byte = 0 To ConcExceZero.Length - 1
                Dim La As New Label
                La = CType(PanelQuantidade.Controls.Item("L" & CStr(K)), Label)
                La.Text = CStr(ConcExceZero(K))
                La.AccessibleDescription = ScriveToolTipTextRegra(K, CInt(Val(La.Text)))
                AddHandler La.MouseEnter, AddressOf MouseSopraLabelRegra_MouseEnter
                AddHandler La.MouseLeave, AddressOf MouseEsceDaLabelRegra_MouseLeave
            Next

            ButtonEstatistica.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Singular wording is used only for exactly 1; e.g. X = 1, V = 3 gives "Em 3 concursos teve 1
    ''' exceção ( linha ), ...", V = 0 switches to "Em nenhum concurso", and X = 0 takes the plural
    ''' "exceções".
    ''' </summary>
    Public Function ScriveToolTipTextRegra(ByVal X As Byte, ByVal V As Integer) As String

        Dim STT As String = ""
        Dim P As String
        Dim Re As String
        Dim LaBl As String
        If V = 1 Then
            P = "concurso"
        Else
            P = "concursos"
        End If
        If X = 1 Then
            Re = " exceção"
            LaBl = " ( linha ), "
        Else
            Re = " exceções"
            LaBl = " ( linhas ), "
        End If

        If V > 0 Then
            STT = "   Em " & V & " " & P & " teve " & X & Re & LaBl & "onde a quantidade de dezenas por linha caiu fora das quantidades selecionadas"
        Else
            STT = "   Em nenhum concurso teve " & X & Re & LaBl & "onde a quantidade de dezenas por linha caiu fora das quantidades selecionadas"
        End If
        Return STT

    End Function

    Public Sub MouseEsceDaLabelRegra_MouseLeave(sender As Object, e As EventArgs)

        LabelDescrizioneRegra.Text = ""

    End Sub

    Public Sub MouseSopraLabelRegra_MouseEnter(sender As Object, e As EventArgs)

        ' The box index comes from AccessibleName, which DisegnaQuantidade sets to the box's
        ' position.
        Dim F As Byte = CByte(Val(sender.AccessibleName))

        Dim La As New Label
        La = CType(PanelQuantidade.Controls.Item("L" & CStr(F)), Label)

        LabelDescrizioneRegra.Text = La.AccessibleDescription

    End Sub

    Sub DisegnaQuantidade()

        Dim X As Integer = 1
        Dim Y As Integer = 25
        Dim L As Integer = 1
        Dim W As Integer = X + Y
        Dim XX As Integer = 35
        Dim H As Integer = 25
        Dim Ln As Integer = 2

        ' Each count D gets a header "Lt"&D showing D, with a clickable box "L"&D below it; both
        ' are 35 wide, the header sits at y = 1 and the box at y = 26, and each column moves 37
        ' pixels right.
        For D As Integer = 0 To ArQuantita.Length - 1

            Dim LaL As New Label
            LaL.Name = "Lt" & D
            LaL.Text = CStr(D)
            LaL.Size = New Size(XX, Y)
            LaL.Location = New Point(L, X)
            LaL.AutoSize = False
            LaL.BorderStyle = BorderStyle.None
            LaL.BackColor = Color.Transparent
            LaL.TextAlign = ContentAlignment.MiddleCenter
            PanelQuantidade.Controls.Add(LaL)

            Dim LaB As New Label
            LaB.Name = "L" & D
            LaB.AccessibleName = CStr(D)
            LaB.Size = New Size(XX, H)
            LaB.Location = New Point(L, W)
            LaB.AutoSize = False
            LaB.BorderStyle = BorderStyle.FixedSingle
            LaB.BackColor = Color.LightGray
            LaB.TextAlign = ContentAlignment.MiddleCenter
            AddHandler LaB.Click, AddressOf LPosizione_Click
            PanelQuantidade.Controls.Add(LaB)

            L += XX + Ln

        Next

    End Sub

    Public Sub LPosizione_Click(sender As Object, e As EventArgs)

        ' Light gray marks a box that AssegnaQuantidade disabled, so clicks on it change nothing.
        If CType(sender.BackColor, Color) <> Color.LightGray Then

            Dim Posizione As Byte = CByte(Val(sender.AccessibleName))

            ' Tomato means the count is selected (1), and Bisque means it is unselected (0).
            If ArQuantita(Posizione) = 0 Then
                ArQuantita(Posizione) = 1
                sender.BackColor = Color.Tomato
            Else
                ArQuantita(Posizione) = 0
                sender.BackColor = Color.Bisque
            End If

        End If

    End Sub

    Public Sub AssegnaQuantidade()

        Dim CoF As Byte = 0

        ' CoF is the number of active filters, which is the most exceptions a draw can have.
        For S As Byte = 0 To M_Espelho.Espelho.Filtro.Length - 1
            If M_Espelho.Espelho.Filtro(S).Ativa = True Then
                CoF += 1
            End If
        Next

        For L As Byte = 0 To ArQuantita.Length - 1
            Dim La As New Label
            La = CType(PanelQuantidade.Controls.Item("L" & CStr(L)), Label)
            ' Only counts from 0 to CoF are enabled; with no active filter, or for counts above
            ' CoF, the box is greyed and its selection cleared, e.g. CoF = 3 enables L0 to L3.
            If CoF >= L And CoF <> 0 Then
                If ArQuantita(L) = 1 Then
                    La.BackColor = Color.Tomato
                Else
                    La.BackColor = Color.Bisque
                End If
                La.Cursor = Cursors.Hand
            Else
                La.BackColor = Color.LightGray
                ArQuantita(L) = 0
                La.Cursor = Cursors.Default
            End If
        Next

    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click

        My.Forms.Lotofacil.LabelRegraEspelho.Text = ""

        ' This commits the local selection to the shared rule and lists the selected counts; e.g.
        ' selecting 0 and 2 builds "0,2,", which the next step trims to "0,2".
        For L As Byte = 0 To ArQuantita.Length - 1
            M_Espelho.RegraEspelhoAr.Quantita(L) = ArQuantita(L)
            If ArQuantita(L) = 1 Then
                My.Forms.Lotofacil.LabelRegraEspelho.Text += CStr(L) & ","
            End If
        Next

        If My.Forms.Lotofacil.LabelRegraEspelho.Text <> "" Then
            My.Forms.Lotofacil.LabelRegraEspelho.Text = Mid(My.Forms.Lotofacil.LabelRegraEspelho.Text, 1, My.Forms.Lotofacil.LabelRegraEspelho.Text.Length - 1)
        End If

        My.Forms.Lotofacil.ToolTipLabelRegra.SetToolTip(My.Forms.Lotofacil.LabelRegraEspelho, My.Forms.Lotofacil.LabelRegraEspelho.Text)

    End Sub

    Private Sub ButtonEstatistica_Click(sender As Object, e As EventArgs) Handles ButtonEstatistica.Click

        ' This form's Name is passed so that AssegnaSorteios knows which form opened it.
        My.Forms.AssegnaSorteios.FormArrivo = Me.Name
        My.Forms.AssegnaSorteios.Show()

    End Sub

End Class
