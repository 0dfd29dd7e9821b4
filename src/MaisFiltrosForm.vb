''' <summary>
''' Edits the extra filters of one entry of the shared GruppoCondLF array, chosen by El, as
''' selections over four per-draw statistics of the group's numbers: how many are even, how many
''' repeat from one draw to the next, how many runs of adjacent group numbers were drawn, and what
''' they add up to. On Load it derives the group's numbers into Dezenas, sizes a private working
''' copy in MaisFiltros, draws label grids whose Text holds per-value draw counts taken from
''' Sorteios or SorteiosJalrania, then overlays any saved selection and colours the grids. Clicks
''' change only MaisFiltros, as 0 or 1 per entry, and set SistemaModificatoLF; nothing reaches
''' GruppoCondLF until ButtonOk recomputes the Attivo flags and copies the arrays back. Controls are
''' found by name, Lpari, Lrep and Lseq plus an index or LsomaN plus a sum value, so each grid must
''' be drawn before the steps that count into it or colour it.
''' </summary>
Public Class MaisFiltrosForm
    ''' <summary>
    ''' Index into GruppoCondLF of the group being edited; it has to be set through Elemento before
    ''' the form loads, because Load reads GruppoCondLF(El) at once.
    ''' </summary>
    Private El As Integer
    ''' <summary>
    ''' Optional custom group name; when not empty, ScriveElNome appends it in brackets after the
    ''' group number.
    ''' </summary>
    Private Nome As String = ""
    ''' <summary>
    ''' Working copy of the group's filters, with 0 or 1 per selectable entry; it is written back to
    ''' GruppoCondLF(El) only by ButtonOk_Click.
    ''' </summary>
    Private MaisFiltros As TipoMaisFiltros
    ''' <summary>
    ''' Holds one entry per possible sum from 0 up to the total of Dezenas, so the list index equals
    ''' ValoreSoma and AggiornaElementoList can address a sum directly.
    ''' </summary>
    Private SomaList As New List(Of TipoSomas_MaisFiltros2) ' Uso questa struttura per tenere il Conto delle Somme che escono
    ''' <summary>
    ''' The group's numbers, 1-based and in ascending order, built by TrovaNumeri; it stays Nothing
    ''' when no NumeriCond flag is 1.
    ''' </summary>
    Private Dezenas() As Byte
    ''' <summary>
    ''' Position inside MaisFiltros.Somas.Soma of the sum scored by the last draw counted;
    ''' DisegnaSomas paints that box's text red.
    ''' </summary>
    Private UltimaSoma As Integer

    ''' <summary>
    ''' Must be assigned before the form is shown, since Load uses it at once to pick the group.
    ''' </summary>
    Public WriteOnly Property Elemento As Integer
        Set(value As Integer)
            El = value
        End Set
    End Property

    ''' <summary>
    ''' Read by ScriveElNome for the window caption and for the caption of the Dezenas panel.
    ''' </summary>
    Public WriteOnly Property NomePersonalizato As String
        Set(value As String)
            Nome = value
        End Set
    End Property

    ''' <summary>
    ''' Value type: reading an element of SomaList yields a copy, so a counter change only sticks
    ''' when the element is stored back, as AggiornaElementoList does.
    ''' </summary>
    Public Structure TipoSomas_MaisFiltros2
        Dim IncSomma As Integer '= 0 indica che in nessun concorso la Somma dei Numeri è stata uguale a ValoreSoma
        Dim ValoreSoma As Integer
    End Structure


    ''' <summary>
    ''' Once closed, the form disposes itself along with every label and picture box it created at
    ''' run time, so this instance cannot be shown again.
    ''' </summary>
    Private Sub MaisFiltrosForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub MaisFiltrosForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Cleared so that no hover text shows until the pointer enters a box.
        LabelDescrizione.Text = ""
        Text = "TelriLix - Filtros do grupo: " & ScriveElNome()
        LabelDezenas.Text = "Dezenas selecionadas do grupo " & ScriveElNome()
        ' Dezenas must exist before anything is drawn or counted, since every grid size, click
        ' range and tally reads it.
        TrovaNumeri()

        DisegnaDezenas()

        AssegnaMatriceFiltri()

        DisegnaPari()
        DisegnaRepeticoes()
        ' Sets the range 1..Sorteios.Length here, before AssegnaFiltriInEntrata may load a stored
        ' reference draw into the same control.
        AssegnaSorteioDeReferencia()
        DisegnaSequencias()
        ' Must come before the sum counting, which indexes SomaList by sum value.
        AssegnaMatriceSomas()
        ' EstatisticaJalraniaAttiva picks the draw source for the sums; the Pari, Repeticoes and
        ' Sequencias drawing methods make the same choice inside themselves.
        If EstatisticaJalraniaAttiva = True Then
            AssegnaValoriSomas_Jalrania()
        Else
            AssegnaValoriSomas()
        End If

        DisegnaSomas()

        ' Only the top-level Attivo is checked; when it is False the grids start with nothing
        ' selected.
        If GruppoCondLF(El).MaisFiltros.Attivo Then 'è già stato immesso qualche dato
            AssegnaFiltriInEntrata()
        End If

        ' Colouring runs last so that it shows both the freshly sized arrays and any saved
        ' selection copied in above.
        AssegnaPari()
        AssegnaRepeticoes()
        AssegnaSequencias()
        AssegnaSomas()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        'salvo tutti i Dati in GruppoCondLF(El)  
        ControllaMaisFiltros()

        ' ControllaMaisFiltros has just recomputed each Attivo flag from the current selections,
        ' so a filter with nothing selected is saved as inactive with a Nothing array.
        GruppoCondLF(El).MaisFiltros.Attivo = MaisFiltros.Attivo

        GruppoCondLF(El).MaisFiltros.Pari.Attivo = MaisFiltros.Pari.Attivo
        ' Clearing first and then regrowing one slot at a time with ReDim Preserve leaves the
        ' stored array as long as the working one; an inactive filter keeps Nothing.
        GruppoCondLF(El).MaisFiltros.Pari.Pari = Nothing
        If MaisFiltros.Pari.Attivo Then
            For y = 0 To MaisFiltros.Pari.Pari.Length - 1
                ReDim Preserve GruppoCondLF(El).MaisFiltros.Pari.Pari(y)
                GruppoCondLF(El).MaisFiltros.Pari.Pari(y) = MaisFiltros.Pari.Pari(y)
            Next
        End If

        GruppoCondLF(El).MaisFiltros.Repeticoes.Attivo = MaisFiltros.Repeticoes.Attivo
        ' The reference draw is taken from the control and saved whether or not the repetition
        ' filter is active.
        GruppoCondLF(El).MaisFiltros.Repeticoes.SorteioDeReferencia = NudSorteioDeReferencia.Value
        GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes = Nothing
        If MaisFiltros.Repeticoes.Attivo Then
            For y = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1
                ReDim Preserve GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes(y)
                GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes(y) = MaisFiltros.Repeticoes.Repeticoes(y)
            Next
        End If

        GruppoCondLF(El).MaisFiltros.Sequencias.Ativo = MaisFiltros.Sequencias.Ativo
        GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias = Nothing
        If MaisFiltros.Sequencias.Ativo Then
            For y = 0 To MaisFiltros.Sequencias.Sequencias.Length - 1
                ReDim Preserve GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias(y)
                GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias(y) = MaisFiltros.Sequencias.Sequencias(y)
            Next
        End If

        GruppoCondLF(El).MaisFiltros.Somas.Attivo = MaisFiltros.Somas.Attivo
        GruppoCondLF(El).MaisFiltros.Somas.Soma = Nothing
        If MaisFiltros.Somas.Attivo Then
            For y = 0 To MaisFiltros.Somas.Soma.Length - 1
                ReDim Preserve GruppoCondLF(El).MaisFiltros.Somas.Soma(y)
                ' Each field is copied on its own, so the stored entry carries the sum value and
                ' its draw count as well as the 0/1 selection flag.
                GruppoCondLF(El).MaisFiltros.Somas.Soma(y).IncSoma = MaisFiltros.Somas.Soma(y).IncSoma
                GruppoCondLF(El).MaisFiltros.Somas.Soma(y).UnoOuZero = MaisFiltros.Somas.Soma(y).UnoOuZero
                GruppoCondLF(El).MaisFiltros.Somas.Soma(y).ValoreSomma = MaisFiltros.Somas.Soma(y).ValoreSomma
            Next
        End If

        Close()
    End Sub

    Private Sub ButtonExcluirUno_Click(sender As Object, e As EventArgs) Handles ButtonExcluirUno.Click

        ' Drops this group's extra filters: the top-level flag goes False and all four arrays
        ' become Nothing, while the per-filter Attivo flags keep their values.
        GruppoCondLF(El).MaisFiltros.Attivo = False
        GruppoCondLF(El).MaisFiltros.Pari.Pari = Nothing
        GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes = Nothing
        GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias = Nothing
        GruppoCondLF(El).MaisFiltros.Somas.Soma = Nothing
        Close()
    End Sub
    Private Sub ButtonExcluirTodos_Click(sender As Object, e As EventArgs) Handles ButtonExcluirTodos.Click
        ' Asks first; Cancel leaves every group and the open form untouched.
        Dim R As MsgBoxResult = MsgBox("Excluir todos os filtros de todos os grupos e sair?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
        If R = MsgBoxResult.Ok Then
            ' Resets every group, the one being edited included, and then closes without saving
            ' the working copy.
            For y = 0 To GruppoCondLF.Length - 1
                GruppoCondLF(y).MaisFiltros.Attivo = False
                GruppoCondLF(y).MaisFiltros.Pari.Pari = Nothing
                GruppoCondLF(y).MaisFiltros.Pari.Attivo = False
                GruppoCondLF(y).MaisFiltros.Repeticoes.Repeticoes = Nothing
                GruppoCondLF(y).MaisFiltros.Repeticoes.Attivo = False
                GruppoCondLF(y).MaisFiltros.Sequencias.Sequencias = Nothing
                GruppoCondLF(y).MaisFiltros.Sequencias.Ativo = False
                GruppoCondLF(y).MaisFiltros.Somas.Soma = Nothing
                GruppoCondLF(y).MaisFiltros.Somas.Attivo = False

            Next
            Close()
        End If

    End Sub


    ''' <summary>
    ''' Overlays the stored selections onto the freshly sized MaisFiltros arrays, position by
    ''' position. Each copy sits in its own Try, so when a stored array is longer than the current
    ''' one only its extra positions are lost: they throw and the empty Catch swallows them.
    ''' </summary>
    Public Sub AssegnaFiltriInEntrata()
        If Not IsNothing(GruppoCondLF(El).MaisFiltros.Pari.Pari) Then
            For y = 0 To GruppoCondLF(El).MaisFiltros.Pari.Pari.Length - 1
                Try
                    MaisFiltros.Pari.Pari(y) = GruppoCondLF(El).MaisFiltros.Pari.Pari(y)
                Catch ex As Exception

                End Try
            Next
        End If

        If Not IsNothing(GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes) Then
            ' For a numeric field, comparing with Nothing means comparing with 0, so a stored 0
            ' counts as unset and the control keeps the last draw chosen in
            ' AssegnaSorteioDeReferencia.
            If Not GruppoCondLF(El).MaisFiltros.Repeticoes.SorteioDeReferencia = Nothing Then
                NudSorteioDeReferencia.Value = GruppoCondLF(El).MaisFiltros.Repeticoes.SorteioDeReferencia
            End If

            For y = 0 To GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes.Length - 1
                Try
                    MaisFiltros.Repeticoes.Repeticoes(y) = GruppoCondLF(El).MaisFiltros.Repeticoes.Repeticoes(y)
                Catch ex As Exception

                End Try
            Next

        End If

        If Not IsNothing(GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias) Then
            For y As Byte = 0 To GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias.Length - 1
                Try
                    MaisFiltros.Sequencias.Sequencias(y) = GruppoCondLF(El).MaisFiltros.Sequencias.Sequencias(y)
                Catch ex As Exception

                End Try
            Next
        End If

        If Not IsNothing(GruppoCondLF(El).MaisFiltros.Somas.Soma) Then
            ' Sums are matched by position in the array, not by ValoreSomma, and the loop runs
            ' over the current array's length; positions past the stored array's end throw and are
            ' skipped. Only UnoOuZero is taken over, so the counts stay those just computed.
            For y = 0 To MaisFiltros.Somas.Soma.Length - 1
                Try
                    MaisFiltros.Somas.Soma(y).UnoOuZero = GruppoCondLF(El).MaisFiltros.Somas.Soma(y).UnoOuZero
                Catch ex As Exception

                End Try
            Next
        End If

    End Sub

    ''' <summary>
    ''' Example: El = 2 and Nome = "Alto" give "3  ( Alto )"; with an empty Nome the result is just
    ''' "3".
    ''' </summary>
    Public Function ScriveElNome() As String
        ScriveElNome = Format(El + 1, "")
        If Not Nome = "" Then
            ScriveElNome = ScriveElNome & "  ( " & Nome & " )"
        End If
    End Function

    ''' <summary>
    ''' All flags are cleared first, then a filter turns active as soon as one of its elements
    ''' equals 1, so a filter whose selections were all removed is saved as inactive.
    ''' </summary>
    Public Sub ControllaMaisFiltros()
        '*********************si controllano se gli arrays MaisFiltros sono stati modificati modificati******************************

        MaisFiltros.Attivo = False
        MaisFiltros.Pari.Attivo = False
        MaisFiltros.Repeticoes.Attivo = False
        MaisFiltros.Sequencias.Ativo = False
        MaisFiltros.Somas.Attivo = False

        ' Example: Pari = {0, 0, 1, 0} sets both Pari.Attivo and the top-level Attivo; the loop
        ' stops at the first 1 it finds.
        For x = 0 To MaisFiltros.Pari.Pari.Length - 1
            If MaisFiltros.Pari.Pari(x) = 1 Then
                MaisFiltros.Attivo = True
                MaisFiltros.Pari.Attivo = True
                Exit For
            End If
        Next

        For x = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1
            If MaisFiltros.Repeticoes.Repeticoes(x) = 1 Then
                MaisFiltros.Attivo = True
                MaisFiltros.Repeticoes.Attivo = True
                Exit For
            End If
        Next

        For x = 0 To MaisFiltros.Sequencias.Sequencias.Length - 1
            If MaisFiltros.Sequencias.Sequencias(x) = 1 Then
                MaisFiltros.Attivo = True
                MaisFiltros.Sequencias.Ativo = True
                Exit For
            End If
        Next

        ' Exit Sub here ends the method just as Exit For would, because the sums are checked last.
        For x = 0 To MaisFiltros.Somas.Soma.Length - 1
            If MaisFiltros.Somas.Soma(x).UnoOuZero = 1 Then
                MaisFiltros.Attivo = True
                MaisFiltros.Somas.Attivo = True
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Shows the history text that a counting method stored in the clicked arrow's
    ''' AccessibleDescription, in a small modal tool window that grows to fit the label.
    ''' </summary>
    Public Sub Pb_Click(sender As Object, e As EventArgs)
        Dim Onglet As Integer = sender.parent.AccessibleName
        Dim C As Byte = sender.AccessibleName
        Dim DescrizionePb As String = sender.AccessibleDescription
        Dim L As New Label
        L.BorderStyle = BorderStyle.None
        L.BackColor = Color.WhiteSmoke
        L.Padding = New Padding(15)
        L.Text = sender.AccessibleDescription
        L.Location = New Point(0, 0)
        L.AutoSize = True
        ' A monospaced font keeps the PadLeft-aligned draw numbers and counts in columns; the size
        ' scales with FW like the other run-time controls.
        Dim F As New Font("Courier New", 8.25 * FW)
        L.Font = F
        Dim frm As New Form
        frm.Size = New Size(10, 10)
        frm.AutoSize = True
        frm.FormBorderStyle = FormBorderStyle.FixedToolWindow
        frm.Controls.Add(L)
        frm.WindowState = FormWindowState.Normal
        frm.StartPosition = FormStartPosition.CenterScreen
        ' Dialog and font are disposed only after ShowDialog returns, that is once the user has
        ' closed the window.
        frm.ShowDialog()
        frm.Dispose()
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Draws one 30 by 25 box per group number in a single row, each 33 pixels right of the
    ''' previous, so the third box sits at X = 1 + 2 * 33 = 67. Unlike the other grids these sizes
    ''' are not scaled by FW or FH.
    ''' </summary>
    Public Sub DisegnaDezenas()
        Dim X As Integer = 1
        Dim Y As Integer = 1
        Dim W As Integer = 30
        Dim H As Integer = 25
        Dim P As Integer = 3

        For C As Byte = 0 To Dezenas.Length - 1

            Dim Lab As New Label
            Lab.AccessibleName = Format(C, "")
            Lab.BorderStyle = BorderStyle.FixedSingle
            Lab.Name = "LD" & Format(C, "")
            Lab.Text = Dezenas(C)
            Lab.TextAlign = ContentAlignment.MiddleCenter
            Lab.Location = New Point(X, Y)
            Lab.Size = New Size(W, H)
            Lab.AutoSize = False
            Lab.BackColor = Color.Tomato
            PanelDezenas.Controls.Add(Lab)
            X = X + W + P

        Next

    End Sub

    ''' <summary>
    ''' NumeriCond is indexed from 0 while numbers start at 1, so index Y stands for number Y + 1.
    ''' Example: flags at indexes 0, 4 and 9 give Dezenas = {1, 5, 10}, already ascending. Dezenas
    ''' grows by one slot per hit through ReDim Preserve.
    ''' </summary>
    Public Sub TrovaNumeri()
        Dim N As Byte = 0
        For Y As Byte = 0 To GruppoCondLF(El).NumeriCond.Length - 1
            If GruppoCondLF(El).NumeriCond(Y) = 1 Then
                ReDim Preserve Dezenas(N)
                Dezenas(N) = Y + 1
                N = N + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' ReDim with an upper bound of DezJogo gives DezJogo + 1 slots, one for every count from 0 to
    ''' DezJogo; sequences get 9 slots for run counts 0 to 8. The Somas array is sized later, by the
    ''' sum-counting method.
    ''' </summary>
    Public Sub AssegnaMatriceFiltri()
        '*****metodo 2*************************************************
        MaisFiltros = New TipoMaisFiltros
        ReDim MaisFiltros.Pari.Pari(DezJogo)
        ReDim MaisFiltros.Repeticoes.Repeticoes(DezJogo)
        ReDim MaisFiltros.Sequencias.Sequencias(8)

    End Sub

    ''' <summary>
    ''' Adds one zero-count entry for every sum from 0 to the total of Dezenas, so each entry's
    ''' index equals its ValoreSoma. Example: Dezenas = {1, 5, 7} totals 13 and gives 14 entries, 0
    ''' to 13. The list is only ever appended to, so this runs once per Load.
    ''' </summary>
    Public Sub AssegnaMatriceSomas()
        Dim Min As Integer = 0
        Dim Max As Integer = 0
        For C As Byte = 0 To Dezenas.Length - 1
            Max = Max + Dezenas(C)
        Next
        Dim Sm As TipoSomas_MaisFiltros2
        For x = Min To Max
            Sm.IncSomma = 0
            Sm.ValoreSoma = x
            SomaList.Add(Sm)
        Next
    End Sub

    ''' <summary>
    ''' Lays out two rows, captions 0..DezJogo above and count boxes below, plus a hidden arrow
    ''' under them that the counting method later shows and moves. Coordinates are multiplied by FW
    ''' and FH. Each box is named Lrep plus its index, the key every later lookup uses.
    ''' </summary>
    Public Sub DisegnaRepeticoes()
        Dim X0 As Integer = 20
        Dim Y0 As Integer = 25
        Dim W As Integer = 35
        Dim P0 As Integer = 2
        Dim H As Integer = 25

        Dim Freccia1 As New PictureBox
        Freccia1.Name = "FrecciaRep"
        Freccia1.Image = My.Resources.freccia
        Freccia1.Size = New Size(W * FW, 16 * FH)
        Freccia1.SizeMode = PictureBoxSizeMode.CenterImage
        Freccia1.BorderStyle = BorderStyle.None
        Freccia1.Cursor = Cursors.Hand
        ' The arrow row starts at Y0 + 2 * H + 3 = 78 unscaled units, just below the box row.
        Freccia1.Location = New Point(X0 * FW, (Y0 + H * 2 + 3) * FH)
        AddHandler Freccia1.Click, AddressOf Pb_Click
        Freccia1.Visible = False
        GroupBoxRepeticoes.Controls.Add(Freccia1)


        For C As Byte = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1

            Dim Lab As New Label
            Lab.Text = C
            Lab.TextAlign = ContentAlignment.MiddleCenter
            Lab.Location = New Point(X0 * FW, Y0 * FH)
            Lab.Size = New Size(W * FW, H * FH)
            GroupBoxRepeticoes.Controls.Add(Lab)

            Dim Num As New Label
            Num.AccessibleName = Format(C, "")
            Num.Name = "Lrep" & Format(C, "")
            Num.BorderStyle = BorderStyle.FixedSingle
            Num.TextAlign = ContentAlignment.MiddleCenter
            Num.Location = New Point(X0 * FW, (Y0 + H) * FH)
            Num.Size = New Size(W * FW, H * FH)
            ' A group of n numbers can have at most n of them repeated, so only boxes 0..n respond
            ' to clicks; higher ones are greyed by AssegnaRepeticoes.
            If C <= Dezenas.Length Then
                AddHandler Num.Click, AddressOf LabRepeticoes_Click
            End If

            GroupBoxRepeticoes.Controls.Add(Num)
            ' Each column moves right by W + P0 = 37 unscaled units.
            X0 = X0 + (W + P0)
        Next

        If EstatisticaJalraniaAttiva = True Then
            AssegnaValoriRepeticoes_Jalrania()
        Else
            AssegnaValoriRepeticoes()
        End If
    End Sub

    ''' <summary>
    ''' Three states: Tomato for a selected count, Bisque for a selectable but unselected one, and
    ''' LightGray for counts above the number of group numbers, which no draw can reach; only
    ''' selectable boxes get the hand cursor.
    ''' </summary>
    Public Sub AssegnaRepeticoes()
        '***************colora gli elementi in entrata dal Db********************************

        For c As Byte = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1
            Dim Lab As New Label
            Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(c, ""))
            If c <= Dezenas.Length Then
                If Not MaisFiltros.Repeticoes.Repeticoes(c) = 0 Then
                    Lab.BackColor = Color.Tomato
                Else
                    Lab.BackColor = Color.Bisque
                End If

                Lab.Cursor = Cursors.Hand
            Else
                Lab.BackColor = Color.LightGray
            End If
        Next
    End Sub

    ''' <summary>
    ''' The reference draw ranges from 1 to the number of draws and starts at the last one.
    ''' </summary>
    Public Sub AssegnaSorteioDeReferencia()

        NudSorteioDeReferencia.Minimum = 1
        NudSorteioDeReferencia.Maximum = Sorteios.Length
        NudSorteioDeReferencia.Value = Sorteios.Length

    End Sub

    ''' <summary>
    ''' Clears every repetition selection and restores the unselected or greyed colour;
    ''' SistemaModificatoLF is left as it is.
    ''' </summary>
    Private Sub LLLimparRepeticoes_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLLimparRepeticoes.LinkClicked

        For c As Byte = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1
            MaisFiltros.Repeticoes.Repeticoes(c) = 0
            Dim Lab As New Label
            Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(c, ""))
            If c <= Dezenas.Length Then
                Lab.BackColor = Color.Bisque
            Else
                Lab.BackColor = Color.LightGray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same counting as AssegnaValoriRepeticoes, over SorteiosJalrania.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoes_Jalrania()

        Dim St As String

        Try
            If Not IsNothing(SorteiosJalrania) Then
                St = "Repetições dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim StNumSorteioJalrania As String = ""
                Dim Quantita As Byte
                ' Draws are paired as (i, i + 1), so i stops one short of the last index.
                For i As Integer = 0 To SorteiosJalrania.Length - 2
                    Quantita = 0
                    'CONTA QUANTI NUMERI CI SONO
                    For y As Byte = 0 To SorteiosJalrania(i).Colonna.Length - 1
                        Dim NumSort As Byte = SorteiosJalrania(i).Colonna(y)
                        ' This And does not short-circuit, so both lookups run for every number of
                        ' the draw.
                        If Not (Array.IndexOf(SorteiosJalrania(i + 1).Colonna, NumSort) = -1) And Not Array.IndexOf(Dezenas, NumSort) = -1 Then
                            Quantita = Quantita + 1
                        End If
                    Next
                    Dim Lab As New Label
                    Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(Quantita, ""))
                    Lab.Text = AssegnaValoreLabel(Lab.Text)

                    ' Only the last UltimosConc values of i add a line to the history text.
                    If i + My.Forms.Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        StNumSorteioJalrania = StNumSorteioJalrania & Format(SorteiosJalrania(i).Numero, "").PadLeft(4, " "c) & " -   " & Format(Quantita, "").PadLeft(2, " "c) & "|"
                    End If
                Next
                Dim separator As String() = {"|"}
                Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
                For y As Integer = StrSplit.Length - 1 To 0 Step -1
                    St = St & StrSplit(y) & vbCrLf
                Next

                Dim Pb As New PictureBox
                Pb = GroupBoxRepeticoes.Controls("FrecciaRep")
                Pb.AccessibleDescription = St
                Pb.Visible = True
                Dim LabUltimo As New Label
                LabUltimo = GroupBoxRepeticoes.Controls("Lrep" & Format(Quantita, ""))
                LabUltimo.ForeColor = Color.Red
                ' Quantita still holds the count of the final pair, so the red box and the arrow
                ' mark that result.
                Pb.Location = New Point(LabUltimo.Location.X, Pb.Location.Y)

                'AAGGIUNGE IL MOUSE SOPRA
                For i As Byte = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1
                    Dim Lab_Rep As New Label
                    Lab_Rep = GroupBoxRepeticoes.Controls("Lrep" & Format(i, ""))
                    Lab_Rep.AccessibleDescription = ScriveToolTipTextRepeticoes(i)
                    AddHandler Lab_Rep.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                    AddHandler Lab_Rep.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try


    End Sub

    ''' <summary>
    ''' For every adjacent pair of draws, counts how many group numbers appear in both and adds 1 to
    ''' the Text of the box with that count, so box k ends up holding how many pairs shared exactly
    ''' k group numbers. Example: Dezenas = {2, 3, 9}, draw i holds 2, 3 and 9, draw i + 1 holds 2
    ''' and 3 but not 9: Quantita = 2 and Lrep2 goes up by one. Any exception is handed to
    ''' InviaEmailErrori and the method stops there.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoes()

        Dim St As String

        Try
            If Not IsNothing(Sorteios) Then
                St = "Repetições dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim StNumSorteioJalrania As String = ""
                Dim Quantita As Byte
                ' i stops at Length - 2 because draw i is compared with draw i + 1.
                For i As Integer = 0 To Sorteios.Length - 2
                    Quantita = 0
                    'CONTA QUANTI NUMERI CI SONO
                    For y As Byte = 0 To Sorteios(i).Colonna.Length - 1
                        Dim NumSort As Byte = Sorteios(i).Colonna(y)
                        ' A number counts only if it is in draw i, in draw i + 1 and in Dezenas.
                        If Not (Array.IndexOf(Sorteios(i + 1).Colonna, NumSort) = -1) And Not Array.IndexOf(Dezenas, NumSort) = -1 Then
                            Quantita = Quantita + 1
                        End If
                    Next
                    Dim Lab As New Label
                    Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(Quantita, ""))
                    ' Label Text serves as the counter; AssegnaValoreLabel treats a blank Text as
                    ' 0.
                    Lab.Text = AssegnaValoreLabel(Lab.Text)

                    ' True only for the last UltimosConc values of i; each such pair adds "number
                    ' - count|" to the history, labelled with draw i's Numero.
                    If i + My.Forms.Lotofacil.UltimosConc >= Sorteios.Length Then
                        StNumSorteioJalrania = StNumSorteioJalrania & Format(Sorteios(i).Numero, "").PadLeft(4, " "c) & " -   " & Format(Quantita, "").PadLeft(2, " "c) & "|"
                    End If
                Next
                Dim separator As String() = {"|"}
                ' Splitting on the bar and walking backwards lists the highest index first, one
                ' line each, under the heading line.
                Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
                For y As Integer = StrSplit.Length - 1 To 0 Step -1
                    St = St & StrSplit(y) & vbCrLf
                Next

                Dim Pb As New PictureBox
                Pb = GroupBoxRepeticoes.Controls("FrecciaRep")
                Pb.AccessibleDescription = St
                Pb.Visible = True
                Dim LabUltimo As New Label
                ' After the loop Quantita is the count of the last pair, so that box gets red text
                ' and the arrow moves under it while keeping its own Y.
                LabUltimo = GroupBoxRepeticoes.Controls("Lrep" & Format(Quantita, ""))
                LabUltimo.ForeColor = Color.Red
                Pb.Location = New Point(LabUltimo.Location.X, Pb.Location.Y)

                'AAGGIUNGE IL MOUSE SOPRA
                For i As Byte = 0 To MaisFiltros.Repeticoes.Repeticoes.Length - 1
                    Dim Lab_Rep As New Label
                    Lab_Rep = GroupBoxRepeticoes.Controls("Lrep" & Format(i, ""))
                    ' ScriveToolTipTextRepeticoes reads the box's final Text, so this must follow
                    ' the counting loop.
                    Lab_Rep.AccessibleDescription = ScriveToolTipTextRepeticoes(i)
                    AddHandler Lab_Rep.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                    AddHandler Lab_Rep.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try


    End Sub

    ''' <summary>
    ''' Clears boxes Lrep0..Lrep15, then for every draw in SorteiosN counts how many of its numbers
    ''' are even, over the whole draw and not just the group, and adds 1 to the box with that count.
    ''' It neither moves the arrow nor marks a latest result.
    ''' </summary>
    Public Sub AssegnaValoriRepeticoesSoltaza()

        Dim Quantita As Byte
        Try
            If Not IsNothing(My.Forms.Lotofacil.SorteiosN) Then
                ' The fixed range 0..15 needs boxes up to Lrep15 to exist, that is DezJogo of at
                ' least 15.
                For d As Byte = 0 To 15
                    Dim Lab As New Label
                    Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(d, ""))
                    Lab.Text = ""
                Next

                For i As Integer = 0 To My.Forms.Lotofacil.SorteiosN.Length - 1
                    Quantita = 0
                    'CONTA QUANTI NUMERI PARI CI SONO
                    For y As Byte = 0 To My.Forms.Lotofacil.SorteiosN(i).Colonna.Length - 1
                        If My.Forms.Lotofacil.SorteiosN(i).Colonna(y) Mod 2 = 0 Then
                            Quantita = Quantita + 1
                        End If
                    Next

                    Dim Lab As New Label
                    Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(Quantita, ""))
                    Lab.Text = AssegnaValoreLabel(Lab.Text)
                Next

                'tooltip
                For C As Byte = 0 To 15

                    Dim Lab As New Label
                    Lab = GroupBoxRepeticoes.Controls("Lrep" & Format(C, ""))
                    Lab.AccessibleDescription = ScriveToolTipTextRepeticoes(C)
                    AddHandler Lab.MouseEnter, AddressOf MouseSopraLabelRepeticoes_MouseEnter
                    AddHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelRepeticoes_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try


    End Sub

    Public Sub MouseEsceDaLabelRepeticoes_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizione.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the stored description only for boxes whose Text is not blank.
    ''' </summary>
    Public Sub MouseSopraLabelRepeticoes_MouseEnter(sender As Object, e As EventArgs)
        Try
            If Not Trim(sender.Text) = "" Then
                LabelDescrizione.Text = sender.AccessibleDescription
            Else
                LabelDescrizione.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hover text for repetition count x from the count held in box Lrep x. A blank box
    ''' is given the Text 0 here, so afterwards every such box shows a number. Example: x = 2, box
    ''' Text 5 and six group numbers give "Em 5 concursos teve 2 números repetições e 4 números não
    ''' repetidos".
    ''' </summary>
    Public Function ScriveToolTipTextRepeticoes(ByVal x As Byte) As String

        Dim l As New Label
        l = GroupBoxRepeticoes.Controls("Lrep" & Format(x, ""))
        Dim Q As Integer = 0
        If Not Trim(l.Text) = "" Then
            Q = Val(l.Text)
        Else
            l.Text = 0
        End If

        Dim ST1 As String
        If Q = 1 Then ST1 = "concurso" Else ST1 = "concursos"
        Dim ST2, ST3 As String
        If x = 1 Then
            ST2 = " número"
            ST3 = " repetição"
        Else
            ST2 = " números"
            ST3 = " repetições"
        End If

        Dim ST4, ST5 As String
        ' Singular wording is used when exactly one group number is left unrepeated.
        If Dezenas.Length - x = 1 Then ST4 = " número" : ST5 = " não repetido" Else ST4 = " números" : ST5 = " não repetidos"
        Return "   Em " & Q & " " & ST1 & " teve " & x & ST2 & ST3 & " e " & Dezenas.Length - x & ST4 & ST5

    End Function
    '*******************************************************************************************************
    '***********************   REPETICOES               *******************************************************
    '*******************************************************************************************************

    Public Sub LabRepeticoes_Click(sender As Object, e As EventArgs)
        ' AccessibleName carries the count index set in DisegnaRepeticoes; any non-zero flag
        ' counts as selected and is reset to 0, otherwise it becomes 1.
        Dim C As Byte = sender.AccessibleName
        If MaisFiltros.Repeticoes.Repeticoes(C) > 0 Then
            MaisFiltros.Repeticoes.Repeticoes(C) = 0
            sender.BackColor = Color.Bisque
        Else
            MaisFiltros.Repeticoes.Repeticoes(C) = 1
            sender.BackColor = Color.Tomato
        End If
        ' Marks the shared system as modified, although nothing is saved until OK.
        SistemaModificatoLF = True
    End Sub

    ''' <summary>
    ''' Lays out one caption, LsomaT plus the sum, and one count box, LsomaN plus the sum, per entry
    ''' of MaisFiltros.Somas.Soma. Despite the names, StartY is the horizontal position and W the
    ''' vertical one. Columns are 37 pixels apart from 20, so after 20 boxes StartY reaches 760,
    ''' passes 730 and wraps to a row 49 pixels lower. These positions are not scaled by FW or FH.
    ''' </summary>
    Public Sub DisegnaSomas()
        Dim StartX As Integer = 20
        Dim StartY As Integer = 0
        Dim W As Integer = 100
        Dim Wn As Integer = 35
        Dim H As Integer = 25
        Dim Hn As Integer = 20
        Dim P As Integer = 2
        Dim Pi As Integer = 4
        StartY = StartX
        For y = 0 To MaisFiltros.Somas.Soma.Length - 1
            '********label superiore maggiore******************
            Dim LabT As New Label
            LabT.Name = "LsomaT" & MaisFiltros.Somas.Soma(y).ValoreSomma
            LabT.Text = MaisFiltros.Somas.Soma(y).ValoreSomma
            LabT.TextAlign = ContentAlignment.MiddleCenter
            LabT.Location = New Point(StartY, W)
            LabT.Size = New Size(Wn, Hn)
            LabT.AutoSize = False
            GroupBoxSomas.Controls.Add(LabT)
            '********label inferiore **************************
            Dim LabN As New Label
            LabN.Name = "LsomaN" & MaisFiltros.Somas.Soma(y).ValoreSomma
            ' Boxes carry the sum value, not the array position; Lsomas_Click turns it back into a
            ' position with TrovaElementoSomas.
            LabN.AccessibleName = MaisFiltros.Somas.Soma(y).ValoreSomma
            LabN.TextAlign = ContentAlignment.MiddleCenter
            LabN.BorderStyle = BorderStyle.FixedSingle
            LabN.Location = New Point(StartY, W + Hn)
            LabN.Size = New Size(Wn, H)
            LabN.AutoSize = False
            LabN.Text = MaisFiltros.Somas.Soma(y).IncSoma
            LabN.BackColor = Color.Bisque
            ' UltimaSoma is an array position, so y is compared with it directly.
            If y = UltimaSoma Then
                LabN.ForeColor = Color.Red
            Else
                LabN.ForeColor = Color.Black
            End If
            ' The hover text is fixed at draw time from the count computed by the sum-counting
            ' method.
            LabN.AccessibleDescription = ScriveToolTipTextSomas(MaisFiltros.Somas.Soma(y).IncSoma, MaisFiltros.Somas.Soma(y).ValoreSomma)
            AddHandler LabN.MouseEnter, AddressOf MouseSopraLabelSomas_MouseEnter
            AddHandler LabN.MouseLeave, AddressOf MouseEsceDaLabelSomas_MouseLeave
            AddHandler LabN.Click, AddressOf Lsomas_Click

            GroupBoxSomas.Controls.Add(LabN)

            StartY = StartY + (Wn + P)
            If StartY > 730 Then
                StartY = StartX
                W = W + Hn + H + Pi
            End If
        Next

        ' The group box grows by a fixed 50 pixels however many rows were wrapped.
        GroupBoxSomas.Height += 50
    End Sub

    ''' <summary>
    ''' Boxes are found by sum value; a name that finds no control is skipped.
    ''' </summary>
    Public Sub AssegnaSomas()
        '************* colora gli elementi in entrata dal Db********************************
        For y = 0 To MaisFiltros.Somas.Soma.Length - 1
            Dim Lab As New Label
            Lab = GroupBoxSomas.Controls("LsomaN" & MaisFiltros.Somas.Soma(y).ValoreSomma)
            If Not IsNothing(Lab) Then
                If MaisFiltros.Somas.Soma(y).UnoOuZero = 0 Then
                    Lab.BackColor = Color.Bisque
                Else
                    Lab.BackColor = Color.Tomato
                End If
            End If
        Next
    End Sub

    Private Sub LLLimparSomas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLLimparSomas.LinkClicked
        '************* colora gli elementi e azzera**************************************
        For y = 0 To MaisFiltros.Somas.Soma.Length - 1
            MaisFiltros.Somas.Soma(y).UnoOuZero = 0
            Dim Lab As New Label
            Lab = GroupBoxSomas.Controls("LsomaN" & MaisFiltros.Somas.Soma(y).ValoreSomma)
            Lab.BackColor = Color.Bisque
        Next
    End Sub

    ''' <summary>
    ''' Som is both the sum and the list index, since SomaList starts at sum 0. It stays within the
    ''' list, as a draw adds each group number at most once and the list runs to the total of
    ''' Dezenas. The element is copied, incremented and stored back because a List of structures
    ''' returns copies.
    ''' </summary>
    Public Sub AggiornaElementoList(ByVal Som As Integer)
        '******aggiorna gli elementi della Lista somme**************
        Dim FS As TipoSomas_MaisFiltros2 = SomaList(Som)
        FS.IncSomma += 1
        SomaList(Som) = FS
    End Sub

    ''' <summary>
    ''' For every draw, adds up the group numbers present in it and counts that sum in SomaList;
    ''' then creates a visible arrow carrying the history, narrows the range to the sums that
    ''' occurred plus one empty neighbour on each side, and copies that range into
    ''' MaisFiltros.Somas.Soma with nothing selected. When Sorteios is Nothing the Soma array is
    ''' left unset.
    ''' </summary>
    Public Sub AssegnaValoriSomas()
        ' ************aggiorna e disegna tutta la matrice*************************
        If Not IsNothing(Sorteios) Then
            Dim St As String = "Somas dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StNumSorteioJalrania As String = ""
            Dim Somma As Integer
            'CALCOLA LE SOMME DEI NUMERI PRESENTI NEL CONCORSO AGGIORNA LA LISTA PER Contare gli incessi
            For x As Integer = 0 To Sorteios.Length - 1
                Somma = 0
                For y As Byte = 0 To Dezenas.Length - 1
                    Dim Numero As Byte = Dezenas(y)
                    ' Example: Dezenas = {1, 5, 7} and a draw holding 1 and 7 but not 5 give Somma
                    ' = 8.
                    If Array.IndexOf(Sorteios(x).Colonna, Numero) <> -1 Then
                        Somma = Somma + Numero
                    End If
                Next
                AggiornaElementoList(Somma)
                ' The history covers only the last UltimosConc draws and is later listed from the
                ' highest index down.
                If x + My.Forms.Lotofacil.UltimosConc >= Sorteios.Length Then
                    StNumSorteioJalrania = StNumSorteioJalrania & Format(Sorteios(x).Numero, "").PadLeft(4, " "c) & " -   " & Somma & "|"
                End If
            Next
            Dim separator As String() = {"|"}
            Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = StrSplit.Length - 1 To 0 Step -1
                St = St & StrSplit(i) & vbCrLf

            Next

            ' Unlike the other grids, this arrow is created here at a fixed position instead of
            ' being placed under the latest value, and it is visible from the start.
            Dim Pb As New PictureBox
            Pb.Name = "FrecciaSomas"
            Pb.Image = My.Resources.freccia
            Pb.SizeMode = PictureBoxSizeMode.AutoSize
            Pb.BorderStyle = BorderStyle.None
            Pb.Cursor = Cursors.Hand
            Pb.Location = New Point(405 * FW, 59 * FH)
            Pb.AccessibleDescription = St
            AddHandler Pb.Click, AddressOf Pb_Click
            GroupBoxSomas.Controls.Add(Pb)

            '***************compilazione delle somme comprese tra il min e il max*******************
            'si ricava inmin e il max
            Dim Min As Integer
            Dim Max As Integer
            ' Min is the first sum with a non-zero count minus one, Max the last plus one, each
            ' kept inside the list. Example: counts at sums 10 to 30 in a list of 0 to 40 give Min
            ' = 9, Max = 31 and 23 array entries. If no count is non-zero both stay 0 and the
            ' array gets a single entry for sum 0.
            For x = 0 To SomaList.Count - 1
                If Not SomaList(x).IncSomma = 0 Then
                    Min = x
                    If Min > 0 Then
                        Min = Min - 1
                    End If
                    Exit For
                End If
            Next
            For x = SomaList.Count - 1 To 0 Step -1
                If Not SomaList(x).IncSomma = 0 Then
                    Max = x
                    If Max < SomaList.Count - 1 Then
                        Max = Max + 1
                    End If
                    Exit For
                End If
            Next

            Dim C As Integer = 0
            For x = Min To Max
                ReDim Preserve MaisFiltros.Somas.Soma(C)
                MaisFiltros.Somas.Soma(C).UnoOuZero = 0
                MaisFiltros.Somas.Soma(C).ValoreSomma = SomaList(x).ValoreSoma
                MaisFiltros.Somas.Soma(C).IncSoma = SomaList(x).IncSomma
                ' Somma still holds the last draw's sum, whose count is at least 1 and so lies
                ' inside Min..Max; its position becomes UltimaSoma.
                If SomaList(x).ValoreSoma = Somma Then UltimaSoma = C
                C += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Load calls only one of the two sum-counting methods, since both add into the same SomaList
    ''' and together would count every sum twice.
    ''' </summary>
    Public Sub AssegnaValoriSomas_Jalrania()
        ' ************aggiorna e disegna tutta la matrice*************************
        If Not IsNothing(SorteiosJalrania) Then
            Dim St As String = "Somas dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StNumSorteioJalrania As String = ""
            Dim Somma As Integer
            'CALCOLA LE SOMME DEI NUMERI PRESENTI NEL CONCORSO AGGIORNA LA LISTA PER Contare gli incessi
            For x As Integer = 0 To SorteiosJalrania.Length - 1
                Somma = 0
                For y As Byte = 0 To Dezenas.Length - 1
                    Dim Numero As Byte = Dezenas(y)
                    If Array.IndexOf(SorteiosJalrania(x).Colonna, Numero) <> -1 Then
                        Somma = Somma + Numero
                    End If
                Next
                AggiornaElementoList(Somma)
                If x + My.Forms.Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                    StNumSorteioJalrania = StNumSorteioJalrania & Format(SorteiosJalrania(x).Numero, "").PadLeft(4, " "c) & " -   " & Somma & "|"
                End If
            Next
            Dim separator As String() = {"|"}
            Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = StrSplit.Length - 1 To 0 Step -1
                St = St & StrSplit(i) & vbCrLf

            Next

            Dim Pb As New PictureBox
            Pb.Name = "FrecciaSomas"
            Pb.Image = My.Resources.freccia
            Pb.SizeMode = PictureBoxSizeMode.AutoSize
            Pb.BorderStyle = BorderStyle.None
            Pb.Cursor = Cursors.Hand
            Pb.Location = New Point(405 * FW, 59 * FH)
            Pb.AccessibleDescription = St
            AddHandler Pb.Click, AddressOf Pb_Click
            GroupBoxSomas.Controls.Add(Pb)

            '***************compilazione delle somme comprese tra il min e il max*******************
            'si ricava inmin e il max
            Dim Min As Integer
            Dim Max As Integer
            For x = 0 To SomaList.Count - 1
                If Not SomaList(x).IncSomma = 0 Then
                    Min = x
                    If Min > 0 Then
                        Min = Min - 1
                    End If
                    Exit For
                End If
            Next
            For x = SomaList.Count - 1 To 0 Step -1
                If Not SomaList(x).IncSomma = 0 Then
                    Max = x
                    If Max < SomaList.Count - 1 Then
                        Max = Max + 1
                    End If
                    Exit For
                End If
            Next

            Dim C As Integer = 0
            For x = Min To Max
                ReDim Preserve MaisFiltros.Somas.Soma(C)
                MaisFiltros.Somas.Soma(C).UnoOuZero = 0
                MaisFiltros.Somas.Soma(C).ValoreSomma = SomaList(x).ValoreSoma
                MaisFiltros.Somas.Soma(C).IncSoma = SomaList(x).IncSomma
                If SomaList(x).ValoreSoma = Somma Then UltimaSoma = C
                C += 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Linear search from a sum value to its array position; a value not present returns 0, the
    ''' first position.
    ''' </summary>
    Public Function TrovaElementoSomas(ByVal Valore As Integer) As Integer

        Dim ElementoMaisFiltros As Integer = 0
        For x = 0 To MaisFiltros.Somas.Soma.Length - 1
            If MaisFiltros.Somas.Soma(x).ValoreSomma = Valore Then
                ElementoMaisFiltros = x
                Exit For
            End If
        Next
        Return ElementoMaisFiltros

    End Function

    ''' <summary>
    ''' Counts the entries whose flag is 1, giving the basis for the plain-click and Shift-click
    ''' rules.
    ''' </summary>
    Public Function QuantitaLabelSelezionateSomas2() As Byte
        Dim N As Byte = 0
        For C As Byte = 0 To MaisFiltros.Somas.Soma.Length - 1
            If MaisFiltros.Somas.Soma(C).UnoOuZero = 1 Then
                N += 1
            End If
        Next
        Return N
    End Function

    Public Sub DeselezionaTutteLabelSomas2()
        For C As Byte = 0 To MaisFiltros.Somas.Soma.Length - 1
            MaisFiltros.Somas.Soma(C).UnoOuZero = 0
            Dim Lb As New Label
            Lb = GroupBoxSomas.Controls("LsomaN" & MaisFiltros.Somas.Soma(C).ValoreSomma)
            If Not IsNothing(Lb) Then
                Lb.BackColor = Color.Bisque
            End If
        Next
    End Sub

    Public Sub DeselezionaUnaLabelSomas2(ByVal C As Byte)
        Dim Lb As New Label
        Lb = GroupBoxSomas.Controls("LsomaN" & MaisFiltros.Somas.Soma(C).ValoreSomma)
        MaisFiltros.Somas.Soma(C).UnoOuZero = 0
        Lb.BackColor = Color.Bisque
    End Sub

    Public Sub SelezionaUnaLabelSomas2(ByVal C As Byte)
        Dim Lb As New Label
        Lb = GroupBoxSomas.Controls("LsomaN" & MaisFiltros.Somas.Soma(C).ValoreSomma)
        MaisFiltros.Somas.Soma(C).UnoOuZero = 1
        Lb.BackColor = Color.Tomato
    End Sub

    ''' <summary>
    ''' Returns the lowest selected position, or 0 when nothing is selected; Shift-click uses it as
    ''' the range anchor.
    ''' </summary>
    Public Function TrovaPosizioneUnaLabelSelezionataSomas2() As Byte
        Dim Posizione As Byte = 0
        For C As Byte = 0 To MaisFiltros.Somas.Soma.Length - 1
            If MaisFiltros.Somas.Soma(C).UnoOuZero = 1 Then
                Posizione = C
                Exit For
            End If
        Next
        Return Posizione
    End Function

    ''' <summary>
    ''' The two bounds may come in either order and both ends are included. Example: Min = 15 and
    ''' Max = 5 select positions 5 to 15.
    ''' </summary>
    Public Sub SelezionaLabelDaMinAMaxSomas2(ByVal Min As Byte, ByVal Max As Byte)

        Dim Mn As Byte = Math.Min(Min, Max)
        Dim Mx As Byte = Math.Max(Min, Max)
        For C As Byte = Mn To Mx
            Dim Lb As New Label
            Lb = GroupBoxSomas.Controls("LsomaN" & MaisFiltros.Somas.Soma(C).ValoreSomma)
            Lb.BackColor = Color.Tomato
            MaisFiltros.Somas.Soma(C).UnoOuZero = 1
        Next
    End Sub

    ''' <summary>
    ''' Mimics list selection. Plain click: with one box selected, clicking another moves the
    ''' selection and clicking the same one clears it; with none it selects; with several it keeps
    ''' only the clicked one. Shift selects from the lowest selected position to the clicked one,
    ''' replacing the rest. Ctrl toggles only the clicked box. Shift and Ctrl together change
    ''' nothing but the modified flag.
    ''' </summary>
    Public Sub Lsomas_Click(sender As Object, e As EventArgs)
        ' Val reads the sum value held in AccessibleName, which is then turned into an array
        ' position.
        Dim nLab As Byte = TrovaElementoSomas(Val(sender.AccessibleName))
        Dim ShiftDown As Boolean = My.Computer.Keyboard.ShiftKeyDown
        Dim CtrlDown As Boolean = My.Computer.Keyboard.CtrlKeyDown
        Dim NumeroLabelSelezionate As Byte = QuantitaLabelSelezionateSomas2()

        If ShiftDown = False And CtrlDown = False Then
            If NumeroLabelSelezionate = 1 And MaisFiltros.Somas.Soma(nLab).UnoOuZero = 0 Then
                DeselezionaTutteLabelSomas2()
                SelezionaUnaLabelSomas2(nLab)
            ElseIf NumeroLabelSelezionate = 1 And MaisFiltros.Somas.Soma(nLab).UnoOuZero = 1 Then
                DeselezionaTutteLabelSomas2()
            ElseIf NumeroLabelSelezionate = 0 Then
                SelezionaUnaLabelSomas2(nLab)
            Else
                DeselezionaTutteLabelSomas2()
                SelezionaUnaLabelSomas2(nLab)
            End If
        ElseIf ShiftDown = True And CtrlDown = False Then
            If NumeroLabelSelezionate = 0 Then
                SelezionaUnaLabelSomas2(nLab)
            Else
                Dim Minimo As Byte = TrovaPosizioneUnaLabelSelezionataSomas2()
                Dim Massimo As Byte = nLab
                DeselezionaTutteLabelSomas2()
                ' Example: positions 10 and 12 selected, Shift-click at 3: the anchor is 10 and
                ' positions 3 to 10 end up selected, dropping 12.
                SelezionaLabelDaMinAMaxSomas2(Minimo, Massimo)
            End If
        ElseIf ShiftDown = False And CtrlDown = True Then
            If MaisFiltros.Somas.Soma(nLab).UnoOuZero = 0 Then
                SelezionaUnaLabelSomas2(nLab)
            Else
                DeselezionaUnaLabelSomas2(nLab)
            End If
        End If
        SistemaModificatoLF = True
    End Sub

    Public Sub MouseEsceDaLabelSomas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizione.Text = ""
    End Sub

    Public Sub MouseSopraLabelSomas_MouseEnter(sender As Object, e As EventArgs)
        Try
            LabelDescrizione.Text = sender.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Picks singular or plural words, and a zero count gets its own sentence. Example: IncSoma = 1
    ''' and ValoreSoma = 20 give "Em 1 concurso a soma das dezenas foi de 20 pontos".
    ''' </summary>
    Public Function ScriveToolTipTextSomas(ByVal IncSoma As Integer, ByVal ValoreSoma As Integer) As String
        Dim S As String = ""
        Dim ST1 As String
        If IncSoma = 1 Then ST1 = "concurso" Else ST1 = "concursos"
        Dim ST2 As String
        If ValoreSoma = 1 Then ST2 = " ponto" Else ST2 = " pontos"
        If IncSoma = 0 Then
            S = "   Em nenhum concurso a soma das dezenas foi de " & ValoreSoma & ST2
        Else
            S = "   Em " & IncSoma & " " & ST1 & " a soma das dezenas foi de " & ValoreSoma & ST2
        End If
        Return S

    End Function
    '*******************************************************************************************************
    '***********************   FINE SOMME               *******************************************************
    '*******************************************************************************************************
    ' ************************   SEQUENZE              *******************************************************
    '*************************************************************************************************************

    Public Sub DisegnaSequencias()
        ' Builds a row of nine captions, LseqT0..LseqT8, and nine count boxes, Lseq0..Lseq8, one
        ' per run count, with a hidden arrow beneath, then fills the boxes from the chosen draw
        ' source. Every box takes clicks, unlike in the Pari and Repeticoes grids.
        Dim X0 As Integer = 35
        Dim Y0 As Integer = 25
        Dim Y1 As Integer = 2
        Dim X1 As Integer = 20
        Dim H As Integer = 25


        Dim Freccia As New PictureBox
        Freccia.Name = "FrecciaSeq"
        Freccia.Image = My.Resources.freccia
        Freccia.Size = New Size(X0 * FW, 16 * FH)
        Freccia.SizeMode = PictureBoxSizeMode.CenterImage
        Freccia.BorderStyle = BorderStyle.None
        Freccia.Cursor = Cursors.Hand
        ' The arrow sits at H + 2 * Y0 + 3 = 78 unscaled units, just under the boxes, and is as
        ' wide as one box.
        Freccia.Location = New Point(X1 * FW, (H + Y0 + Y0 + 3) * FH)
        AddHandler Freccia.Click, AddressOf Pb_Click
        Freccia.Visible = False
        GroupBoxSequencias.Controls.Add(Freccia)

        For C As Byte = 0 To MaisFiltros.Sequencias.Sequencias.Length - 1

            Dim Lab As New Label
            Lab.Name = "LseqT" & C
            Lab.Text = C
            Lab.AutoSize = False
            Lab.TextAlign = ContentAlignment.MiddleCenter
            Lab.Size = New Size(X0 * FW, Y0 * FH)
            Lab.Location = New Point(X1 * FW, H * FH)
            Lab.BorderStyle = BorderStyle.None
            GroupBoxSequencias.Controls.Add(Lab)

            Dim Num As New Label
            Num.Name = "Lseq" & C
            Num.AccessibleName = C
            Num.AutoSize = False
            Num.TextAlign = ContentAlignment.MiddleCenter
            Num.Size = New Size(X0 * FW, Y0 * FH)
            Num.Location = New Point(X1 * FW, (H + Y0) * FH)
            Num.BorderStyle = BorderStyle.FixedSingle
            Num.Cursor = Cursors.Hand
            AddHandler Num.Click, AddressOf Lseq_Click
            GroupBoxSequencias.Controls.Add(Num)
            ' Columns step right by X0 + Y1 = 37 unscaled units.
            X1 = X1 + (X0 + Y1)
        Next
        If EstatisticaJalraniaAttiva = True Then
            AssegnaValoriSequencias_Jalrania()
        Else
            AssegnaValoriSequencias()
        End If

    End Sub

    ''' <summary>
    ''' Lookups by name here depend on DisegnaSequencias having created all nine boxes.
    ''' </summary>
    Public Sub AssegnaSequencias()
        '************* colora gli elementi in entrata dal Db********************************
        For C As Byte = 0 To MaisFiltros.Sequencias.Sequencias.Length - 1
            Dim Lab As New Label
            Lab = GroupBoxSequencias.Controls("Lseq" & C)
            If MaisFiltros.Sequencias.Sequencias(C) = 0 Then
                Lab.BackColor = Color.Bisque
            Else
                Lab.BackColor = Color.Tomato
            End If
        Next
    End Sub

    Private Sub LLLimparSequencias_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLLimparSequencias.LinkClicked
        '************* colora gli elementi e azzera**************************************
        For C As Byte = 0 To MaisFiltros.Sequencias.Sequencias.Length - 1
            MaisFiltros.Sequencias.Sequencias(C) = 0
            Dim Lab As New Label
            Lab = GroupBoxSequencias.Controls("Lseq" & C)
            Lab.BackColor = Color.Bisque
        Next
    End Sub

    ''' <summary>
    ''' For each draw, walks the adjacent pairs of Dezenas. Sequenze is the length of the current
    ''' stretch of pairs whose two numbers were both drawn; when a pair breaks a non-empty stretch,
    ''' Sequenze2 gains one. Nseq counts the draws per number of stretches and becomes the box Text.
    ''' Adjacent means next in the group's sorted list, not necessarily consecutive numbers.
    ''' </summary>
    Public Sub AssegnaValoriSequencias()
        If Not IsNothing(Sorteios) Then
            Dim St As String = "Sequências dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StNumSorteioJalrania As String = ""
            ' Nseq has one slot per run count 0 to 8, matching the nine boxes, so the run count
            ' indexes it directly.
            Dim Nseq(MaisFiltros.Sequencias.Sequencias.Length - 1) As Integer

            Dim Sequenze As Byte
            Dim Sequenze2 As Byte
            For x As Integer = 0 To Sorteios.Length - 1 'si passano in rassegna tutti i concorsi
                Sequenze = 0
                Sequenze2 = 0
                For y As Byte = 0 To Dezenas.Length - 2
                    Dim N1 As Byte = Dezenas(y)
                    Dim N2 As Byte = Dezenas(y + 1)
                    ' Example: Dezenas = {1, 2, 3, 5, 6, 9} and a draw with 1, 2, 5 and 6 but not
                    ' 3 or 9: (1,2) opens a stretch, (2,3) closes it, (3,5) is skipped, (5,6)
                    ' opens another and (6,9) closes it, so Sequenze2 = 2.
                    If Not (Array.IndexOf(Sorteios(x).Colonna, N1) = -1) And Not (Array.IndexOf(Sorteios(x).Colonna, N2) = -1) Then
                        Sequenze = Sequenze + 1
                    Else
                        If Sequenze > 0 Then
                            Sequenze2 = Sequenze2 + 1
                            Sequenze = 0
                        End If
                    End If

                Next
                ' A stretch still open at the last pair is closed and counted here.
                If Sequenze > 0 Then
                    Sequenze2 = Sequenze2 + 1
                End If
                Nseq(Sequenze2) += 1
                If x + My.Forms.Lotofacil.UltimosConc >= Sorteios.Length Then
                    StNumSorteioJalrania = StNumSorteioJalrania & Format(Sorteios(x).Numero, "").PadLeft(4, " "c) & " -   " & Sequenze2 & "|"
                End If

            Next

            Dim separator As String() = {"|"}
            Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = StrSplit.Length - 1 To 0 Step -1
                St = St & StrSplit(i) & vbCrLf

            Next

            Dim Pb As New PictureBox
            Pb = GroupBoxSequencias.Controls("FrecciaSeq")
            Pb.AccessibleDescription = St
            Pb.Visible = True
            Dim Lab As New Label
            ' Sequenze2 still holds the last draw's result, so its box turns red and the arrow
            ' moves under it.
            Lab = GroupBoxSequencias.Controls("Lseq" & Sequenze2)
            Lab.ForeColor = Color.Red
            Pb.Location = New Point(Lab.Location.X, Pb.Location.Y)

            'AAGGIUNGE IL MOUSE SOPRA
            For i As Byte = 0 To Nseq.Length - 1
                Dim Lab_Seq As New Label
                Lab_Seq = GroupBoxSequencias.Controls("Lseq" & Format(i, ""))
                ' Text is set straight from Nseq, zeros included, and must be in place before
                ' ScriveToolTipTextSeq reads it on the next line.
                Lab_Seq.Text = Nseq(i)
                Lab_Seq.AccessibleDescription = ScriveToolTipTextSeq(i)
                AddHandler Lab_Seq.MouseEnter, AddressOf MouseSopraLabelSeq_MouseEnter
                AddHandler Lab_Seq.MouseLeave, AddressOf MouseEsceDaLabelSeq_MouseLeave
            Next

            ' The example link becomes usable only once the counts have been drawn.
            LLexemploSequencias.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Draws come from SorteiosJalrania; the history still selects draws by index among the last
    ''' UltimosConc, so skipped draws leave it with fewer lines.
    ''' </summary>
    Public Sub AssegnaValoriSequencias_Jalrania()
        If Not IsNothing(SorteiosJalrania) Then
            Dim St As String = "Sequências dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StNumSorteioJalrania As String = ""
            Dim Nseq(MaisFiltros.Sequencias.Sequencias.Length - 1) As Integer

            Dim Sequenze As Byte
            Dim Sequenze2 As Byte
            For x As Integer = 0 To SorteiosJalrania.Length - 1 'si passano in rassegna tutti i concorsi
                ' Draws for which AssegnaNumeroSorteioWelsavio returns False are skipped entirely,
                ' so the red label marks the last draw that was counted.
                If AssegnaNumeroSorteioWelsavio(SorteiosJalrania(x).Numero) Then

                    Sequenze = 0
                    Sequenze2 = 0
                    For y As Byte = 0 To Dezenas.Length - 2
                        Dim N1 As Byte = Dezenas(y)
                        Dim N2 As Byte = Dezenas(y + 1)
                        If Not (Array.IndexOf(SorteiosJalrania(x).Colonna, N1) = -1) And Not (Array.IndexOf(SorteiosJalrania(x).Colonna, N2) = -1) Then
                            Sequenze = Sequenze + 1
                        Else
                            If Sequenze > 0 Then
                                Sequenze2 = Sequenze2 + 1
                                Sequenze = 0
                            End If
                        End If

                    Next
                    If Sequenze > 0 Then
                        Sequenze2 = Sequenze2 + 1
                    End If
                    Nseq(Sequenze2) += 1
                    If x + My.Forms.Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        StNumSorteioJalrania = StNumSorteioJalrania & Format(SorteiosJalrania(x).Numero, "").PadLeft(4, " "c) & " -   " & Sequenze2 & "|"
                    End If
                End If


            Next

            Dim separator As String() = {"|"}
            Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = StrSplit.Length - 1 To 0 Step -1
                St = St & StrSplit(i) & vbCrLf

            Next

            Dim Pb As New PictureBox
            Pb = GroupBoxSequencias.Controls("FrecciaSeq")
            Pb.AccessibleDescription = St
            Pb.Visible = True
            Dim Lab As New Label
            Lab = GroupBoxSequencias.Controls("Lseq" & Sequenze2)
            Lab.ForeColor = Color.Red
            Pb.Location = New Point(Lab.Location.X, Pb.Location.Y)

            'AAGGIUNGE IL MOUSE SOPRA
            For i As Byte = 0 To Nseq.Length - 1
                Dim Lab_Seq As New Label
                Lab_Seq = GroupBoxSequencias.Controls("Lseq" & Format(i, ""))
                Lab_Seq.Text = Nseq(i)
                Lab_Seq.AccessibleDescription = ScriveToolTipTextSeq(i)
                AddHandler Lab_Seq.MouseEnter, AddressOf MouseSopraLabelSeq_MouseEnter
                AddHandler Lab_Seq.MouseLeave, AddressOf MouseEsceDaLabelSeq_MouseLeave
            Next

            LLexemploSequencias.Enabled = True
        End If
    End Sub

    Public Sub MouseEsceDaLabelSeq_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizione.Text = ""
    End Sub

    Public Sub MouseSopraLabelSeq_MouseEnter(sender As Object, e As EventArgs)
        Try
            LabelDescrizione.Text = sender.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the count from box Lseq C; a blank Text counts as 0 but, unlike the Pari and
    ''' Repeticoes versions, is left blank. Example: C = 2 with Text 7 gives "Em 7 concursos teve 2
    ''' sequências ".
    ''' </summary>
    Public Function ScriveToolTipTextSeq(ByVal C As Byte) As String
        Dim S As String = ""
        Dim Lb As New Label
        Dim Q As Integer = 0
        Lb = GroupBoxSequencias.Controls("Lseq" & Format(C, ""))
        If Not Trim(Lb.Text) = "" Then Q = Val(Lb.Text)
        Dim ST1 As String
        If Q = 1 Then ST1 = "concurso" Else ST1 = "concursos"
        Dim ST2 As String
        If C = 1 Then ST2 = " sequência " Else ST2 = " sequências "
        If Q = 0 Then
            S = "   Em nenhum concurso teve " & C & ST2
        Else
            S = "   Em " & Q & " " & ST1 & " teve " & C & ST2
        End If
        Return S
    End Function
    '*************************************************************************************************************
    '***********************   FINE  SEQUENZE                 *******************************************************
    '*************************************************************************************************************
    '	********** ESEMPIO DI SEQUENZE                             *******************************************************
    '*************************************************************************************************************
    '*************************************************************************************************************
    Public Sub Lseq_Click(sender As Object, e As EventArgs)
        ' AccessibleName holds the run count index; its flag toggles between 0 and 1 and the box
        ' is recoloured to match.
        Dim C As Byte = sender.AccessibleName
        If MaisFiltros.Sequencias.Sequencias(C) > 0 Then
            MaisFiltros.Sequencias.Sequencias(C) = 0
            sender.backcolor = Color.Bisque
        Else
            MaisFiltros.Sequencias.Sequencias(C) = 1
            sender.backcolor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

    Private Sub LLexemploSequencias_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploSequencias.LinkClicked
        ' Hands the group numbers and the current sequence selections to the example dialog and
        ' shows it modally.
        ExemploMaisFiltrosSequencias.DezenasDoGruppo = Dezenas
        ExemploMaisFiltrosSequencias.SequenciasDoGruppo = MaisFiltros.Sequencias.Sequencias
        ExemploMaisFiltrosSequencias.ShowDialog()
    End Sub

    '*************************************************************************************************************
    '	********** PARI                               *******************************************************
    '*************************************************************************************************************
    '*************************************************************************************************************
    Public Sub DisegnaPari()
        ' Same two-row layout as DisegnaRepeticoes, with boxes named Lpari plus the index,
        ' followed by counting from the chosen draw source. Later lookups spell the prefix LPari;
        ' the string indexer of a ControlCollection ignores case, so both spellings reach the same
        ' box.
        Dim X0 As Integer = 20
        Dim Y0 As Integer = 25
        Dim W As Integer = 35
        Dim P0 As Integer = 2
        Dim H As Integer = 25

        Dim Freccia1 As New PictureBox
        Freccia1.Name = "FrecciaPari"
        Freccia1.Image = My.Resources.freccia
        Freccia1.Size = New Size(W * FW, 16 * FH)
        Freccia1.SizeMode = PictureBoxSizeMode.CenterImage
        Freccia1.BorderStyle = BorderStyle.None
        Freccia1.Cursor = Cursors.Hand
        Freccia1.Location = New Point(X0 * FW, (Y0 + H * 2 + 3) * FH)
        AddHandler Freccia1.Click, AddressOf Pb_Click
        Freccia1.Visible = False
        GroupBoxPari.Controls.Add(Freccia1)

        For C As Byte = 0 To MaisFiltros.Pari.Pari.Length - 1

            Dim Lab As New Label
            Lab.Text = C
            Lab.TextAlign = ContentAlignment.MiddleCenter
            Lab.Location = New Point(X0 * FW, Y0 * FH)
            Lab.Size = New Size(W * FW, H * FH)
            GroupBoxPari.Controls.Add(Lab)

            Dim Num As New Label
            Num.AccessibleName = Format(C, "")
            Num.Name = "Lpari" & Format(C, "")
            Num.BorderStyle = BorderStyle.FixedSingle
            Num.TextAlign = ContentAlignment.MiddleCenter
            Num.Location = New Point(X0 * FW, (Y0 + H) * FH)
            Num.Size = New Size(W * FW, H * FH)
            ' At most n group numbers can be even, so only boxes 0..n accept clicks; AssegnaPari
            ' greys the rest.
            If C <= Dezenas.Length Then
                AddHandler Num.Click, AddressOf LabPari_Click
            End If
            GroupBoxPari.Controls.Add(Num)

            X0 = X0 + (W + P0)
        Next
        If EstatisticaJalraniaAttiva = True Then
            AssegnaValoriPares_Jalrania()
        Else
            AssegnaValoriPares()
        End If
    End Sub

    ''' <summary>
    ''' Greys counts beyond the number of group numbers and gives the selectable boxes a hand
    ''' cursor.
    ''' </summary>
    Public Sub AssegnaPari()
        '*****metodo 2********************************************************
        '*****colora gli elementi in entrata dal db********************************
        For C As Byte = 0 To MaisFiltros.Pari.Pari.Length - 1
            Dim Lab As New Label
            Lab = GroupBoxPari.Controls("Lpari" & Format(C, ""))
            If C <= Dezenas.Length Then
                If Not MaisFiltros.Pari.Pari(C) = 0 Then
                    Lab.BackColor = Color.Tomato
                Else
                    Lab.BackColor = Color.Bisque
                End If
                Lab.Cursor = Cursors.Hand
            Else
                Lab.BackColor = Color.LightGray
            End If
        Next

    End Sub

    ''' <summary>
    ''' Clears all even-count selections and restores colours; the modified flag is left alone.
    ''' </summary>
    Private Sub LLLimparPari_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLLimparPari.LinkClicked

        For C As Byte = 0 To MaisFiltros.Pari.Pari.Length - 1
            MaisFiltros.Pari.Pari(C) = 0
            Dim Lab As New Label
            Lab = GroupBoxPari.Controls("Lpari" & Format(C, ""))
            If C <= Dezenas.Length Then
                Lab.BackColor = Color.Bisque
            Else
                Lab.BackColor = Color.LightGray
            End If
        Next


    End Sub

    ''' <summary>
    ''' Same counting as AssegnaValoriPares, over SorteiosJalrania.
    ''' </summary>
    Public Sub AssegnaValoriPares_Jalrania()
        'i pari dei numeri giocati
        Dim St As String

        Dim Pari As Byte
        Try
            If Not IsNothing(SorteiosJalrania) Then
                St = "Pares dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim StNumSorteioJalrania As String = ""
                For i As Integer = 0 To SorteiosJalrania.Length - 1
                    Pari = 0
                    'CONTA QUANTI NUMERI PARI CI SONO
                    For y As Byte = 0 To SorteiosJalrania(i).Colonna.Length - 1
                        ' NumeriCond is indexed by number minus 1, so only drawn numbers that
                        ' belong to the group are tested for evenness.
                        If GruppoCondLF(El).NumeriCond(SorteiosJalrania(i).Colonna(y) - 1) = 1 Then
                            If SorteiosJalrania(i).Colonna(y) Mod 2 = 0 Then
                                Pari = Pari + 1
                            End If
                        End If
                    Next
                    Dim Lab As New Label
                    Lab = GroupBoxPari.Controls("LPari" & Format(Pari, ""))
                    Lab.Text = AssegnaValoreLabel(Lab.Text)
                    If i + My.Forms.Lotofacil.UltimosConc >= SorteiosJalrania.Length Then
                        StNumSorteioJalrania = StNumSorteioJalrania & Format(SorteiosJalrania(i).Numero, "").PadLeft(4, " "c) & " -   " & Format(Pari, "").PadLeft(2, " "c) & "|"

                    End If
                Next
                Dim separator As String() = {"|"}
                Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
                For i As Integer = StrSplit.Length - 1 To 0 Step -1
                    St = St & StrSplit(i) & vbCrLf
                Next
                Dim Pb As New PictureBox
                Pb = GroupBoxPari.Controls("FrecciaPari")
                Pb.AccessibleDescription = St
                Pb.Visible = True

                Dim LabUltimo As New Label
                LabUltimo = GroupBoxPari.Controls("LPari" & Format(Pari, ""))
                LabUltimo.ForeColor = Color.Red
                Pb.Location = New Point(LabUltimo.Location.X, Pb.Location.Y)

                'AAGGIUNGE IL MOUSE SOPRA
                For i As Byte = 0 To MaisFiltros.Pari.Pari.Length - 1
                    Dim Lab_Pari As New Label
                    Lab_Pari = GroupBoxPari.Controls("LPari" & Format(i, ""))
                    Lab_Pari.AccessibleDescription = ScriveToolTipTextPari(i)
                    AddHandler Lab_Pari.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    AddHandler Lab_Pari.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' For each draw counts its numbers that belong to the group and are even, and adds 1 to box
    ''' LPari with that count. Example: group {2, 3, 4, 7} and a draw holding 2, 3, 4 and 10: 2 and
    ''' 4 qualify, so LPari2 goes up by one. Every draw is used, the last included, since no pairing
    ''' is needed. Errors go to InviaEmailErrori.
    ''' </summary>
    Public Sub AssegnaValoriPares()
        'i pari dei numeri giocati
        Dim St As String

        Dim Pari As Byte
        Try
            If Not IsNothing(Sorteios) Then
                St = "Pares dos ultimos " & My.Forms.Lotofacil.UltimosConc & " concursos." & vbCrLf & vbCrLf
                Dim StNumSorteioJalrania As String = ""
                For i As Integer = 0 To Sorteios.Length - 1
                    Pari = 0
                    'CONTA QUANTI NUMERI PARI CI SONO
                    For y As Byte = 0 To Sorteios(i).Colonna.Length - 1
                        ' Group membership is tested through NumeriCond rather than Dezenas; both
                        ' describe the same set of numbers.
                        If GruppoCondLF(El).NumeriCond(Sorteios(i).Colonna(y) - 1) = 1 Then
                            If Sorteios(i).Colonna(y) Mod 2 = 0 Then
                                Pari = Pari + 1
                            End If
                        End If
                    Next
                    Dim Lab As New Label
                    Lab = GroupBoxPari.Controls("LPari" & Format(Pari, ""))
                    Lab.Text = AssegnaValoreLabel(Lab.Text)
                    If i + My.Forms.Lotofacil.UltimosConc >= Sorteios.Length Then
                        StNumSorteioJalrania = StNumSorteioJalrania & Format(Sorteios(i).Numero, "").PadLeft(4, " "c) & " -   " & Format(Pari, "").PadLeft(2, " "c) & "|"

                    End If
                Next
                Dim separator As String() = {"|"}
                Dim StrSplit As String() = StNumSorteioJalrania.Split(separator, StringSplitOptions.RemoveEmptyEntries)
                For i As Integer = StrSplit.Length - 1 To 0 Step -1
                    St = St & StrSplit(i) & vbCrLf
                Next
                Dim Pb As New PictureBox
                Pb = GroupBoxPari.Controls("FrecciaPari")
                Pb.AccessibleDescription = St
                Pb.Visible = True

                Dim LabUltimo As New Label
                ' Pari keeps the last draw's count, so that box turns red and the arrow moves
                ' under it.
                LabUltimo = GroupBoxPari.Controls("LPari" & Format(Pari, ""))
                LabUltimo.ForeColor = Color.Red
                Pb.Location = New Point(LabUltimo.Location.X, Pb.Location.Y)

                'AAGGIUNGE IL MOUSE SOPRA
                For i As Byte = 0 To MaisFiltros.Pari.Pari.Length - 1
                    Dim Lab_Pari As New Label
                    Lab_Pari = GroupBoxPari.Controls("LPari" & Format(i, ""))
                    Lab_Pari.AccessibleDescription = ScriveToolTipTextPari(i)
                    AddHandler Lab_Pari.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    AddHandler Lab_Pari.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Counts even numbers in every draw of SorteiosN, over the whole draw rather than just the
    ''' group, into boxes LPari0..LPari15, after clearing their Text.
    ''' </summary>
    Public Sub AssegnaValoriParesSoltaza()
        'i pari dei numeri giocati

        Dim Pari As Byte
        Try
            If Not IsNothing(My.Forms.Lotofacil.SorteiosN) Then
                ' The fixed range 0..15 needs all sixteen boxes to exist, that is DezJogo of at
                ' least 15.
                For d As Byte = 0 To 15
                    Dim Lab As New Label
                    Lab = GroupBoxPari.Controls("LPari" & Format(d, ""))
                    Lab.Text = ""
                Next

                For i As Integer = 0 To My.Forms.Lotofacil.SorteiosN.Length - 1
                    Pari = 0
                    'CONTA QUANTI NUMERI PARI CI SONO
                    For y As Byte = 0 To My.Forms.Lotofacil.SorteiosN(i).Colonna.Length - 1
                        If My.Forms.Lotofacil.SorteiosN(i).Colonna(y) Mod 2 = 0 Then
                            Pari = Pari + 1
                        End If
                    Next

                    Dim Lab As New Label
                    Lab = GroupBoxPari.Controls("LPari" & Format(Pari, ""))
                    Lab.Text = AssegnaValoreLabel(Lab.Text)
                Next

                'tooltip
                For C As Byte = 0 To 15

                    Dim Lab As New Label
                    Lab = GroupBoxPari.Controls("LPari" & Format(C, ""))
                    Lab.AccessibleDescription = ScriveToolTipTextPari(C)
                    AddHandler Lab.MouseEnter, AddressOf MouseSopraLabelPari_MouseEnter
                    AddHandler Lab.MouseLeave, AddressOf MouseEsceDaLabelPari_MouseLeave
                Next
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try


    End Sub

    Public Sub MouseEsceDaLabelPari_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizione.Text = ""
    End Sub

    Public Sub MouseSopraLabelPari_MouseEnter(sender As Object, e As EventArgs)
        Try
            If Not Trim(sender.Text) = "" Then
                LabelDescrizione.Text = sender.AccessibleDescription
            Else
                LabelDescrizione.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hover text for even count x from the number in box LPari x; blank boxes are set
    ''' to 0 as a side effect. Example: x = 3, box Text 12 and seven group numbers give "Em 12
    ''' concursos teve 3 números pares e 4 números ímpares".
    ''' </summary>
    Public Function ScriveToolTipTextPari(ByVal x As Byte) As String

        Dim l As New Label
        l = GroupBoxPari.Controls("LPari" & Format(x, ""))
        Dim Q As Integer = 0
        If Not Trim(l.Text) = "" Then
            Q = Val(l.Text)
        Else
            l.Text = 0
        End If
        Dim ST1 As String
        If Q = 1 Then ST1 = "concurso" Else ST1 = "concursos"
        Dim ST2, ST3 As String
        If x = 1 Then
            ST2 = " número"
            ST3 = " par"
        Else
            ST2 = " números"
            ST3 = " pares"
        End If
        Dim ST4, ST5 As String
        If Dezenas.Length - x = 1 Then ST4 = " número" : ST5 = " ímpar" Else ST4 = " números" : ST5 = " ímpares"
        Return "   Em " & Q & " " & ST1 & " teve " & x & ST2 & ST3 & " e " & Dezenas.Length - x & ST4 & ST5

    End Function
    ''' <summary>
    ''' Label Text serves as a counter: blank becomes 1, otherwise the trimmed number is read with
    ''' Val and raised by one. Example: " 4 " becomes "5".
    ''' </summary>
    Public Function AssegnaValoreLabel(ByVal S As String) As String
        S = Trim(S)
        If S = "" Then
            Return "1"
        Else
            Return Format(Val(S) + 1, "")
        End If
    End Function

    Public Sub LabPari_Click(sender As Object, e As EventArgs)
        ' AccessibleName holds the even count; its flag toggles between 0 and 1, the box is
        ' recoloured and the system is marked modified.
        Dim C As Byte = sender.AccessibleName
        If MaisFiltros.Pari.Pari(C) > 0 Then
            MaisFiltros.Pari.Pari(C) = 0
            sender.backcolor = Color.Bisque
        Else
            MaisFiltros.Pari.Pari(C) = 1
            sender.backcolor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub

End Class
