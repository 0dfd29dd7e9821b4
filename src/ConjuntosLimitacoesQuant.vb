Public Class ConjuntosLimitacoesQuant
    Dim NConj As Integer
    ''' <summary>
    ''' The selected hit counts of the limit, e.g. {2,3}: a group counts when 2 or 3 of its numbers
    ''' are drawn.
    ''' </summary>
    Dim ArCol As Byte() = New Byte() {}
    ''' <summary>
    ''' Selected quantities of groups as comma-separated entries, each a single value or an
    ''' inclusive range "a&gt;b", e.g. "2&gt;4,7".
    ''' </summary>
    Dim StringQuan As String = ""
    ''' <summary>
    ''' One flag per quantity of groups, 0 to the number of groups of the set: 1 selected.
    ''' </summary>
    Dim ArQuant As Byte()

    Public WriteOnly Property ProNconj As Integer
        Set(value As Integer)
            NConj = value
        End Set
    End Property

    Public WriteOnly Property ProArCol As Byte()
        Set(value As Byte())
            ArCol = value
        End Set
    End Property

    Public Property ProStringQuan As String
        Get
            Return StringQuan
        End Get
        Set(value As String)
            StringQuan = value
        End Set
    End Property

    ''' <summary>
    ''' The three properties must be set before the dialog is shown.
    ''' </summary>
    Private Sub ConjuntosLimitacoesQuant_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim NGruppi As Integer = 0
        If Not IsNothing(Conjuntos.Conjuntos(NConj).Grupos) Then NGruppi = Conjuntos.Conjuntos(NConj).Grupos.Length

        LabelColunas.Text = "Dezenas sorteadas nos grupos: " & String.Join(",", Array.ConvertAll(ArCol, Function(n As Byte) n.ToString()))

        ReDim ArQuant(NGruppi)
        For Each Pezzo As String In StringQuan.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)
            Dim Ar() As Integer = M_Conjuntos_QuantidadesDeGrupos.RitornaArrayDaValoreQuantidadeDeGrupos(Pezzo)
            If Not IsNothing(Ar) Then
                For Each V As Integer In Ar
                    If V >= 0 And V <= NGruppi Then ArQuant(V) = 1
                Next
            End If
        Next

        DisegnaQuantidade(ContaConcursos(NGruppi))
    End Sub

    ''' <summary>
    ''' For each quantity q, the number of draws in which exactly q groups of the set had a
    ''' selected hit count. This is the count that ElaboraConjuntosLimitacoes compares.
    ''' </summary>
    Function ContaConcursos(NGruppi As Integer) As Integer()
        Dim Conta(NGruppi) As Integer
        If IsNothing(Sorteios) Or NGruppi = 0 Then Return Conta
        For I As Integer = 0 To Sorteios.Length - 1
            Dim X3 As Integer = 0
            For G As Integer = 0 To NGruppi - 1
                Dim Qta As Integer = 0
                For Each D As Byte In Sorteios(I).Colonna
                    If Conjuntos.Conjuntos(NConj).Grupos(G).NumeriCond(D - 1) = 1 Then Qta += 1
                Next
                If Array.IndexOf(ArCol, CByte(Qta)) <> -1 Then X3 += 1
            Next
            Conta(X3) += 1
        Next
        Return Conta
    End Function

    Sub DisegnaQuantidade(Conta() As Integer)
        Dim X As Integer = 1
        For K As Integer = 0 To ArQuant.Length - 1
            Dim Lt As New Label
            Lt.Name = "Lt" & K
            Lt.Text = K
            Lt.Size = New Size(35, 20)
            Lt.Location = New Point(X, 1)
            Lt.TextAlign = ContentAlignment.MiddleCenter
            PanelQuant.Controls.Add(Lt)

            Dim L As New Label
            L.Name = "L" & K
            L.AccessibleName = K
            L.Text = Conta(K)
            L.Size = New Size(35, 22)
            L.Location = New Point(X, 22)
            L.BorderStyle = BorderStyle.FixedSingle
            L.TextAlign = ContentAlignment.MiddleCenter
            L.Cursor = Cursors.Hand
            L.BackColor = If(ArQuant(K) = 1, Color.Tomato, Color.Bisque)
            AddHandler L.Click, AddressOf LQuant_Click
            PanelQuant.Controls.Add(L)

            X += 37
        Next
    End Sub

    Sub LQuant_Click(sender As Object, e As EventArgs)
        Dim K As Integer = Val(sender.AccessibleName)
        If ArQuant(K) = 1 Then
            ArQuant(K) = 0
            sender.BackColor = Color.Bisque
        Else
            ArQuant(K) = 1
            sender.BackColor = Color.Tomato
        End If
    End Sub

    Private Sub LinkLabelLimpar_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelLimpar.LinkClicked
        For K As Integer = 0 To ArQuant.Length - 1
            ArQuant(K) = 0
            PanelQuant.Controls("L" & K).BackColor = Color.Bisque
        Next
    End Sub

    ''' <summary>
    ''' Each run of consecutive selected quantities becomes "k" or "min&gt;max": 1, 2, 3 and 6 give
    ''' "1&gt;3,6". No selection gives "".
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Dim Pezzi As New List(Of String)
        Dim K As Integer = 0
        While K <= ArQuant.Length - 1
            If ArQuant(K) = 1 Then
                Dim Inizio As Integer = K
                While K + 1 <= ArQuant.Length - 1 AndAlso ArQuant(K + 1) = 1
                    K += 1
                End While
                If K = Inizio Then
                    Pezzi.Add(Format(Inizio, ""))
                Else
                    Pezzi.Add(Inizio & ">" & K)
                End If
            End If
            K += 1
        End While
        StringQuan = String.Join(",", Pezzi.ToArray)
        SistemaModificatoLF = True
    End Sub
End Class
